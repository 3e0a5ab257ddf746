''' <summary>
''' Tests the shared printing modules directly, without opening a form. Most tests point output at a
''' path from Saida and compare the full byte string read back with LerBytes, so each expected value
''' lists every command in the order it is sent. Receipt styles, separator widths, feed counts and
''' line widths come from My.Settings, set through Estilos or directly, so each test sets them
''' before the call it checks. The wait screen is checked by polling for FormAguarde, since it opens
''' and closes outside the test's own flow.
''' </summary>
Public Class ModulosTestes
    <Fact>
    Public Sub Espera_AbreEFechaATelaAguarde()
        Aguarde_Em_Andamento.Iniciar_Espera()
        ' Iniciar_Espera brings up FormAguarde and Finalizar_espera takes it down, and each change
        ' is waited for.
        Assert.True(Esperar(Function() FormAberto("FormAguarde") IsNot Nothing, bombear:=False))
        Aguarde_Em_Andamento.Finalizar_espera()
        Assert.True(Esperar(Function() FormAberto("FormAguarde") Is Nothing, bombear:=False))
        ' Work that ends at once: the close comes before the wait screen's thread has run.
        For vez As Integer = 1 To 3
            Dim aberta As Boolean = False
            Aguarde_Em_Andamento.Iniciar_Espera()
            Aguarde_Em_Andamento.sair_Tela_Aguardando()
            ' Each round passes once the screen has been seen and then gone, so a close that comes
            ' early must still not leave it open.
            Assert.True(Esperar(Function()
                                    aberta = aberta OrElse FormAberto("FormAguarde") IsNot Nothing
                                    Return aberta AndAlso FormAberto("FormAguarde") Is Nothing
                                End Function, 10, bombear:=False))
        Next
    End Sub

    <Fact>
    Public Sub Pastas_CriamOuAceitamAPastaEFalhamSemCaminho()
        Dim raiz As String = PastaTemporaria()
        ' The four folder helpers are checked the same way: True when they create a nested path,
        ' True again when it already exists, and False for Nothing.
        Dim criar As Func(Of Object, Object)() = {
            AddressOf ConferirPasta_Criar_OU_Abrir_Pasta_Anotaai, AddressOf ConferirPasta_Criar_OU_Abrir_Pasta_Ifood,
            AddressOf ConferirPasta_Criar_OU_Abrir_Pasta, AddressOf ConferirMultiplasPastas_Criar_OU_Abrir_Pasta}
        For i As Integer = 0 To criar.Length - 1
            ' Each helper gets its own nested path under the temporary root, so the parent folder
            ' is missing too and must also be created.
            Dim pasta As String = raiz & "\p" & i & "\sub"
            Assert.True(criar(i)(pasta))
            Assert.True(Directory.Exists(Path.Combine(raiz, "p" & i, "sub")))
            Assert.True(criar(i)(pasta))
            Assert.False(criar(i)(Nothing))
        Next
    End Sub

    <Fact>
    Public Sub Limite_QuebraLinhasLongasSemPerderLetras()
        ' 95 letters split into lines of 40, 40 and 15, and the short line before them is left
        ' untouched.
        Dim linha95 As String = New String("a"c, 40) & New String("b"c, 40) & New String("c"c, 15)
        Assert.Equal("curta" & vbCrLf & New String("a"c, 40) & vbCrLf & New String("b"c, 40) & vbCrLf & New String("c"c, 15),
                     LimitarQuarentaLetraLinha("curta" & vbCrLf & linha95))
        ' 81 letters leave one after two full lines: it must not be lost.
        Dim linha81 As String = New String("x"c, 80) & "z"
        Assert.Equal(New String("x"c, 40) & vbCrLf & New String("x"c, 40) & vbCrLf & "z", LimitarQuarentaLetraLinhaAutomatico(linha81))
        ' Here the width is an argument: 4 cuts nine letters into 4, 4 and 1, an empty width
        ' returns the text whole, and a non-numeric width throws InvalidCastException.
        Assert.Equal("abcd" & vbCrLf & "efgh" & vbCrLf & "i", LimitarCaracterPorLinha("abcdefghi", 4))
        Assert.Equal("abcdefghi", LimitarCaracterPorLinha("abcdefghi", ""))
        Assert.Throws(Of InvalidCastException)(Function() LimitarCaracterPorLinha("abc", "x"))
    End Sub

    <Fact>
    Public Sub Corte_PorModeloDaConfiguracao()
        Dim impressora As String = Path.Combine(PastaTemporaria(), "caixa")
        Dim comandos As String = Saida(impressora)
        ' With Epson T20 as the SAT model, the cut sends five lines of five spaces, each ending in
        ' LF, then Esc "i" and CRLF.
        My.Settings.ModeloImpressoraSat = "Epson T20"
        Assert.True(CorteDeImpressao(impressora))
        Assert.Equal(String.Concat(Enumerable.Repeat("     " & vbLf, 5)) & ChrW(27) & "i" & vbCrLf, LerBytes(comandos))
        Assert.True(CorteDeImpressaoEntrega("Nenhum", impressora))
        Assert.False(CorteDeImpressaoEntrega("Outra", impressora))
        ' The six LF are those of the first cut (five feeds plus the one in CRLF), so neither
        ' delivery call wrote a line.
        Assert.Equal(6, LerBytes(comandos).Count(Function(c) c = vbLf))
    End Sub

    Private Shared ReadOnly Esc As String = ChrW(27), Gs As String = ChrW(29)

    <Fact>
    Public Sub Mp4200_PedidoUnitarioComOsEstilosDoPedidoEModeloDesconhecido()
        ' Only the Pedido styles are set: header size 3, body size 2 with italic, footer size 1.
        Estilos("CabtLetraPedido=3", "CorptLetraPedido=2", "CorpItalicoPedido=1", "RodtLetraPedido=1")
        Dim porta As String = Saida("COM1")
        ' An unknown model returns False and writes nothing to the port.
        Assert.False(iniciarPedidoUnitario("Outra", "COM1", "Cab", "Corpo", "", "Rod"))
        Assert.False(File.Exists(porta))
        Assert.True(iniciarPedidoUnitario("Bematech MP-4200", "COM1", "Cab", "Corpo", "", "Rod"))
        Dim linha As String = New String("-"c, 40) & vbCrLf, par As String = vbCrLf & vbCrLf
        ' The sections are framed as in the form's receipt buttons, between 40-dash lines with two
        ' CRLF after each text, and the output ends with Esc "w".
        Assert.Equal(linha & Formatado(3, 0, 0, 0, 0, "Cab" & par) & linha & Formatado(2, 1, 0, 0, 0, "Corpo" & par) & linha &
                     Formatado(1, 0, 0, 0, 0, "Rod" & par) & linha & Esc & "w", LerBytes(porta))
    End Sub

    <Fact>
    Public Sub Mp4200_CupomComArquivoCodigoDeBarrasEQrCode()
        Dim cupom As String = Path.Combine(PastaTemporaria(), "cupom.txt")
        File.WriteAllText(cupom, "Total 10,00" & vbCrLf)
        Dim porta As String = Saida("COM2")
        Assert.True(iniciarPortaMP2032("Bematech MP-2500", "COM2", "Loja", cupom, "123", "QR1", "", ""))
        Dim inicio As String = Formatado(2, 0, 1, 0, 0, "Loja" & vbCrLf & vbCrLf) & "Total 10,00" & vbCrLf
        ' The barcode "123" is sent with its length, 3, just before the digits.
        Dim barras As String = Gs & "h" & ChrW(53) & Gs & "w" & ChrW(2) & Gs & "H" & ChrW(0) & Gs & "f" & ChrW(1) & Gs & "L" & ChrW(1) & Gs & "kI" & ChrW(3) & "123" & vbLf
        Dim qr As String = Esc & "a" & ChrW(1) & Gs & "(k" & ChrW(3) & ChrW(0) & "1C" & ChrW(5) & Gs & "(k" & ChrW(3) & ChrW(0) & "1E1" &
            Gs & "(k" & ChrW(6) & ChrW(0) & "1P0QR1" & Gs & "(k" & ChrW(3) & ChrW(0) & "1Q0" & Esc & "a" & ChrW(0)
        Assert.Equal(inicio & barras & vbCrLf & qr & vbCrLf & Esc & "m", LerBytes(porta))
        ' The NFC-e receipt leaves the barcode out when it has none.
        porta = Saida("COM2")
        ' With an empty barcode argument the NFC-e routine gives the same bytes minus the barcode
        ' block.
        Assert.True(IniciarPortaMP2032NFCe("Bematech MP-4200", "COM2", "Loja", cupom, "", "QR1", "", ""))
        Assert.Equal(inicio & vbCrLf & qr & vbCrLf & Esc & "m", LerBytes(porta))
    End Sub

    <Fact>
    Public Sub Mp4200_AbrePortaDaConfiguracaoEGaveta()
        My.Settings.ModeloImpressoraSat = "Bematech MP-4200"
        My.Settings.CaminhoImprCaixa = "COM3"
        Dim porta As String = Saida("COM3")
        ' Opening the port from the settings sends no bytes. The drawer call then writes Esc "v"
        ' 140 while returning False.
        AberturaPortaImpressoraBematech()
        Assert.Equal("", LerBytes(porta))
        Assert.Equal(False, AbrirGavetaBematechAutomatico("COM3"))
        Assert.Equal(Esc & "v" & ChrW(140), LerBytes(porta))
    End Sub

    ''' <summary>
    ''' The receipts in the next tests use lines of 48 dashes, not the 40 of the MP-4200 receipts.
    ''' </summary>
    Private Shared ReadOnly Traco As String = New String("-"c, 48) & vbLf

    ''' <summary>What the Vip.Printer stand-in sends for QrCode with Size1.</summary>
    Private Shared Function QrVip(dados As String) As String
        Dim k As String = Gs & "(k"
        ' The data length byte is the data length plus 3 for the "1P0" prefix, so "QR1" gives 6.
        Return k & ChrW(4) & ChrW(0) & "1A2" & ChrW(0) & k & ChrW(3) & ChrW(0) & "1C" & ChrW(4) & k & ChrW(3) & ChrW(0) & "1E1" &
            k & ChrW(dados.Length + 3) & ChrW(0) & "1P0" & dados & k & ChrW(3) & ChrW(0) & "1Q0" & vbLf
    End Function

    <Fact>
    Public Sub Vip_LogoDe200EChaveSatEmDuasBarrasComQrCode()
        Dim logo As String = Path.Combine(PastaTemporaria(), "Logo.JPG")
        Try
            ' With no logo bitmap held, nothing is saved. Once LogoPadraoVipPrinter holds a
            ' bitmap, a 200 x 200 PNG is saved, even though the path ends in .JPG.
            TamanhoPadraoLogo(logo)
            Assert.False(File.Exists(logo))
            LogoPadraoVipPrinter = New Bitmap(4, 3)
            TamanhoPadraoLogo(logo)
            Using imagem As New Bitmap(logo)
                Assert.Equal(New Size(200, 200), imagem.Size)
                Assert.Equal(Imaging.ImageFormat.Png, imagem.RawFormat)
            End Using
            ' That file becomes the logo at the top of the SAT receipt, and with 0 feeds nothing
            ' extra is added.
            PastaLogoPadraoVipPrinter = logo
            My.Settings.SaltosImpressoraCaixa = "0"
            Dim caixa As String = Saida("CaixaSat")
            ' The 8-digit key 12345678 prints as two barcodes of four digits each, each followed
            ' by a dash line, and then the centred QR code.
            Assert.True(VipPrinter_Sat("", "", "", "", "12345678", "QR1", "CaixaSat", "Bematech MP-4200"))
            Dim barras = Function(codigo As String) Gs & "h" & ChrW(80) & Gs & "w" & ChrW(2) & Gs & "H" & ChrW(2) & Gs & "kI" & ChrW(6) & "{B" & codigo & vbLf
            Dim impresso As String = LerBytes(caixa)
            ' The logo's raster header gives 25 bytes per row (200 dots / 8) and 200 rows.
            Assert.StartsWith(Esc & "@" & Esc & "a" & ChrW(1) & Gs & "v0" & ChrW(0) & ChrW(25) & ChrW(0) & ChrW(200) & ChrW(0), impresso)
            Assert.EndsWith(vbLf & Esc & "a" & ChrW(1) & barras("1234") & Traco & barras("5678") & Traco & Esc & "a" & ChrW(1) & QrVip("QR1") & Traco & Esc & "m", impresso)
            ' The barcode section starts after Esc "@" (2 bytes), centring (3), the raster header
            ' (8), 25 x 200 raster bytes and the LF after the logo.
            Assert.Equal(2 + 3 + 8 + 25 * 200 + 1, impresso.IndexOf(Esc & "a" & ChrW(1) & Gs & "h"))
        Finally
            ' The shared logo is cleared so that later tests do not print it.
            LogoPadraoVipPrinter = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub Vip_NFCePorPrefixoDeLinha()
        My.Settings.SaltosImpressoraCaixa = "1"
        ' At 14 characters a line, "2   X-Burguer " fills one line and "Duplo" wraps onto the
        ' next, indented five spaces.
        My.Settings.QuantidadeCaracterImpressaoCaixa = "14"
        Dim caixa As String = Saida("CaixaNFCe")
        ' Each line's prefix selects its layout: pc gives the bold column header, pd the item code
        ' and name, pv quantity, unit and values right-aligned, vt the total, fp the payment, CT
        ' and pr condensed centred text, and qrcode the QR. The accent in the store name is
        ' removed.
        Assert.True(VipPrinter_NFCe("", "Loja Ácme", "CNPJ 1", "pc-cod|desc|qtd|un|vl" & vbCrLf & "pd-2|X-Burguer Duplo" & vbCrLf & "pv-2|UN|10,00|20,00",
                                    "vt-Total|20,00", "fp-Dinheiro|20,00", "Cliente", "CT-Consulte" & vbCrLf & "qrcode" & vbCrLf & "pr-Protocolo 1",
                                    "Obrigado", "QR1", "CaixaNFCe", "Epson T20"))
        Dim a = Function(n As Integer) Esc & "a" & ChrW(n)
        Dim negrito = Function(texto As String) Esc & "E" & ChrW(1) & texto & vbLf & Esc & "E" & ChrW(0)
        Dim condensado = Function(texto As String) Gs & "!" & ChrW(0) & Esc & "!" & ChrW(1) & texto & vbLf & Esc & "!" & ChrW(0)
        ' The total and payment labels are padded to 25 characters before their values.
        Assert.Equal(Esc & "@" & a(0) & negrito("Loja Acme") & Traco & a(1) & "CNPJ 1" & vbLf &
                     Traco & a(0) & negrito("COD | DESC | QTD | UN | VL") & a(0) & "2   X-Burguer " & vbLf & a(0) & "     Duplo" & vbLf &
                     a(2) & "2   UN  X  10,00   20,00" & vbLf &
                     Traco & a(2) & "Total".PadRight(25) & "20,00" & vbLf &
                     Traco & a(0) & negrito("FORMA PAGAMENTO           VALOR PAGO R$") & a(2) & "Dinheiro".PadRight(25) & "20,00" & vbLf &
                     Traco & a(0) & "Cliente" & vbLf &
                     Traco & a(1) & condensado("Consulte") & Traco & a(1) & QrVip("QR1") & a(1) & condensado("Protocolo 1") &
                     Traco & a(0) & condensado("Obrigado") & vbLf & Gs & "VB" & ChrW(0), LerBytes(caixa))
    End Sub

    <Fact>
    Public Sub RawPrinterHelper_EnviaSoComAImpressoraAbertaNumTrabalho()
        Dim trabalho As String = Saida("CaixaRaw")
        Using prn As New RawPrinterHelper, semAbrir As New RawPrinterHelper
            ' An empty printer name fails to open, and writing before any open fails.
            Assert.False(prn.OpenPrint(""))
            Assert.False(prn.SendStringToPrinter("CaixaRaw", "antes"))
            Assert.True(prn.OpenPrint("CaixaRaw"))
            Assert.True(prn.SendStringToPrinter("CaixaRaw", "A"))
            Assert.True(prn.SendStringToPrinterGrupo("CaixaRaw", "B"))
            ' The byte-array send adds 27 and 64 to the same job.
            Assert.True(prn.SendStringToPrinter2("CaixaRaw", {27, 64}))
            prn.ClosePrint()
            Assert.False(prn.PrinterIsOpen)
            ' After ClosePrint the printer reports closed and writes fail.
            Assert.False(prn.SendStringToPrinterGrupo("CaixaRaw", "depois"))
            ' SendStringToPrinter2 refuses to write without OpenPrint, and OpenPrint still opens after it.
            Assert.False(semAbrir.SendStringToPrinter2("CaixaRaw", {65}))
            Assert.True(semAbrir.OpenPrint("CaixaRaw"))
            Assert.True(semAbrir.SendStringToPrinter("CaixaRaw", "C"))
            semAbrir.ClosePrint()
        End Using
        ' Only writes made while a job was open reach the output: A, B, the two bytes, and C.
        Assert.Equal("AB" & Esc & "@C", LerBytes(trabalho))
    End Sub
End Class
