''' <summary>
''' Sends the end-of-receipt feed and paper cut to a receipt printer, choosing the output by a
''' printer model name. CorteDeImpressaoEntrega takes the model as an argument, while
''' CorteDeImpressao reads it from the ModeloImpressoraSat setting, and both then run the same
''' branches. Models that take raw commands go through StartPrint, PrintCmd and EndPrint on one
''' shared RawPrinterHelper, in that order. "Padrão" instead writes a text file of line feeds and
''' copies it to the printer path. Each function returns True for any model it recognises and False
''' otherwise.
''' </summary>
Module CorteDeImpressoes

    '====================================================================================
    'Sample ESC/POS commands, see reference manuals for full instructions.

    Public Const eClear As String = ChrW(27) & "@" 'Clear command
    Public Const eCentre As String = ChrW(27) & "a1" 'Centre align
    Public Const eLeft As String = ChrW(27) & "a0" 'Left align
    Public Const eRight As String = ChrW(27) & "a2" 'Right align
    Public Const eDrawer As String = ChrW(27) & "@" & ChrW(27) & "p" & ChrW(0) & ".}"  'Open drawer
    Public Const eCut As String = ChrW(27) & "i" & vbCrLf 'Partial Cut
    Public Const eSmlText As String = ChrW(27) & "!" & ChrW(1)
    Public Const eNmlText As String = ChrW(27) & "!" & ChrW(0)
    Public Const eInit As String = ChrW(27) & "!" & ChrW(0) & vbCr & ChrW(27) & "c6" & ChrW(1) & ChrW(27) & "R3" & vbCr & vbLf
    Public Const eBigCharOn As String = ChrW(27) & "!" & ChrW(1)
    Public Const eBigCharOff As String = ChrW(27) & "!" & ChrW(0)


    '====================================================================================

    Private prn As New RawPrinterHelper
    Private PrinterName As String = My.MySettings.Default.CaminhoImprCaixa

    ''' <summary>
    ''' The parameter has no type, so it is an Object. All three wrappers act on the one
    ''' module-level prn, so each cut must open, send and close in that order before the next one
    ''' starts.
    ''' </summary>
    Public Sub StartPrint(CaminhoImpressoraCorte)
        prn.OpenPrint(CaminhoImpressoraCorte)
    End Sub

    Public Sub PrintCmd(CaminhoImpressoraCorte As String, Line As String)
        prn.SendStringToPrinter(CaminhoImpressoraCorte, Line)
    End Sub
    Public Sub EndPrint()
        prn.ClosePrint()
    End Sub

    ''' <summary>
    ''' Models are matched by whole-string equality, first match wins. For example, "Epson T20"
    ''' feeds five lines of five spaces before the cut, "Elgin" feeds three and "Perto" cuts with no
    ''' feed. "Daruma DR700" and "Nenhum" return True without sending anything, and an unlisted name
    ''' such as "X" falls through and returns False.
    ''' </summary>
    Public Function CorteDeImpressaoEntrega(ModeloImpressora, CaminhoImpressora)
        If ModeloImpressora = "Nenhum" Then
            Return True
        End If
        If ModeloImpressora = "Padrão" Then
            SaltosImpressaoPadrao(CaminhoImpressora)
            Return True
        End If
        If ModeloImpressora = "Perto" Then
            StartPrint(CaminhoImpressora)
            PrintCmd(CaminhoImpressora, CorteDeImpressoes.eCut)
            EndPrint()
            Return True
        End If
        If ModeloImpressora = "Daruma DR700" Then
            Return True
        End If
        If ModeloImpressora = "Epson T20" Then
            StartPrint(CaminhoImpressora)
            PrintCmd(CaminhoImpressora, "     " & vbLf)
            PrintCmd(CaminhoImpressora, "     " & vbLf)
            PrintCmd(CaminhoImpressora, "     " & vbLf)
            PrintCmd(CaminhoImpressora, "     " & vbLf)
            PrintCmd(CaminhoImpressora, "     " & vbLf)
            PrintCmd(CaminhoImpressora, CorteDeImpressoes.eCut)
            EndPrint()
            Return True
        End If
        If ModeloImpressora = "Elgin" Then
            StartPrint(CaminhoImpressora)
            PrintCmd(CaminhoImpressora, "     " & vbLf)
            PrintCmd(CaminhoImpressora, "     " & vbLf)
            PrintCmd(CaminhoImpressora, "     " & vbLf)
            PrintCmd(CaminhoImpressora, CorteDeImpressoes.eCut)
            EndPrint()
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' The branches are the same as in CorteDeImpressaoEntrega, but the model comes from
    ''' ModeloImpressoraSat, so only the target path varies between calls.
    ''' </summary>
    Public Function CorteDeImpressao(CaminhoImpressora)
        If My.MySettings.Default.ModeloImpressoraSat = "Nenhum" Then
            Return True
        End If
        If My.MySettings.Default.ModeloImpressoraSat = "Padrão" Then
            SaltosImpressaoPadrao(CaminhoImpressora)
            Return True
        End If
        If My.MySettings.Default.ModeloImpressoraSat = "Perto" Then
            StartPrint(CaminhoImpressora)
            PrintCmd(CaminhoImpressora, CorteDeImpressoes.eCut)
            EndPrint()
            Return True
        End If
        If My.MySettings.Default.ModeloImpressoraSat = "Daruma DR700" Then
            Return True
        End If
        If My.MySettings.Default.ModeloImpressoraSat = "Epson T20" Then
            StartPrint(CaminhoImpressora)
            PrintCmd(CaminhoImpressora, "     " & vbLf)
            PrintCmd(CaminhoImpressora, "     " & vbLf)
            PrintCmd(CaminhoImpressora, "     " & vbLf)
            PrintCmd(CaminhoImpressora, "     " & vbLf)
            PrintCmd(CaminhoImpressora, "     " & vbLf)
            PrintCmd(CaminhoImpressora, CorteDeImpressoes.eCut)
            EndPrint()
            Return True
        End If
        If My.MySettings.Default.ModeloImpressoraSat = "Elgin" Then
            StartPrint(CaminhoImpressora)
            PrintCmd(CaminhoImpressora, "     " & vbLf)
            PrintCmd(CaminhoImpressora, "     " & vbLf)
            PrintCmd(CaminhoImpressora, "     " & vbLf)
            PrintCmd(CaminhoImpressora, CorteDeImpressoes.eCut)
            EndPrint()
            Return True
        End If
        Return False
    End Function

    Public Function SaltosImpressaoPadrao(CaminhoImpressora) ' FUNÇÃO PARA SALTAR LINHAS
        ' Converted from a String setting, so empty or non-numeric text throws, before the file is
        ' opened. The caixa count applies even for the delivery printer. With 3, the file holds one
        ' blank line and three dots.
        Dim QtdVezes As Integer = My.MySettings.Default.SaltosImpressoraCaixa
        ' Each call reuses and overwrites this fixed file. If the folder does not exist, the
        ' writer throws here, outside the Try, and the exception reaches the caller.
        Dim objWriter As New System.IO.StreamWriter("C:\Taltedex_\Impressoes_\SaltosImpressoraCaixa.txt")
        objWriter.WriteLine("")
        For i As Integer = 0 To QtdVezes - 1
            objWriter.WriteLine(".")
        Next
        objWriter.Close()
        ' The copy does not overwrite, so it fails if CaminhoImpressora names an existing ordinary
        ' file. Any copy error is swallowed, and both paths return True, so the result never
        ' reports whether the lines reached the printer.
        Try
            System.IO.File.Copy("C:\Taltedex_\Impressoes_\SaltosImpressoraCaixa.txt", CaminhoImpressora)
            Return True
        Catch ex As Exception
        End Try
        Return True
    End Function
End Module
