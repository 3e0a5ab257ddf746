' Builds receipt print jobs for thermal printers through the Vip.Printer library: a plain coupon,
' a SAT receipt with a split Code128 barcode and a QR code, and an NFC-e receipt assembled from
' prefixed, pipe-separated text blocks. Each public print function first turns the caller's
' printer model name into a family name with SelecionarModeloImpressora, and then into a
' PrinterType with ObterTipo. It then builds a Printer for the given path, writes its sections in
' a fixed order, feeds the configured number of blank lines, cuts and calls PrintDocument. The
' coupon and SAT paths take alignment, font size and line feeds from My.Settings, while the NFC-e
' path reads only the feed count and a per-line character limit. The module-level logo bitmap
' decides whether the coupon and SAT paths print the logo file at PastaLogoPadraoVipPrinter, so it
' must be assigned before those calls if a logo is wanted; TamanhoPadraoLogo also reads that
' bitmap.
Imports Vip.Printer
Imports System.Drawing.Imaging

Module Impressao_VipPrinter
    Private strArquivo As String = ""

    ''' <summary>
    ''' Loaded logo image. When it is Nothing, the coupon and SAT functions skip the logo, and
    ''' TamanhoPadraoLogo fails inside its Try and writes no file.
    ''' </summary>
    Public LogoPadraoVipPrinter As Bitmap = Nothing
    ''' <summary>
    ''' File path that the coupon and SAT functions hand to Printer.Image: the bitmap above decides
    ''' whether a logo is printed, and this path decides what is printed.
    ''' </summary>
    Public PastaLogoPadraoVipPrinter As String = "C:\Taltedex_\Logo.JPG"

    'Ajustar tamanho logo
    Public Sub TamanhoPadraoLogo(PastaArquivo)
        ' Any exception, including a Nothing logo or an unwritable path, is swallowed here, so the
        ' caller cannot tell whether the file was written.
        Try
            Dim imageWidth As Integer = LogoPadraoVipPrinter.Width
            Dim imageHeight As Integer = LogoPadraoVipPrinter.Height


            Dim newImageWidth As Integer = 200
            Dim newImageHeight As Integer = 200

            Using newImage As New Bitmap(newImageWidth, newImageHeight)
                ' The three points give the target's upper-left, upper-right and lower-left
                ' corners, so the whole source is stretched to exactly 200 by 200 and its aspect
                ' ratio is not kept; a 400 by 100 logo is halved horizontally and doubled
                ' vertically.
                Dim destPoints As Point() = {New Point(0, 0), New Point(newImageWidth, 0), New Point(0, newImageHeight)}

                Using grafico As Graphics = Graphics.FromImage(newImage)
                    grafico.DrawImage(LogoPadraoVipPrinter, destPoints)
                End Using

                Dim horzRes As Single = 96
                Dim vertRes As Single = 96
                ' Stamps 96 dpi in the saved file whatever the source resolution was.
                newImage.SetResolution(horzRes, vertRes)

                ' The data is written as PNG whatever extension PastaArquivo carries.
                newImage.Save(PastaArquivo, ImageFormat.Png)
            End Using
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Maps a printer model display name to one of three family names, "Epson", "Daruma" or
    ''' "Bematech", by exact, case-sensitive comparison. Padrão, Perto, Elgin and Epson T20 map to
    ''' Epson explicitly, and any unlisted name also falls back to "Epson". Example: "MP 4000 TH"
    ''' returns "Bematech".
    ''' </summary>
    Private Function SelecionarModeloImpressora(ModeloImpressao)
        Dim Modeloimpress As String = "Epson"
        Try
            If ModeloImpressao = "Padrão" Then
                Modeloimpress = "Epson"
                Return Modeloimpress
            End If

            If ModeloImpressao = "Perto" Then
                Modeloimpress = "Epson"
                Return Modeloimpress
            End If

            If ModeloImpressao = "Daruma DR700" Then
                Modeloimpress = "Daruma"
                Return Modeloimpress
            End If

            If ModeloImpressao = "Epson T20" Then
                Modeloimpress = "Epson"
                Return Modeloimpress
            End If

            If ModeloImpressao = "Elgin" Then
                Modeloimpress = "Epson"
                Return Modeloimpress
            End If

            If ModeloImpressao = "Bematech MP-4200" Then
                Modeloimpress = "Bematech"
                Return Modeloimpress
            End If

            If ModeloImpressao = "Bematech MP-2500" Then
                Modeloimpress = "Bematech"
                Return Modeloimpress
            End If

            If ModeloImpressao = "MP 20 CI" Or ModeloImpressao = "MP 20 MI" Or ModeloImpressao = "MP 2000 CI" Or ModeloImpressao = "MP 2000 TH" Or ModeloImpressao = "MP 2100 TH" Or ModeloImpressao = "MP 2100 TH" Or ModeloImpressao = "MP 4000 TH" Then
                Modeloimpress = "Bematech"
                Return Modeloimpress
            End If


        Catch ex As Exception

        End Try
        Return Modeloimpress
    End Function

    ''' <summary>
    ''' Second step of the model lookup: turns the family name from SelecionarModeloImpressora into
    ''' the library's PrinterType, giving Epson for anything other than Bematech or Daruma. Example:
    ''' "Daruma DR700" becomes "Daruma" and then PrinterType.Daruma.
    ''' </summary>
    Private Function ObterTipo(ModeloImpressao) As Enums.PrinterType
        If ModeloImpressao = "Bematech" Then
            Return Enums.PrinterType.Bematech
        ElseIf ModeloImpressao = "Daruma" Then
            Return Enums.PrinterType.Daruma
        Else : Return Enums.PrinterType.Epson
        End If
    End Function

    ''' <summary>
    ''' Prints a coupon: an optional logo, then header, body and footer in the configured alignment
    ''' and size, then line feeds and a partial cut. It returns True once PrintDocument returns; any
    ''' exception shows a message box with the full exception text, and the function then returns
    ''' False.
    ''' </summary>
    Public Function VipPrinter_Cupom(Caminhotexto, CabecalhoImpressao, CorpoImpressao, RodapeImpressao, CaminhoImpressora, ModeloImpressao)
        Try
            'Selecionar a modelo da impressora
            ModeloImpressao = SelecionarModeloImpressora(ModeloImpressao)

            'configurações
            Dim OrientCaixa As String = My.Settings.OrientCaixa
            ' TamCaixa must be "G" or "P": each text section writes only inside those two
            ' branches, so any other value prints none of the three sections.
            Dim TamCaixa As String = My.Settings.TamCaixa
            Dim SaltosImpressoraCaixa As Integer = My.Settings.SaltosImpressoraCaixa 'saltos
            Dim p As Printer = New Printer(CaminhoImpressora, ObterTipo(ModeloImpressao))

            'Obter Caminho
            If Caminhotexto.ToString = "" Then
            Else
                ' A file that exists at Caminhotexto replaces the CorpoImpressao argument
                ' entirely; an empty or missing path keeps the argument.
                If IO.File.Exists(Caminhotexto.ToString) = True Then
                    Dim reader As System.IO.StreamReader
                    reader = New System.IO.StreamReader(Caminhotexto.ToString)
                    CorpoImpressao = reader.ReadToEnd

                    reader.Close()
                End If
            End If

            'Cabeçalho
            If LogoPadraoVipPrinter Is Nothing Then
            Else
                ' If OrientCaixa matches none of Direita, Esquerda or Centro, no alignment call is
                ' made for the sections below, so this centering is the last alignment set before
                ' them.
                p.AlignCenter()
                p.Image(PastaLogoPadraoVipPrinter)
            End If

            If CabecalhoImpressao <> "" Then
                ' Only these three exact values set an alignment; any other OrientCaixa leaves
                ' whatever alignment the logo or an earlier section set.
                If OrientCaixa = "Direita" Then : p.AlignRight() : End If
                If OrientCaixa = "Esquerda" Then : p.AlignLeft() : End If
                If OrientCaixa = "Centro" Then : p.AlignCenter() : End If
                'Fonte Grande
                If TamCaixa = "G" Then
                    ' In the G size the text goes through BoldMode alone, with no separate
                    ' WriteLine.
                    p.BoldMode(CabecalhoImpressao)
                End If

                If TamCaixa = "P" Then
                    ' The P size resets the width, switches condensed mode on, writes the text and
                    ' then calls CondensedMode(1) before the next section; every condensed write
                    ' in this module uses the same bracket.
                    p.NormalWidth()
                    p.CondensedMode(Enums.PrinterModeState.On)
                    p.WriteLine(CabecalhoImpressao)
                    p.CondensedMode(1)
                End If
            End If

            If CorpoImpressao <> "" Then
                If OrientCaixa = "Direita" Then : p.AlignRight() : End If
                If OrientCaixa = "Esquerda" Then : p.AlignLeft() : End If
                If OrientCaixa = "Centro" Then : p.AlignCenter() : End If
                'Fonte Grande
                If TamCaixa = "G" Then
                    p.BoldMode(CorpoImpressao)
                End If

                If TamCaixa = "P" Then
                    p.NormalWidth()
                    p.CondensedMode(Enums.PrinterModeState.On)
                    p.WriteLine(CorpoImpressao)
                    p.CondensedMode(1)
                End If
            End If

            If RodapeImpressao <> "" Then
                If OrientCaixa = "Direita" Then : p.AlignRight() : End If
                If OrientCaixa = "Esquerda" Then : p.AlignLeft() : End If
                If OrientCaixa = "Centro" Then : p.AlignCenter() : End If
                'Fonte Grande
                If TamCaixa = "G" Then
                    p.BoldMode(RodapeImpressao)
                End If

                If TamCaixa = "P" Then
                    p.NormalWidth()
                    p.CondensedMode(Enums.PrinterModeState.On)
                    p.WriteLine(RodapeImpressao)
                    p.CondensedMode(1)
                End If
            End If

            'saltos
            For salto As Integer = 1 To SaltosImpressoraCaixa 'Saltos
                ' Feeds SaltosImpressoraCaixa blank lines before the cut; a setting of zero or
                ' less skips the loop.
                p.NewLine()
            Next

            p.PartialPaperCut()
            ' PrintDocument is the last call, after the feeds and the cut have been issued.
            p.PrintDocument()
            Return True
        Catch ex As Exception
            MsgBox("ERRO:" & vbNewLine & ex.ToString)
        End Try
        Return False

    End Function

    ''' <summary>
    ''' Follows the same flow as VipPrinter_Cupom, with two Code128 barcodes and a QR code inserted
    ''' between the body and the footer. Unlike the coupon path, an exception here is swallowed
    ''' without a message, and only the False return reports it.
    ''' </summary>
    Public Function VipPrinter_Sat(Caminhotexto, CabecalhoImpressao, CorpoImpressao, RodapeImpressao, CodigoBarras, QrCode, CaminhoImpressora, ModeloImpressao)
        Try
            'Selecionar a modelo da impressora
            ModeloImpressao = SelecionarModeloImpressora(ModeloImpressao)

            'configurações
            Dim OrientCaixa As String = My.Settings.OrientCaixa
            Dim TamCaixa As String = My.Settings.TamCaixa
            Dim SaltosImpressoraCaixa As Integer = My.Settings.SaltosImpressoraCaixa 'saltos
            Dim p As Printer = New Printer(CaminhoImpressora, ObterTipo(ModeloImpressao))

            'Obter Caminho
            If Caminhotexto.ToString = "" Then
            Else
                If IO.File.Exists(Caminhotexto.ToString) = True Then
                    Dim reader As System.IO.StreamReader
                    reader = New System.IO.StreamReader(Caminhotexto.ToString)
                    CorpoImpressao = reader.ReadToEnd

                    reader.Close()
                End If
            End If


            'Cabeçalho
            If LogoPadraoVipPrinter Is Nothing Then
            Else
                p.AlignCenter()
                p.Image(PastaLogoPadraoVipPrinter)
            End If

            If CabecalhoImpressao <> "" Then
                If OrientCaixa = "Direita" Then : p.AlignRight() : End If
                If OrientCaixa = "Esquerda" Then : p.AlignLeft() : End If
                If OrientCaixa = "Centro" Then : p.AlignCenter() : End If

                'Fonte Grande
                If TamCaixa = "G" Then
                    p.BoldMode(CabecalhoImpressao)
                End If

                If TamCaixa = "P" Then
                    p.NormalWidth()
                    p.CondensedMode(Enums.PrinterModeState.On)
                    p.WriteLine(CabecalhoImpressao)
                    p.CondensedMode(1)
                End If

            End If

            If CorpoImpressao <> "" Then

                If OrientCaixa = "Direita" Then : p.AlignRight() : End If
                If OrientCaixa = "Esquerda" Then : p.AlignLeft() : End If
                If OrientCaixa = "Centro" Then : p.AlignCenter() : End If

                'Fonte Grande
                If TamCaixa = "G" Then
                    p.BoldMode(CorpoImpressao)
                End If

                If TamCaixa = "P" Then
                    p.NormalWidth()
                    p.CondensedMode(Enums.PrinterModeState.On)
                    p.WriteLine(CorpoImpressao)
                    p.CondensedMode(1)
                End If

            End If

            'sat codigo de barras | 1 codigo de barras, 2 quade codigos
            p.AlignCenter()
            Dim quantidadeleft As Integer
            ' Character count of the barcode text, taken with LINQ Count over the string.
            quantidadeleft = CodigoBarras.ToString.Count
            ' The / operator yields a Double, which VB rounds to even when it is stored in the
            ' Integer. So 44 characters give 22, 9 give 4 (4.5 rounds down) and 11 give 6 (5.5
            ' rounds up).
            quantidadeleft = quantidadeleft / 2
            ' With 9 characters, the first barcode gets characters 0 to 3 and the second gets the
            ' remaining 5; the two halves always join back into the original text.
            Dim CodigoBarras1 As String = CodigoBarras.Substring(0, quantidadeleft)
            Dim CodigoBarras2 As String = CodigoBarras.Remove(0, quantidadeleft)
            p.Code128(CodigoBarras1)
            ' A separator follows each barcode and the QR code, and the alignment is centred again
            ' before the QR code.
            p.Separator()
            p.Code128(CodigoBarras2)
            p.Separator()
            p.AlignCenter()

            ' The QR content is the QrCode argument as given, printed at the library's Size1.
            p.QrCode(QrCode, Enums.QrCodeSize.Size1)
            p.Separator()

            If RodapeImpressao <> "" Then
                If OrientCaixa = "Direita" Then : p.AlignRight() : End If
                If OrientCaixa = "Esquerda" Then : p.AlignLeft() : End If
                If OrientCaixa = "Centro" Then : p.AlignCenter() : End If
                'Fonte Grande
                If TamCaixa = "G" Then
                    p.BoldMode(RodapeImpressao)
                End If

                If TamCaixa = "P" Then
                    p.NormalWidth()
                    p.CondensedMode(Enums.PrinterModeState.On)
                    p.WriteLine(RodapeImpressao)
                    p.CondensedMode(1)
                End If
            End If

            'saltos
            For salto As Integer = 1 To SaltosImpressoraCaixa 'Saltos
                p.NewLine()
            Next

            p.PartialPaperCut()
            p.PrintDocument()
            Return True
        Catch ex As Exception

        End Try
        Return False

    End Function

    ''' <summary>
    ''' Prints an NFC-e receipt from pre-formatted text blocks, splitting each block on carriage
    ''' returns and stripping line feeds. The sections print in a fixed order: logo, bold first
    ''' header, centred second header, products, totals, payments, customer data, access-key block
    ''' with the QR code, footer, then feeds and cut. Each section has its own Try, so a failure
    ''' drops the rest of that section while the later sections still print.
    ''' </summary>
    Public Function VipPrinter_NFCe(PastaLogoPadraoVipNFCe, CabecalhoI1, CabecalhoI2, Produtos, valorestotais, pagamentos, DadosdoCliente, chaveacesso, RodapeImpressao, QrCode, CaminhoImpressora, ModeloImpressao)
        Try
            'Selecionar a modelo da impressora
            ModeloImpressao = SelecionarModeloImpressora(ModeloImpressao)


            Dim SaltosImpressoraCaixa As Integer = My.Settings.SaltosImpressoraCaixa 'saltos
            Dim p As Printer = New Printer(CaminhoImpressora, ObterTipo(ModeloImpressao))

            'Cabeçalho
            Try
                ' Here the logo is the path argument, printed when it is not empty; the
                ' module-level bitmap is not consulted.
                If PastaLogoPadraoVipNFCe <> "" Then
                    p.AlignCenter()
                    p.Image(PastaLogoPadraoVipNFCe)
                End If
            Catch ex As Exception

            End Try

            'Primeira seção 02 Algumas linhas em negrito

            Try
                p.AlignLeft()
                p.BoldMode(Form1.RemoveAccentsIfood(CabecalhoI1))
            Catch ex As Exception

            End Try

            'Primeira seção 02
            Try
                p.Separator()
                p.AlignCenter()
                p.WriteLine(Form1.RemoveAccentsIfood(CabecalhoI2))
            Catch ex As Exception

            End Try

            'Segunda seção todos os produtos
            Try
                p.Separator()
                Dim produtoslista As String = Produtos
                ' Each product line is a three-character prefix followed by pipe-separated fields:
                ' pc- for a header row, pd- for an item description, pv- for a value row. Lines
                ' with any other prefix print nothing.
                Dim produtossplit As String() = produtoslista.Split(New Char() {Microsoft.VisualBasic.ChrW(13)})
                For Each partes As String In produtossplit
                    Dim parte1 As String = partes.Replace(vbLf, "")
                    ' The space-free copy is used only to test the prefix; the printed fields come
                    ' from the line with its spaces kept, minus its first three characters.
                    Dim parte2 As String = parte1.Replace(" ", "")
                    ' This inner Try skips only the failing line, such as one shorter than three
                    ' characters or with too few fields, and the loop goes on with the next line.
                    Try
                        If parte2.Substring(0, 3) = "pc-" Then
                            Dim parte3 As String = parte1.Remove(0, 3)
                            Dim c1 As String = parte3.Split(New Char() {"|"c})(0).ToString.ToUpper
                            Dim c2 As String = parte3.Split(New Char() {"|"c})(1).ToString.ToUpper
                            Dim c3 As String = parte3.Split(New Char() {"|"c})(2).ToString.ToUpper
                            Dim c4 As String = parte3.Split(New Char() {"|"c})(3).ToString.ToUpper
                            Dim c5 As String = parte3.Split(New Char() {"|"c})(4).ToString.ToUpper
                            ' The five fields are uppercased and joined with pipes, so
                            ' "pc-a|b|c|d|e" prints in bold as "A | B | C | D | E".
                            Dim colunas1 As String = c1 & " | " & c2 & " |"
                            Dim colunas2 As String = c3 & " | " & c4 & " | " & c5
                            p.AlignLeft()
                            p.BoldMode(Form1.RemoveAccentsIfood(colunas1 & " " & colunas2))

                        ElseIf (parte2.Substring(0, 3) = "pd-") Then
                            Dim parte3 As String = parte1.Remove(0, 3)
                            Dim c1 As String = parte3.Split(New Char() {"|"c})(0).ToString
                            Dim c2 As String = parte3.Split(New Char() {"|"c})(1).ToString
                            Dim LimiteCaracterPorLinha As Integer = My.Settings.QuantidadeCaracterImpressaoCaixa
                            ' The description goes to LimitarCaracterPorLinha with a limit four
                            ' less than the configured per-line limit, and the result is split on
                            ' carriage returns below.
                            c2 = LimitarCaracterPorLinha(c2, LimiteCaracterPorLinha - 4)
                            Dim margemnormal As Integer = 5
                            Dim TamNumeroQuantidade As Integer = Len(c1)
                            'Com múltiplas linhas:
                            Dim contador As Integer = 0
                            Dim text As String = c2
                            For Each partesC2 As String In text.Split(New Char() {Microsoft.VisualBasic.ChrW(13)})
                                Dim partesC2l As String = partesC2.Replace(vbLf, "")

                                If contador = 0 Then
                                    p.AlignLeft()
                                    ' The first line starts with c1 padded to 5 minus its own
                                    ' length. "1" becomes "1" plus three spaces (4 wide), and "12"
                                    ' becomes "12" plus one space (3 wide). A c1 longer than 5
                                    ' gives a negative width, so PadRight throws and the inner Try
                                    ' drops the whole item.
                                    p.WriteLine(c1.PadRight(margemnormal - TamNumeroQuantidade) & Form1.RemoveAccentsIfood(partesC2l))

                                Else
                                    Dim espaco As String = ""
                                    p.AlignLeft()
                                    ' Continuation lines are indented by five spaces.
                                    p.WriteLine(espaco.PadRight(margemnormal) & Form1.RemoveAccentsIfood(partesC2l))
                                End If
                                contador = contador + 1
                            Next

                        ElseIf parte2.Substring(0, 3) = "pv-" Then
                            Dim parte3 As String = parte1.Remove(0, 3)
                            Dim c1 As String = parte3.Split(New Char() {"|"c})(0).ToString
                            Dim c2 As String = parte3.Split(New Char() {"|"c})(1).ToString
                            Dim c3 As String = parte3.Split(New Char() {"|"c})(2).ToString
                            Dim c4 As String = parte3.Split(New Char() {"|"c})(3).ToString
                            ' Four fields print right-aligned, so "pv-a|b|c|d" becomes "a   b  X
                            ' c   d"; a fifth field, if present, is ignored.
                            Dim c5 As String = c1 & "   " & c2 & "  X  " & c3 & "   " & c4
                            p.AlignRight()
                            p.WriteLine(c5)
                        End If
                    Catch ex As Exception

                    End Try
                Next
            Catch ex As Exception

            End Try

            'Terceira seção valores totais
            Try
                p.Separator()
                Dim produtoslista As String = valorestotais
                ' Unlike the product loop, there is no per-line Try here. A line shorter than
                ' three characters, such as the empty one after a trailing carriage return, makes
                ' Substring throw and ends this section at its Catch.
                Dim produtossplit As String() = produtoslista.Split(New Char() {Microsoft.VisualBasic.ChrW(13)})
                For Each partes As String In produtossplit
                    Dim parte1 As String = partes.Replace(vbLf, "")
                    Dim parte2 As String = parte1.Replace(" ", "")
                    If parte2.Substring(0, 3) = "vt-" Then
                        Dim parte3 As String = parte1.Remove(0, 3)
                        Dim c1 As String = parte3.Split(New Char() {"|"c})(0).ToString
                        Dim c2 As String = parte3.Split(New Char() {"|"c})(1).ToString

                        Dim Dcont As Integer = 30
                        Dim TamNumeroQuantidade As Integer = Len(c2)
                        ' The label is padded to 30 minus the value's length, so label plus value
                        ' make 30 characters: with c2 "25,90" (5 characters) the label is padded
                        ' to 25. A longer label is not cut, and a value over 30 characters makes
                        ' PadRight throw.
                        Dcont = Dcont - TamNumeroQuantidade
                        ' Accent removal applies to the padded label only; the value is appended
                        ' unchanged.
                        Dim C3 = Form1.RemoveAccentsIfood(c1.PadRight(Dcont)) & c2
                        p.AlignRight()
                        p.WriteLine(C3)
                    End If
                Next
            Catch ex As Exception

            End Try

            'Quarta secao formas de pagamento
            Try
                p.Separator()
                p.AlignLeft()
                ' This fixed bold heading prints even when no payment row matches.
                p.BoldMode("FORMA PAGAMENTO           VALOR PAGO R$")
                Dim produtoslista As String = pagamentos
                Dim produtossplit As String() = produtoslista.Split(New Char() {Microsoft.VisualBasic.ChrW(13)})
                For Each partes As String In produtossplit
                    Dim parte1 As String = partes.Replace(vbLf, "")
                    Dim parte2 As String = parte1.Replace(" ", "")
                    ' Payment rows use the fp- prefix and the same 30-character label-plus-value
                    ' layout as the totals. As there, a line shorter than three characters ends
                    ' the section.
                    If parte2.Substring(0, 3) = "fp-" Then
                        Dim parte3 As String = parte1.Remove(0, 3)
                        Dim c1 As String = parte3.Split(New Char() {"|"c})(0).ToString
                        Dim c2 As String = parte3.Split(New Char() {"|"c})(1).ToString

                        Dim Dcont As Integer = 30
                        Dim TamNumeroQuantidade As Integer = Len(c2)
                        Dcont = Dcont - TamNumeroQuantidade
                        Dim C3 = Form1.RemoveAccentsIfood(c1.PadRight(Dcont)) & c2
                        p.AlignRight()
                        p.WriteLine(C3)
                    End If
                Next
            Catch ex As Exception

            End Try

            'Dados do cliente
            Try
                p.Separator()
                p.AlignLeft()
                ' The customer data prints as a single WriteLine, carriage returns included,
                ' without the per-line split used elsewhere.
                p.WriteLine(Form1.RemoveAccentsIfood(DadosdoCliente))
            Catch ex As Exception

            End Try

            Try
                p.Separator()
                Dim produtoslista As String = chaveacesso
                Dim produtossplit As String() = produtoslista.Split(New Char() {Microsoft.VisualBasic.ChrW(13)})
                For Each partes As String In produtossplit

                    Dim parte1 As String = partes.Replace(vbLf, "")
                    Dim parte2 As String = parte1.Replace(" ", "")
                    ' A line reading "qrcode", with spaces ignored, marks where the QR code prints
                    ' inside this block, so the caller controls its position; without such a line
                    ' no QR code is printed.
                    If parte2 = "qrcode" Then
                        Try
                            p.Separator()
                            p.AlignCenter()
                            p.QrCode(QrCode, Enums.QrCodeSize.Size1)
                        Catch ex As Exception

                        End Try
                    ElseIf parte2.Substring(0, 3).ToUpper = "CT-" Then
                        Dim parte3 As String = parte1.Remove(0, 3)
                        p.AlignCenter()
                        p.NormalWidth()
                        p.CondensedMode(Enums.PrinterModeState.On)
                        p.WriteLine(parte3)
                        p.CondensedMode(1)
                    ElseIf parte2.Substring(0, 3) = "pr-" Then
                        Dim parte3 As String = parte1.Remove(0, 3)
                        p.AlignCenter()
                        p.NormalWidth()
                        p.CondensedMode(Enums.PrinterModeState.On)
                        p.WriteLine(parte3)
                        p.CondensedMode(1)
                    Else
                        p.AlignLeft()
                        p.NormalWidth()
                        p.CondensedMode(Enums.PrinterModeState.On)
                        p.WriteLine(parte1)
                        p.CondensedMode(1)
                    End If
                Next
            Catch ex As Exception

            End Try

            'RodapeImpressao

            Try
                p.Separator()
                Dim produtoslista As String = RodapeImpressao
                ' Footer lines print left-aligned and condensed, one by one, with no prefix
                ' handling.
                Dim produtossplit As String() = produtoslista.Split(New Char() {Microsoft.VisualBasic.ChrW(13)})
                For Each partes As String In produtossplit
                    Dim parte1 As String = partes.Replace(vbLf, "")
                    Dim parte2 As String = parte1.Replace(" ", "")
                    p.AlignLeft()
                    p.NormalWidth()
                    p.CondensedMode(Enums.PrinterModeState.On)
                    p.WriteLine(parte1)
                    p.CondensedMode(1)
                Next
            Catch ex As Exception

            End Try

            ' The feeds, the partial cut and PrintDocument run outside the section Trys, so only a
            ' failure here or while building the Printer returns False.
            For salto As Integer = 1 To SaltosImpressoraCaixa 'Saltos
                p.NewLine()
            Next
            p.PartialPaperCut()
            p.PrintDocument()
            Return True
        Catch ex As Exception

        End Try
        Return False

    End Function


End Module
