Imports System.Reflection

Public Class ImpressaoTestes
    ''' <summary>
    ''' Each print leaves its text files here, including CupomPedidoIfood.txt and
    ''' SaltosImpressoraCaixa.txt, which the tests read back.
    ''' </summary>
    Private Const PastaImpressoes As String = "C:\Taltedex_\Impressoes_"

    Public Sub New()
        ' Form1_Shown makes sure this folder exists before any order prints.
        ConferirPasta_Criar_OU_Abrir_Pasta(PastaImpressoes)
    End Sub

    <Fact>
    Public Sub Padrao_CopiaOPedidoEOsSaltosParaAImpressora()
        ' Padrão copies the saved cupom file to the printer file unchanged and also writes the
        ' extra line feeds to SaltosImpressoraCaixa.txt.
        ConfigurarImpressao("Padrão")
        ImpressaoPedidoIfood("Pedido 9" & vbCrLf & "1 X-Burguer")
        Assert.Equal("Pedido 9" & vbCrLf & "1 X-Burguer", File.ReadAllText(Impressora).TrimEnd())
        Assert.Equal(File.ReadAllText(PastaImpressoes & "\CupomPedidoIfood.txt"), File.ReadAllText(Impressora))
        ' CR is stripped, so the check does not depend on the line-ending style.
        Assert.Equal(vbLf & "." & vbLf & "." & vbLf, File.ReadAllText(PastaImpressoes & "\SaltosImpressoraCaixa.txt").Replace(vbCr, ""))
    End Sub

    <Fact>
    Public Sub Nenhum_NaoImprimeNada()
        ' As at the program's start, before any model was chosen.
        GetType(Form1).Assembly.GetType("ImpressaoIfood.ImpressaoIfood").GetField("layoutPorDll", BindingFlags.Static Or BindingFlags.NonPublic).SetValue(Nothing, "")
        ' With Nenhum nothing reaches the printer, but the order is still written to
        ' CupomPedidoIfood.txt.
        ConfigurarImpressao("Nenhum")
        ImpressaoPedidoIfood("Pedido 10")
        Assert.False(File.Exists(Impressora))
        Assert.StartsWith("Pedido 10", File.ReadAllText(PastaImpressoes & "\CupomPedidoIfood.txt"))
    End Sub

    Private Shared ReadOnly Esc As String = ChrW(27)

    <Fact>
    Public Sub Perto_EnviaTamanhoEAlinhamentoCopiaOTextoECorta()
        ConfigurarImpressao("Perto")
        My.Settings.OrientCaixa = "Direita"
        My.Settings.TamCaixa = "P"
        ' Perto sends its size, alignment and cut commands through a separate capture from the
        ' order text, which is still copied to the printer file.
        Dim comandos As String = Saida(Impressora)
        ImpressaoPedidoIfood("Pedido 11")
        Assert.Equal("Pedido 11", File.ReadAllText(Impressora).TrimEnd())
        Assert.Equal(Esc & "!" & ChrW(1) & Esc & "a2" & Esc & "a1" & Esc & "@" & Esc & "i" & vbCrLf, LerBytes(comandos))
    End Sub

    <Fact>
    Public Sub BematechMP4200_ImprimeCadaViaPeloDriverECorta()
        ConfigurarImpressao("Bematech MP-4200")
        My.Settings.CaminhoImprCaixa = "USB"
        My.Settings.Vias_Impressao_Pedido_Ifood = "2"
        Dim porta As String = Saida("USB")
        ImpressaoPedidoIfood("Pedido 12")
        ' Each copy is the text, two LF, one CRLF and Esc "m". A setting of 2 copies repeats this
        ' twice, and the printer file is not written.
        Dim via As String = "Pedido 12" & vbLf & vbLf & vbCrLf & Esc & "m"
        Assert.Equal(via & via, LerBytes(porta))
        Assert.False(File.Exists(Impressora))
    End Sub

    <Fact>
    Public Sub DarumaDR700_EnviaOTextoComAsTagsEOsSaltos()
        ConfigurarImpressao("Daruma DR700")
        My.Settings.OrientCaixa = "Centro"
        My.Settings.TamCaixa = "G"
        Dim daruma As String = Saida("DarumaFramework")
        ImpressaoPedidoIfood("Pedido 13")
        ' Size G with Centro wraps the text in the large-print commands and switches them back off
        ' before the closing feeds.
        Dim grande As String = Esc & "W" & ChrW(1) & Esc & "d" & ChrW(1), normal As String = Esc & "W" & ChrW(0) & Esc & "d" & ChrW(0)
        Assert.Equal(grande & Esc & "j" & ChrW(1) & "Pedido 13" & vbLf & vbLf & Esc & "j" & ChrW(0) & normal & vbLf & vbLf, LerBytes(daruma))
    End Sub

    <Fact>
    Public Sub ImpressaoVip_EnviaOCupomComoUmTrabalhoRaw()
        ConfigurarImpressao("Elgin")
        ' With VIP printing on, the whole cupom goes out as one raw job and the printer-file copy
        ' is skipped.
        My.Settings.UsarImpressaoVipPrinter = "Sim"
        My.Settings.OrientCaixa = "Esquerda"
        My.Settings.TamCaixa = "P"
        Dim trabalho As String = Saida(Impressora)
        ImpressaoPedidoIfood("Pedido 14")
        Assert.Equal(Esc & "@" & Esc & "a" & ChrW(0) & ChrW(29) & "!" & ChrW(0) & Esc & "!" & ChrW(1) & "Pedido 14" & vbLf & vbLf & vbLf &
                     Esc & "!" & ChrW(0) & vbLf & vbLf & ChrW(29) & "VB" & ChrW(0), LerBytes(trabalho))
        Assert.False(File.Exists(Impressora))
    End Sub
End Class
