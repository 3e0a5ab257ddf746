' Prints iFood order receipts on the configured receipt printer. ImpressaoPedidoIfood writes the
' receipt text and a number of blank lines to a fixed text file, then prints that file once per
' configured copy, either through VipPrinter_Cupom or through ReimprimirCupomPedidoIfood.
' ReimprimirCupomPedidoIfood first calls selecionarImpressora, which sets the module-level
' layoutPorDll from the printer model; that value then picks how the file is printed: escape
' strings plus a plain file copy, a plain file copy only, iniciarPedido, or Daruma text tags.
' StartPrint, PrintCmd and EndPrint share the prn helper and the PrinterName field, so PrinterName
' must be set before they are called. Exceptions are caught inside both printing functions and
' never reach the caller.
Imports System.IO
Imports System.Media
Imports System.Threading
Imports System.IO.Ports
Imports System.Drawing.Printing
Imports System.Drawing
Imports Vip.Printer
Module ImpressaoIfood

#Region "Variaveis Globais para OEstoque"
    Public contador As Integer = 0
    Dim item As New ListViewItem
    Dim incluindo As Boolean
    Dim nomePc As String = System.Environment.MachineName
    Dim strCmdSalvar As String
    Public incluirVenda As String = "IncluidoCupom"
    Dim verificaoSenha As String
    Dim StatusCupom As String = "Nova"
    Public SituacaoGravado As String = "Gravado"
    Dim SituacaoCabecalho As String = "Cadastrado"
    Dim Cancelar As String = "Cancelado"
    Dim resultado As MsgBoxResult
    Dim Situacao As String
        Public emFechamento As String = "EmFechamento"
    Dim ValorTotal As Double
    Dim CodProduto As Integer
    ''' <summary>
    ''' Set only by selecionarImpressora and read by ReimprimirCupomPedidoIfood to choose the
    ''' printing path; it keeps its last value between calls.
    ''' </summary>
    Dim layoutPorDll As String = ""
    Public UltimaLinha As Integer
    Dim DataBuscaNumeroseguecia As String = Now.ToString("yyyy-MM-dd")
    Dim lvwwCheia As Integer
    Public lstCheia As Integer
    Public NumeroItem As Integer
    Public inserirNumeroVenda As Integer
    Dim caixa As String = "caixa"

    Public dadosLocalEntrega As String
    ''' <summary>
    ''' The raw-printer helper shared by every StartPrint/PrintCmd/EndPrint pair, so calls must
    ''' open, send and close in that order.
    ''' </summary>
    Dim prn As New RawPrinterHelper
    ''' <summary>
    ''' This is read when the module initializes and again for each copy ImpressaoPedidoIfood
    ''' prints, so a printer path saved later is used.
    ''' </summary>
    Dim PrinterName As String = My.Settings.CaminhoImpressoraIfood
    Dim ImpressaoPadrao As Thread
    Dim ImpressaoCom As Thread

    Dim RecebidoSubTotal As Double
    Dim RecebidoDesconto As Double
    Dim RecebidoFormaRecebimento As String
    Dim RecebidoValorRecebido As Double
    Dim RecebidoTrocoDaVenda As Double
    Dim RecebidoCodigoVenda As String
    Dim SequenciaSenha As String
