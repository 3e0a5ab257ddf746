' Drives a receipt printer through the fn2032 calls of Vip.Printer to print order tickets and sale
' coupons, cut the paper and pulse the cash drawer. Each public print routine follows the same
' sequence. It maps the model text to a code with modeloImpressora, configures the model and opens
' the port, closing and retrying once if the first open returns 0. It then sends formatted text,
' file contents, barcode or QR code, cuts the paper and closes the port. Private helpers build raw
' command strings for ComandoTX, format sections with FormataTX and set barcode parameters.
' Results land in module-level fields shared by every routine, so each call overwrites what the
' last one left, and only iRetornoI is tested to decide whether to go on.
Imports Vip.Printer
Module ImpressaoCupomSatMp4200

    ''' <summary>
    ''' Holds the last QR-code command result; no decision in the module is based on it.
    ''' </summary>
    Private ret As Integer
    ''' <summary>
    ''' Last status from most output calls; overwritten on every call and not tested anywhere here.
    ''' </summary>
    Private iRetorno As Integer = 0
    ''' <summary>
    ''' Status of model setup and port opening; the print routines go on only when it is 1 after
    ''' model setup and above 0 after opening.
    ''' </summary>
    Private iRetornoI As Integer = 0

    ''' <summary>
    ''' Scratch buffer for the raw command strings built in imprimirQrCode.
    ''' </summary>
    Private sComando As String

    ''' <summary>
    ''' Prints header, body and footer text, each with the font flags stored in My.Settings for that
    ''' section, framed by 40-dash separator lines, then cuts and closes the port. Returns True once
    ''' the port opened and the commands were sent. Returns False when model setup or opening failed
    ''' or any call threw.
    ''' </summary>
    Public Function iniciarPedidoUnitario(modelo, porta, cabecalhotexto, Corpotexto, corte, rodapetexto)
        Try

            ' A model name that matches no Case maps to an empty string, which is handed to
            ' ConfiguraModeloImpressora as is.
            Dim modeloImpressoraRetorno As String = modeloImpressora(modelo)


            ' Model setup must happen before the port is opened; any result other than 1 skips
            ' straight to Return False with no message.
            iRetornoI = fn2032.ConfiguraModeloImpressora(modeloImpressoraRetorno)
            If iRetornoI = 1 Then


                iRetornoI = fn2032.IniciaPorta(porta)

                ' A result of 0 from the first open is handled by closing the port, ignoring any
                ' error from that close, and opening once more; only the second result decides.
                If iRetornoI = 0 Then
                    Try
                        iRetorno = fn2032.FechaPorta()
                    Catch ex As Exception
                    End Try


                    iRetornoI = fn2032.IniciaPorta(porta)
                End If


                If (iRetornoI > 0) Then

                    Dim tipocorte As String = ""

                    'imprimindo as linhas do cabeçalho
                    If tipocorte = "" Then

                        ' BematechTX sends the dashes unformatted, so separators ignore the
                        ' section flags; CR LF ends each separator line.
                        iRetorno = fn2032.BematechTX("----------------------------------------" & Chr(13) & Chr(10))

                        ' Imprimir_Cupom_Configurado appends two line breaks, so each section ends
                        ' with one blank line before the next separator.
                        Imprimir_Cupom_Configurado(My.Settings.CabtLetraPedido, My.Settings.CabItalicoPedido, My.Settings.CabSublinhadoPedido, My.Settings.CabExpandidoPedido, My.Settings.CabEnfatizadoPedido, cabecalhotexto)
                        iRetorno = fn2032.BematechTX("----------------------------------------" & Chr(13) & Chr(10))

                        Imprimir_Cupom_Configurado(My.Settings.CorptLetraPedido, My.Settings.CorpItalicoPedido, My.Settings.CorpSublinhadoPedido, My.Settings.CorpExpandidoPedido, My.Settings.CorpEnfatizadoPedido, Corpotexto)

                        iRetorno = fn2032.BematechTX("----------------------------------------" & Chr(13) & Chr(10))


                        Imprimir_Cupom_Configurado(My.Settings.RodtLetraPedido, My.Settings.RodItalicoPedido, My.Settings.RodSublinhadoPedido, My.Settings.RodExpandidoPedido, My.Settings.RodEnfatizadoPedido, rodapetexto)
                        iRetorno = fn2032.BematechTX("----------------------------------------" & Chr(13) & Chr(10))

                        ' The cut is sent while the port is still open; FechaPorta comes last.
                        iRetorno = fn2032.AcionaGuilhotina(1)

                        iRetorno = fn2032.FechaPorta()

                    ElseIf (tipocorte = "SemLinha") Then

                        Imprimir_Cupom_Configurado(My.Settings.CabtLetraPedido, My.Settings.CabItalicoPedido, My.Settings.CabSublinhadoPedido, My.Settings.CabExpandidoPedido, My.Settings.CabEnfatizadoPedido, cabecalhotexto)
                        Imprimir_Cupom_Configurado(My.Settings.CorptLetraPedido, My.Settings.CorpItalicoPedido, My.Settings.CorpSublinhadoPedido, My.Settings.CorpExpandidoPedido, My.Settings.CorpEnfatizadoPedido, Corpotexto)
                        Imprimir_Cupom_Configurado(My.Settings.RodtLetraPedido, My.Settings.RodItalicoPedido, My.Settings.RodSublinhadoPedido, My.Settings.RodExpandidoPedido, My.Settings.RodEnfatizadoPedido, rodapetexto)
                        iRetorno = fn2032.AcionaGuilhotina(1)
                        iRetorno = fn2032.FechaPorta()

                    Else

                        Dim linha As String = "----------------------------------------"

                        Imprimir_Cupom_Configurado(My.Settings.CabtLetraPedido, My.Settings.CabItalicoPedido, My.Settings.CabSublinhadoPedido, My.Settings.CabExpandidoPedido, My.Settings.CabEnfatizadoPedido, linha)

                        Imprimir_Cupom_Configurado(My.Settings.CabtLetraPedido, My.Settings.CabItalicoPedido, My.Settings.CabSublinhadoPedido, My.Settings.CabExpandidoPedido, My.Settings.CabEnfatizadoPedido, cabecalhotexto)

                        Imprimir_Cupom_Configurado(My.Settings.CabtLetraPedido, My.Settings.CabItalicoPedido, My.Settings.CabSublinhadoPedido, My.Settings.CabExpandidoPedido, My.Settings.CabEnfatizadoPedido, linha)

                        Imprimir_Cupom_Configurado(My.Settings.CorptLetraPedido, My.Settings.CorpItalicoPedido, My.Settings.CorpSublinhadoPedido, My.Settings.CorpExpandidoPedido, My.Settings.CorpEnfatizadoPedido, Corpotexto)

                        Imprimir_Cupom_Configurado(My.Settings.CabtLetraPedido, My.Settings.CabItalicoPedido, My.Settings.CabSublinhadoPedido, My.Settings.CabExpandidoPedido, My.Settings.CabEnfatizadoPedido, linha)

                        Imprimir_Cupom_Configurado(My.Settings.RodtLetraPedido, My.Settings.RodItalicoPedido, My.Settings.RodSublinhadoPedido, My.Settings.RodExpandidoPedido, My.Settings.RodEnfatizadoPedido, rodapetexto)

                        Imprimir_Cupom_Configurado(My.Settings.CabtLetraPedido, My.Settings.CabItalicoPedido, My.Settings.CabSublinhadoPedido, My.Settings.CabExpandidoPedido, My.Settings.CabEnfatizadoPedido, linha)

                        iRetorno = fn2032.AcionaGuilhotina(1)
                        iRetorno = fn2032.FechaPorta()
                    End If


                    ' The individual iRetorno results of the print and cut calls are not checked
                    ' before returning True.
                    Return True
                End If


            End If

        Catch ex As Exception
            ' On any exception the routine tries to close the port; if the close throws as well,
            ' that error is swallowed and the result is still False.
            Try


                iRetorno = fn2032.FechaPorta()
                Return False
            Catch ex2 As Exception
                Return False
            End Try
        End Try




        ' Reached when model setup did not return 1 or the port still returned 0 or less after the
        ' retry.
        Return False
    End Function

    ''' <summary>
    ''' Sends one text block through FormataTX with the caller's five flags, passed in the same
    ''' positions they arrive in.
    ''' </summary>
    Private Sub Imprimir_Cupom_Configurado(tLetra, italico, sublinhado, expandido, enfatizado, Conteudo_Impressao)
        Dim texto As String = ""
        ' Example: "Mesa 5" becomes "Mesa 5" CR LF CR LF, that is, the line followed by one blank
        ' line.
        texto = Conteudo_Impressao + vbCr & vbLf & vbCr & vbLf
        iRetorno = fn2032.FormataTX(texto, tLetra, italico, sublinhado, expandido, enfatizado)

    End Sub

    ''' <summary>
    ''' Prints an optional header with fixed formatting, then hands Caminhocupom to PrintFile, then
    ''' sends a line feed and a partial cut. Unlike iniciarPedidoUnitario, a failed model setup
    ''' shows a message box before returning False. A port that cannot be opened returns False
    ''' silently.
    ''' </summary>
    Public Function iniciarPedido(modelo, porta, cabecalhotexto, Caminhocupom, corte, rodape)
        Try

            Dim modeloImpressoraRetorno As String = modeloImpressora(modelo)


            iRetornoI = fn2032.ConfiguraModeloImpressora(modeloImpressoraRetorno)
            If iRetornoI = 1 Then


                iRetornoI = fn2032.IniciaPorta(porta)

                If iRetornoI = 0 Then
                    Try
                        iRetorno = fn2032.FechaPorta()
                    Catch ex As Exception
                    End Try


                    iRetornoI = fn2032.IniciaPorta(porta)
                End If


                If (iRetornoI > 0) Then


                    'imprimindo as linhas do cabeçalho
                    If Not (cabecalhotexto = "") Then


                        ' Fixed header format. The five values fill FormataTX's flag slots by
                        ' position, so only the fourth argument is 1. An empty header skips this
                        ' block entirely.
                        Dim corTopO As Integer = 0
                        Dim corEspera As Integer = 0
                        Dim font As Integer = 1
                        Dim fEnf As Integer = 0
                        Dim fSubl As Integer = 0

                        Dim texto As String = ""
                        texto = cabecalhotexto + vbCr & vbLf & vbCr & vbLf
                        iRetorno = fn2032.FormataTX(texto, corTopO, corEspera, font, fEnf, fSubl)

                    End If

                    Dim coe As Integer = 0
                    Dim coef As Integer = 0
                    Dim col As Integer = 0
                    Dim ei As Integer = 0
                    Dim se As Integer = 0
                    ' The body is a single PrintFile call on the value received, with no
                    ' formatting applied by this routine.
                    iRetorno = fn2032.PrintFile(Caminhocupom)




                    ' CR LF before the cut makes the printer flush its buffer and advance, as the
                    ' 13 10 note in comandosAcoes describes.
                    iRetorno = fn2032.BematechTX(vbCr + vbLf)

                    ' comandosAcoes catches its own errors and shows them in a message box, so a
                    ' failed cut never reaches this routine's Catch and True is still returned.
                    comandosAcoes("GuilhotinhaParcial")

                    iRetorno = fn2032.FechaPorta()

                    Return True
                End If

            Else
                ' The message shows the raw result of ConfiguraModeloImpressora.
                MsgBox("Não foi possivel imprimir, verifique a impressora. Retorno: " & iRetornoI & "")
            End If

        Catch ex As Exception
            Try


                iRetorno = fn2032.FechaPorta()
                Return False
            Catch ex2 As Exception
                Return False
            End Try
        End Try




        Return False
    End Function


    ''' <summary>
    ''' Sale coupon variant with the same model and port steps. It prints the header, passes
    ''' conteudotexto to PrintFile, then prints a CODE128 barcode and, when Qrcod is not empty, a QR
    ''' code, each followed by a line feed. It ends with a partial cut. Here the barcode is
    ''' configured and printed even when CodigoBarras is empty.
    ''' </summary>
    Public Function iniciarPortaMP2032(modelo, porta, cabecalhotexto, conteudotexto, CodigoBarras, Qrcod, corte, rodape)
        Try

            Dim modeloImpressoraRetorno As String = modeloImpressora(modelo)


            iRetornoI = fn2032.ConfiguraModeloImpressora(modeloImpressoraRetorno)
            If iRetornoI = 1 Then


                iRetornoI = fn2032.IniciaPorta(porta)

                If iRetornoI = 0 Then
                    Try
                        iRetorno = fn2032.FechaPorta()
                    Catch ex As Exception
                    End Try


                    iRetornoI = fn2032.IniciaPorta(porta)
                End If


                If (iRetornoI > 0) Then


                    'imprimindo as linhas do cabeçalho
                    If Not (cabecalhotexto = "") Then


                        Dim corTopO As Integer = 0
                        Dim corEspera As Integer = 0
                        Dim font As Integer = 1
                        Dim fEnf As Integer = 0
                        Dim fSubl As Integer = 0

                        Dim texto As String = ""
                        texto = cabecalhotexto + vbCr & vbLf & vbCr & vbLf
                        iRetorno = fn2032.FormataTX(texto, corTopO, corEspera, font, fEnf, fSubl)

                    End If

                    Dim coe As Integer = 0
                    Dim coef As Integer = 0
                    Dim col As Integer = 0
                    Dim ei As Integer = 0
                    Dim se As Integer = 0
                    iRetorno = fn2032.PrintFile(conteudotexto)

                    ' configurarcodigobarras runs right before imprimirCodigoBarras so its
                    ' parameters apply to this barcode.
                    configurarcodigobarras()

                    imprimirCodigoBarras(CodigoBarras)
                    iRetorno = fn2032.BematechTX(vbCr + vbLf)



                    ' The model name, not the code from modeloImpressora, is what imprimirQrCode
                    ' compares.
                    imprimirQrCode(Qrcod, modelo)

                    iRetorno = fn2032.BematechTX(vbCr + vbLf)


                    comandosAcoes("GuilhotinhaParcial")

                    iRetorno = fn2032.FechaPorta()

                    Return True
                End If

            Else
                MsgBox("Não foi possivel imprimir, verifique a impressora. Retorno: " & iRetornoI & "")
            End If

        Catch ex As Exception
            Try


                iRetorno = fn2032.FechaPorta()
                Return False
            Catch ex2 As Exception
                Return False
            End Try
        End Try




        Return False
    End Function

    ''' <summary>
    ''' Same flow as iniciarPortaMP2032, except that the barcode and its configuration are skipped
    ''' when CodigoBarras is empty; the line feed after that block is sent either way.
    ''' </summary>
    Public Function IniciarPortaMP2032NFCe(modelo, porta, cabecalhotexto, conteudotexto, CodigoBarras, Qrcod, corte, rodape)
        Try

            Dim modeloImpressoraRetorno As String = modeloImpressora(modelo)


            iRetornoI = fn2032.ConfiguraModeloImpressora(modeloImpressoraRetorno)
            If iRetornoI = 1 Then


                iRetornoI = fn2032.IniciaPorta(porta)

                If iRetornoI = 0 Then
                    Try
                        iRetorno = fn2032.FechaPorta()
                    Catch ex As Exception
                    End Try


                    iRetornoI = fn2032.IniciaPorta(porta)
                End If


                If (iRetornoI > 0) Then


                    'imprimindo as linhas do cabeçalho
                    If Not (cabecalhotexto = "") Then


                        Dim corTopO As Integer = 0
                        Dim corEspera As Integer = 0
                        Dim font As Integer = 1
                        Dim fEnf As Integer = 0
                        Dim fSubl As Integer = 0

                        Dim texto As String = ""
                        texto = cabecalhotexto + vbCr & vbLf & vbCr & vbLf
                        iRetorno = fn2032.FormataTX(texto, corTopO, corEspera, font, fEnf, fSubl)

                    End If

                    Dim coe As Integer = 0
                    Dim coef As Integer = 0
                    Dim col As Integer = 0
                    Dim ei As Integer = 0
                    Dim se As Integer = 0
                    iRetorno = fn2032.PrintFile(conteudotexto)


                    If (CodigoBarras <> "") Then
                        configurarcodigobarras()

                        imprimirCodigoBarras(CodigoBarras)
                    End If


                    iRetorno = fn2032.BematechTX(vbCr + vbLf)



                    imprimirQrCode(Qrcod, modelo)

                    iRetorno = fn2032.BematechTX(vbCr + vbLf)


                    comandosAcoes("GuilhotinhaParcial")

                    iRetorno = fn2032.FechaPorta()

                    Return True
                End If

            Else
                MsgBox("Não foi possivel imprimir, verifique a impressora. Retorno: " & iRetornoI & "")
            End If

        Catch ex As Exception
            Try


                iRetorno = fn2032.FechaPorta()
                Return False
            Catch ex2 As Exception
                Return False
            End Try
        End Try




        Return False
    End Function

    ''' <summary>
    ''' Reads model and port from My.Settings, configures the model and opens the port with the same
    ''' close-and-retry step, then closes it again at once. Nothing is printed and every failure is
    ''' swallowed without a message.
    ''' </summary>
    Public Sub AberturaPortaImpressoraBematech()
        Try

            Dim modelo As String = My.Settings.ModeloImpressoraSat

            Dim porta As String = My.Settings.CaminhoImprCaixa
            Dim modeloImpressoraRetorno As String = modeloImpressora(modelo)


            iRetornoI = fn2032.ConfiguraModeloImpressora(modeloImpressoraRetorno)
            If iRetornoI = 1 Then


                iRetornoI = fn2032.IniciaPorta(porta)

                If iRetornoI = 0 Then
                    Try
                        iRetorno = fn2032.FechaPorta()
                    Catch ex As Exception
                    End Try


                    iRetornoI = fn2032.IniciaPorta(porta)
                End If


                If (iRetornoI > 0) Then

                    ' Closed right after opening, so the routine leaves no port open behind it.
                    iRetorno = fn2032.FechaPorta()

                End If

            Else

            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sends the three-character drawer sequence with ComandoTX on the port as it stands; it
    ''' neither opens nor closes one, so it relies on the caller having opened it. Returns False in
    ''' every case.
    ''' </summary>
    Private Function abrirGavetaBematech()
        'https://www.vivadecora.com.br/pub/media/wysiwyg/pdf/guia-rapido-abertura-gaveta-impressoras-fiscais.pdf

        Try
            'BEMATECH MP-4200 TH
            Dim vEsc As Integer = 27
            Dim vBanco As Integer = 118
            Dim vPino As Integer = 140

            Dim iEsc As Char = Convert.ToChar(vEsc)
            Dim iBanco As Char = Convert.ToChar(vBanco)
            Dim iPino As Char = Convert.ToChar(vPino)

            Dim texto As String = iEsc & iBanco & iPino
            ' The length passed is the string length, 3 here, one per Char.
            iRetorno = fn2032.ComandoTX(texto, texto.Length)

        Catch ex As Exception
        End Try

        Return False
    End Function

    ''' <summary>
    ''' Opens the port at CaminhoImpressora, sends the same three characters as abrirGavetaBematech,
    ''' then closes the port. The IniciaPorta result is not checked, errors are swallowed, and the
    ''' return is False in every case.
    ''' </summary>
    Public Function AbrirGavetaBematechAutomatico(CaminhoImpressora)
        'https://www.vivadecora.com.br/pub/media/wysiwyg/pdf/guia-rapido-abertura-gaveta-impressoras-fiscais.pdf

        Try

            iRetorno = fn2032.IniciaPorta(CaminhoImpressora)
            'BEMATECH MP-4200 TH
            Dim vEsc As Integer = 27
            Dim vBanco As Integer = 118
            Dim vPino As Integer = 140

            Dim iEsc As Char = Convert.ToChar(vEsc)
            Dim iBanco As Char = Convert.ToChar(vBanco)
            Dim iPino As Char = Convert.ToChar(vPino)

            Dim texto As String = iEsc & iBanco & iPino
            iRetorno = fn2032.ComandoTX(texto, texto.Length)

            iRetorno = fn2032.FechaPorta()

        Catch ex As Exception
        End Try

        Return False
    End Function

    ''' <summary>
    ''' Prints the value as a CODE128 barcode using the parameters last set through
    ''' ConfiguraCodigoBarras; returns False whatever the printer answers.
    ''' </summary>
    Private Function imprimirCodigoBarras(codigobarras)
        Dim texto As String
        texto = codigobarras
        iRetorno = fn2032.ImprimeCodigoBarrasCODE128(texto)
        Return False
    End Function

    ''' <summary>
    ''' Prints codeQr as a QR code, sending ESC "a" 1 before it and ESC "a" 0 after it, so output
    ''' following the QR code returns to setting 0.
    ''' </summary>
    Private Function imprimirQrCode(codeQr As String, modelo As String)

        ' An empty value prints nothing; a Nothing string also lands here because VB compares
        ' Nothing as equal to "".
        If codeQr = "" Then
        Else
            If modelo = "Bematech MP-4200" Then
                sComando = Chr(27) & "a" & Chr(1)
                ret = fn2032.ComandoTX(sComando, Len(sComando))
                ' The four numbers before the text are fixed parameters passed straight to
                ' ImprimeCodigoQRCODE on each call.
                ret = fn2032.ImprimeCodigoQRCODE(1, 5, 0, 10, 1, codeQr)
                sComando = Chr(27) & "a" & Chr(0)
                ret = fn2032.ComandoTX(sComando, Len(sComando))
            Else
                sComando = Chr(27) & "a" & Chr(1)
                ret = fn2032.ComandoTX(sComando, Len(sComando))
                ret = fn2032.ImprimeCodigoQRCODE(1, 5, 0, 10, 1, codeQr)
                sComando = Chr(27) & "a" & Chr(0)
                ret = fn2032.ComandoTX(sComando, Len(sComando))
            End If

        End If
        Return False
    End Function

    ''' <summary>
    ''' Maps an action name to a raw command and sends it with ComandoTX on the already open port.
    ''' Only the four names tested below do anything; any other value sends nothing. Errors are
    ''' shown in a message box and not rethrown, and the function returns False.
    ''' </summary>
    Private Function comandosAcoes(comandosolicitado)
        'https://www.bematech.com.br/site/media/files/downloads/para-desenvolvedores/comandos/linha-fiscal/Comandos%20Impressoras%20Bematech.pdf
        '13 10 => Faz com que seja impresso tudo que esta no buffer de impressão e avança uma linha. Deve ser utilizado quando não utilizamos a função BemaPrintf. 
        '27 109 => Comando de Corte Parcial 
        '27 119 => Comando de Corte Total
        Try
            ' Same three-character sequence as abrirGavetaBematech.
            If comandosolicitado = "AbrirGaveta" Then

                Dim vEsc As Integer = 27
                Dim vBanco As Integer = 118
                Dim vPino As Integer = 140

                Dim iEsc As Char = Convert.ToChar(vEsc)
                Dim iBanco As Char = Convert.ToChar(vBanco)
                Dim iPino As Char = Convert.ToChar(vPino)

                Dim texto As String = iEsc & iBanco & iPino
                iRetorno = fn2032.ComandoTX(texto, texto.Length)

            ElseIf comandosolicitado = "SaltoLinha" Then
                ' Sent through ComandoTX rather than BematechTX; the bytes are the 13 10 pair
                ' described above.
                Dim texto As String = Chr(13) & Chr(10)
                iRetorno = fn2032.ComandoTX(texto, texto.Length)
            ElseIf comandosolicitado = "GuilhotinhaParcial" Then
                Dim vEsc As Integer = 27
                Dim vBanco As Integer = 109

                Dim iEsc As Char = Convert.ToChar(vEsc)
                Dim iBanco As Char = Convert.ToChar(vBanco)

                Dim texto As String = iEsc & iBanco
                iRetorno = fn2032.ComandoTX(texto, texto.Length)
            ElseIf comandosolicitado = "GuilhotinhaTotal" Then
                Dim vEsc As Integer = 27
                Dim vBanco As Integer = 119

                Dim iEsc As Char = Convert.ToChar(vEsc)
                Dim iBanco As Char = Convert.ToChar(vBanco)

                Dim texto As String = iEsc & iBanco
                iRetorno = fn2032.ComandoTX(texto, texto.Length)
            End If
        Catch ex As Exception
            MsgBox("Erro comandos Ações: " & ex.ToString)
        End Try



        Return False
    End Function

    ''' <summary>
    ''' Sets the barcode parameters to fixed values before each barcode; the zeros in the
    ''' declarations are overwritten before use.
    ''' </summary>
    Private Function configurarcodigobarras()
        Dim BarcodeType As Integer = 0
        Dim BarcodeOption As Integer = 0
        Dim BarcodeHRI As Integer = 0
        Dim BarcodeHeight As Integer = 0
        Dim BarcodeWidth As Integer = 0


        BarcodeType = 53
        BarcodeOption = 1
        BarcodeWidth = 0
        BarcodeHRI = 0
        BarcodeHeight = 1
        ' ConfiguraCodigoBarras takes its arguments by position in the order Type, Width, HRI,
        ' Height, Option, which differs from the order they are assigned above.
        iRetorno = fn2032.ConfiguraCodigoBarras(BarcodeType, BarcodeWidth, BarcodeHRI, BarcodeHeight, BarcodeOption)
        Return False
    End Function

    ''' <summary>
    ''' Turns the model name chosen by the user into the code string ConfiguraModeloImpressora
    ''' expects, and several names share the same code. Example: an entrada matching the last Case
    ''' gives "7". One matching no Case, including a different spelling or spacing, gives "".
    ''' </summary>
    Private Function modeloImpressora(entrada)


        Dim saida As String = ""
        ' CStr lets any Object argument be matched; Nothing becomes "" and matches no Case.
        Select Case CStr(entrada)
            Case "MP 20 CI"
                saida = "1"
            Case "MP 20 MI"
                saida = "1"
            Case "MP 20 TH"
                saida = "0"
            Case "MP 2000 CI"
                saida = "0"
            Case "MP 2000 TH"
                saida = "0"
            Case "MP 2100 TH"
                saida = "0"
            Case "Bematech MP-2500"
                saida = "8"
            Case "MP 4000 TH"
                saida = "5"
            Case "Bematech MP-4200"
                saida = "7"

        End Select

        Return saida
    End Function
End Module
