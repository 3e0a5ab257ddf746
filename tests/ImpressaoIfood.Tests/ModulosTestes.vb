Public Class ModulosTestes
    <Fact>
    Public Sub Espera_AbreEFechaATelaAguarde()
        Aguarde_Em_Andamento.Iniciar_Espera()
        Assert.True(Esperar(Function() FormAberto("FormAguarde") IsNot Nothing, bombear:=False))
        Aguarde_Em_Andamento.Finalizar_espera()
        Assert.True(Esperar(Function() FormAberto("FormAguarde") Is Nothing, bombear:=False))
    End Sub

    <Fact>
    Public Sub Pastas_CriamOuAceitamAPastaEFalhamSemCaminho()
        Dim raiz As String = PastaTemporaria()
        Dim criar As Func(Of Object, Object)() = {
            AddressOf ConferirPasta_Criar_OU_Abrir_Pasta_Anotaai, AddressOf ConferirPasta_Criar_OU_Abrir_Pasta_Ifood,
            AddressOf ConferirPasta_Criar_OU_Abrir_Pasta, AddressOf ConferirMultiplasPastas_Criar_OU_Abrir_Pasta}
        For i As Integer = 0 To criar.Length - 1
            Dim pasta As String = raiz & "\p" & i & "\sub"
            Assert.True(criar(i)(pasta))
            Assert.True(Directory.Exists(Path.Combine(raiz, "p" & i, "sub")))
            Assert.True(criar(i)(pasta))
            Assert.False(criar(i)(Nothing))
        Next
    End Sub

    <Fact>
    Public Sub Limite_QuebraLinhasLongasSemPerderLetras()
        Dim linha95 As String = New String("a"c, 40) & New String("b"c, 40) & New String("c"c, 15)
        Assert.Equal("curta" & vbCrLf & New String("a"c, 40) & vbCrLf & New String("b"c, 40) & vbCrLf & New String("c"c, 15),
                     LimitarQuararentaLetraLinha("curta" & vbCrLf & linha95))
        ' 81 letters leave one after two full lines: it must not be lost.
        Dim linha81 As String = New String("x"c, 80) & "z"
        Assert.Equal(New String("x"c, 40) & vbCrLf & New String("x"c, 40) & vbCrLf & "z", LimitarQuararentaLetraLinhaAutomatico(linha81))
        Assert.Equal("abcd" & vbCrLf & "efgh" & vbCrLf & "i", LimitarCaracterPorLinha("abcdefghi", 4))
        Assert.Equal("abcdefghi", LimitarCaracterPorLinha("abcdefghi", ""))
        Assert.Throws(Of InvalidCastException)(Function() LimitarCaracterPorLinha("abc", "x"))
    End Sub

    <Fact>
    Public Sub Corte_PorModeloDaConfiguracao()
        Dim impressora As String = Path.Combine(PastaTemporaria(), "caixa")
        Dim comandos As String = Saida(impressora)
        My.Settings.ModeloImpressoraSat = "Epson T20"
        Assert.True(CorteDeImpressao(impressora))
        Assert.Equal(String.Concat(Enumerable.Repeat("     " & vbLf, 5)) & ChrW(27) & "i" & vbCrLf, LerBytes(comandos))
        Assert.True(CorteDeImpressaoEntrega("Nenhum", impressora))
        Assert.False(CorteDeImpressaoEntrega("Outra", impressora))
        Assert.Equal(6, LerBytes(comandos).Count(Function(c) c = vbLf))
    End Sub
End Class