#End Region

    Sub StartPrint()
        prn.OpenPrint(PrinterName)

    End Sub
    Sub PrintCmd(ByVal Line As String)

        prn.SendStringToPrinter(PrinterName, Line)

    End Sub
    Sub EndPrint()
        prn.ClosePrint()
    End Sub
    Sub StartPrintOrc()


        prn.OpenPrint(PrinterName)

    End Sub


    Sub PrintCmdOrc(ByVal Line As String)

        prn.SendStringToPrinter(PrinterName, Line)

    End Sub
    Sub EndPrintOrc()

        prn.ClosePrint()

    End Sub

    ''' <summary>
    ''' These command strings are ChrW(27) followed by text and are sent unchanged through PrintCmd;
    ''' only eCentre, eLeft, eRight, eClear, eBigCharOn and eBigCharOff are used in this module.
    ''' </summary>
    Public Const eClear As String = ChrW(27) + "" + "@"
    Public Const eCentre As String = ChrW(27) + "" + "a1"
    Public Const eLeft As String = ChrW(27) + "" + "a0"
    Public Const eRight As String = ChrW(27) + "" + "a2"

    Public Const eDrawer As String = ChrW(27) + "" + "@" + ChrW(27) + "" + "p" + ChrW(0) + ChrW(46) + ChrW(125) 'DRAWER CHARACTER COMMAND
    Public Const eCut As String = ChrW(27) + "" + "i" + ChrW(13) + ChrW(10) 'CUT PAPER CHARACTER COMMAND

    'emphasized mode
    Public Const eSmlText As String = ChrW(27) + "" + "!" + ChrW(1) 'SMALL TEXT COMMAND
    Public Const eNmlText As String = ChrW(27) + "" + "!" + ChrW(0) 'NORMAL TEXT COMMAND
    Public Const eInit As String = ChrW(27) + "" + "!" + ChrW(0) + ChrW(13) + ChrW(27) + "c6" + ChrW(1) + ChrW(27) + "" + "R3" + ChrW(13) + ChrW(10) 'INITIALIZE PRINTER CHARACTER COMMAND

    Public Const eBigCharOn As String = ChrW(27) + "" + "!" + ChrW(1) 'EMPHASIZED-DOUBLE BIG CHARACTER COMMAND
    Public Const eBigCharOff As String = ChrW(27) + "" + "!" + ChrW(0) 'RESET PRINTER CHARACTER COMMAND

    ''' <summary>
    ''' Maps a model name to a layout value. "Padrão" gives "sem". "Perto", "Epson T20" and "Elgin"
    ''' give "nao". The Daruma and Bematech names, and the listed MP models, are stored as they are,
    ''' so "MP 20 CI" gives "MP 20 CI". An unlisted name returns False and leaves layoutPorDll at
    ''' its previous value.
    ''' </summary>
    Public Function selecionarImpressora(ByVal selecao) As Object
        If selecao = "Padrão" Then
            layoutPorDll = "sem"
            Return True
        ElseIf selecao = "Perto" Then
            layoutPorDll = "nao"
            Return True
        ElseIf selecao = "Daruma DR700" Then
            layoutPorDll = "Daruma DR700"
            Return True
        ElseIf selecao = "Epson T20" Then
            layoutPorDll = "nao"
            Return True
        ElseIf selecao = "Elgin" Then
            layoutPorDll = "nao"
            Return True
        ElseIf selecao = "Bematech MP-4200" Then
            layoutPorDll = "Bematech MP-4200"
            Return True
        ElseIf selecao = "Bematech MP-2500" Then
            layoutPorDll = "Bematech MP-2500"
            Return True
        ElseIf selecao = "MP 20 CI" Or selecao = "MP 20 MI" Or selecao = "MP 2000 CI" Or selecao = "MP 2000 TH" Or selecao = "MP 2100 TH" Or selecao = "MP 2100 TH" Or selecao = "MP 4000 TH" Then
            layoutPorDll = selecao
            Return True
        Else
            Return False
        End If
    End Function
    Public Function ImpressaoPedidoIfood(ByVal CupomIfood) As Object
        Try

            ' An empty setting becomes "1". Leaving it empty would make the conversion below fail
            ' and stop printing.
            If My.Settings.SaltosImpressoraIfood = "" Then
                My.Settings.SaltosImpressoraIfood = "1"
            End If


            ' The setting is text converted here, before the receipt file is opened. A non-numeric
            ' value throws, the catch swallows it, and nothing is printed.
            Dim saltoLinhas As Integer = My.Settings.SaltosImpressoraIfood
            ' The writer overwrites the file on each call, so every copy printed below reads only
            ' this order.
            Dim online As New System.IO.StreamWriter("C:\Taltedex_\Impressoes_\CupomPedidoIfood.txt")
            online.WriteLine(CupomIfood)
            Dim contador2 As Integer
            ' With saltoLinhas = 3, this writes three empty lines after the receipt to feed paper
            ' before the cut. Zero or a negative value writes none.
            For contador2 = 0 To saltoLinhas - 1
                online.WriteLine("")

            Next contador2
            online.Close()
            ' An empty copy count becomes 1. For example, a value of 2 runs the loop below twice,
            ' and each pass reprints the same file.
            If My.Settings.Vias_Impressao_Pedido_Ifood = "" Then
                My.Settings.Vias_Impressao_Pedido_Ifood = 1
            End If
            Dim qtdVias As Integer = My.Settings.Vias_Impressao_Pedido_Ifood
            Dim contador As Integer
            For contador = 1 To qtdVias
                Dim arquivo As String = "C:\Taltedex_\Impressoes_\CupomPedidoIfood.txt"
                Dim strStore As String = ""
                Dim strCnpj As String = ""
                Dim strTelefone As String = ""

                ' Settings are read again on every pass, and PrinterName is updated so that
                ' StartPrint and PrintCmd target this printer path.
                Dim CaminhoImpressoraIfood As String = My.Settings.CaminhoImpressoraIfood
                PrinterName = CaminhoImpressoraIfood
                Dim ModeloImpressoraIfood As String = My.Settings.ModeloImpressoraIfood

                ' The comparison is case-insensitive, so "sim" also selects VipPrinter.
                If My.Settings.UsarImpressaoVipPrinter.ToUpper = "SIM" Then
                    VipPrinter_Cupom(arquivo, strStore, strCnpj, strTelefone, CaminhoImpressoraIfood, ModeloImpressoraIfood)
                Else
                    ReimprimirCupomPedidoIfood(arquivo, PrinterName)
                End If

            Next contador
        Catch ex As Exception

        End Try
        ' The result is False whether or not printing succeeded.
        Return False
    End Function

    Public Function ReimprimirCupomPedidoIfood(ByVal Caminho, ByVal impressora) As Object
        Dim contador As Integer
        Try

            ' This loop runs exactly once. Return True inside it ends the function early.
            For contador = 1 To 1
                selecionarImpressora(My.Settings.ModeloImpressoraIfood)
                Dim orientacao As String
                orientacao = My.Settings.OrientCaixa
                ' For "nao", font size and alignment commands are sent in their own
                ' open/send/close session before the file is copied. An unmatched OrientCaixa or
                ' TamCaixa value contributes an empty string.
                If layoutPorDll = "nao" Then

                    Dim OrientacaoFinal As String = ""
                    If orientacao = "Direita" Then
                        OrientacaoFinal = eRight
                    End If
                    If orientacao = "Esquerda" Then
                        OrientacaoFinal = eLeft
                    End If
                    If orientacao = "Centro" Then
                        OrientacaoFinal = eCentre
                    End If

                    Dim TamanhoLetra2 As String = My.Settings.TamCaixa
                    Dim TamanhoLetraFinal As String = ""
                    If TamanhoLetra2 = "G" Then
                        TamanhoLetraFinal = eBigCharOff
                    End If
                    If TamanhoLetra2 = "P" Then
                        TamanhoLetraFinal = eBigCharOn
                    End If


                    StartPrint()
                    PrintCmd(TamanhoLetraFinal + OrientacaoFinal)
                    EndPrint()
                End If
                If layoutPorDll = "nao" Then

                    Try

                        If My.Settings.ModeloImpressoraIfood = "Elgin" Then

                        End If
                        ' The copy to the printer path is what prints the receipt. If it throws,
                        ' the outer catch skips the cut and Return True, and the function returns
                        ' False.
                        File.Copy(Caminho, impressora)
                        Try
                            StartPrint()
                            ' The reset command is sent only if the helper reports the printer
                            ' open. Failures here are swallowed, so the cut still runs.
                            If prn.PrinterIsOpen Then
                                PrintCmd(eCentre + eClear)

                                EndPrint()
                            End If
                        Catch ex As Exception

                        End Try

                        CorteDeImpressoes.CorteDeImpressaoEntrega(My.Settings.ModeloImpressoraIfood, impressora)
                        Return True

                    Catch ex As Exception

                    End Try
                End If

                ' For "sem", no escape commands are sent, only the file copy and the cut. A failed
                ' copy calls Aguarde_Em_Andamento.Finalizar_espera and falls through to return
                ' False.
                If layoutPorDll = "sem" Then

                    Try
                        File.Copy(Caminho, impressora)
                        CorteDeImpressoes.CorteDeImpressaoEntrega(My.Settings.ModeloImpressoraIfood, impressora)
                        Return True
                    Catch ex As Exception
                        Aguarde_Em_Andamento.Finalizar_espera()

                    End Try
                End If
                ' The Bematech and MP family go through iniciarPedido. It receives the
                ' cash-register printer setting CaminhoImprCaixa, not the impressora argument. No
                ' Return True follows, so the function returns False.
                If layoutPorDll = "Bematech MP-4200" Or layoutPorDll = "Bematech MP-2500" Or layoutPorDll = "MP 20 CI" Or layoutPorDll = "MP 20 MI" Or layoutPorDll = "MP 2000 CI" _
                    Or layoutPorDll = "MP 2000 TH" Or layoutPorDll = "MP 2100 TH" Or layoutPorDll = "MP 2100 TH" Or layoutPorDll = "MP 4000 TH" Then
                    iniciarPedido(layoutPorDll, My.Settings.CaminhoImprCaixa, "", Caminho, "", "")
                End If

                ' Daruma printing reads the file and sends marked-up text instead of copying it.
                ' If the file does not exist, nothing is printed.
                If layoutPorDll = "Daruma DR700" Then
                    Dim TextoFinalCupom1 As String = ""
                    Dim Erro2 As Integer = 0
                    Dim path As String = Caminho

                    If System.IO.File.Exists(path) Then
                        Dim objReader As New System.IO.StreamReader(path)

                        TextoFinalCupom1 = objReader.ReadToEnd()

                        objReader.Close()

                        Dim TextoOrientacoes As String = ""

                        Dim Orientacao2 As String = My.Settings.OrientCaixa
                        ' The text is wrapped in alignment tags, then in size tags. For example,
                        ' Centro with G gives "<da><ce>text</ce></da>". If OrientCaixa matches
                        ' none of the three values, only size tags around an empty string are
                        ' sent.
                        If Orientacao2 = "Direita" Then
                            TextoOrientacoes = "<ad>" + TextoFinalCupom1 + "</ad>"
                        End If

                        If Orientacao2 = "Esquerda" Then
                            TextoOrientacoes = "<ae>" + TextoFinalCupom1 + "</ae>"
                        End If

                        If Orientacao2 = "Centro" Then
                            TextoOrientacoes = "<ce>" + TextoFinalCupom1 + "</ce>"
                        End If

                        Dim TamanhoLetra2 As String = My.Settings.TamCaixa
                        If TamanhoLetra2 = "G" Then
                            TextoOrientacoes = "<da>" + TextoOrientacoes + "</da>"
                        End If

                        If TamanhoLetra2 = "P" Then
                            TextoOrientacoes = "<n>" + TextoOrientacoes + "</n>"
                        End If

                        ' The return code is stored, but both branches of the check are empty, so
                        ' a failure does not change the flow.
                        Erro2 = FormDarumaDR700.iImprimirTexto_DUAL_DarumaFramework(TextoOrientacoes, 0)
                        If Erro2 = 1 Then
                        Else
                        End If

                        'IMPRIME OS SALTOS DE LINHA
                        Dim TextoSaltos As String = ""
                        ' The feed count comes from the cash-register setting
                        ' SaltosImpressoraCaixa, not the iFood one. A value of 3 sends
                        ' "<sl>3</sl>", and zero or less sends nothing.
                        Dim SaltosCupom As Integer = My.Settings.SaltosImpressoraCaixa
                        If SaltosCupom > 0 Then
                            TextoSaltos = "<sl>" & SaltosCupom & "</sl>"
                        End If

                        If TextoSaltos = "" Then
                        Else

                            Erro2 = FormDarumaDR700.iImprimirTexto_DUAL_DarumaFramework(TextoSaltos, 0)
                            If Erro2 = 1 Then
                            Else
                            End If


                        End If

                    Else
                    End If
                End If


            Next contador
        Catch ex As Exception

        End Try
        ' Reached after the Bematech and Daruma paths, after a swallowed failure, or when
        ' layoutPorDll matches no branch.
        Return False
    End Function
End Module
