' Stand-in for the Vip.Printer library, which the NuGet registry here does not serve: only the
' members that Impressao_VipPrinter.vb calls. Each call adds the ESC/POS bytes it stands for, for
' the printer type given; PrintDocument sends them as one RAW job through winspool.Drv.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Runtime.InteropServices
Imports System.Text

Namespace Vip.Printer.Enums
    Public Enum PrinterType
        Epson
        Bematech
        Daruma
    End Enum

    Public Enum PrinterModeState
        [On]
        Off
    End Enum

    Public Enum QrCodeSize
        Size0
        Size1
        Size2
        Size3
    End Enum
End Namespace

Namespace Vip.Printer
    Public Class Printer
        Private Const Colunas As Integer = 48
        Private ReadOnly NomeImpressora As String
        Private ReadOnly Tipo As Enums.PrinterType
        Private ReadOnly Buffer As New List(Of Byte)
        Private Shared ReadOnly Codificacao As Encoding = Encoding.GetEncoding(850)

        Public Sub New(printerName As String, type As Enums.PrinterType)
            NomeImpressora = printerName
            Tipo = type
            Comando(27, 64)
        End Sub

        Private Sub Comando(ParamArray bytes As Integer())
            For Each b As Integer In bytes
                Buffer.Add(CByte(b))
            Next
        End Sub

        Private Sub Texto(valor As String)
            Buffer.AddRange(Codificacao.GetBytes(valor))
        End Sub

        Private ReadOnly Property EscBema As Boolean
            Get
                Return Tipo <> Enums.PrinterType.Epson
            End Get
        End Property

        Private Sub Alinhar(n As Integer)
            ' Daruma justifies with ESC j, the others with ESC a.
            Comando(27, If(Tipo = Enums.PrinterType.Daruma, 106, 97), n)
        End Sub

        Public Sub AlignLeft()
            Alinhar(0)
        End Sub

        Public Sub AlignCenter()
            Alinhar(1)
        End Sub

        Public Sub AlignRight()
            Alinhar(2)
        End Sub

        Public Sub BoldMode(value As String)
            If EscBema Then
                Comando(27, 69)
                Texto(value)
                Comando(10, 27, 70)
            Else
                Comando(27, 69, 1)
                Texto(value)
                Comando(10, 27, 69, 0)
            End If
        End Sub

        Public Sub NormalWidth()
            If EscBema Then Comando(27, 87, 0) Else Comando(29, 33, 0)
        End Sub

        Public Sub CondensedMode(state As Enums.PrinterModeState)
            Dim ligar As Boolean = state = Enums.PrinterModeState.On
            If EscBema Then
                Comando(If(ligar, 15, 18))
            Else
                Comando(27, 33, If(ligar, 1, 0))
            End If
        End Sub

        Public Sub WriteLine(value As String)
            Texto(value)
            Comando(10)
        End Sub

        Public Sub NewLine()
            Comando(10)
        End Sub

        Public Sub Separator()
            WriteLine(New String("-"c, Colunas))
        End Sub

        Public Sub Code128(code As String)
            ' GS h height, GS w width, GS H text below, then GS k 73 with code set B.
            Dim dados As Byte() = Codificacao.GetBytes("{B" & code)
            Comando(29, 104, 80, 29, 119, 2, 29, 72, 2, 29, 107, 73, dados.Length)
            Buffer.AddRange(dados)
            Comando(10)
        End Sub

        Public Sub QrCode(data As String, size As Enums.QrCodeSize)
            ' GS ( k: model 2, module size, error level M, store the data, print it.
            Dim dados As Byte() = Codificacao.GetBytes(data)
            Dim tamanho As Integer = dados.Length + 3
            Comando(29, 40, 107, 4, 0, 49, 65, 50, 0)
            Comando(29, 40, 107, 3, 0, 49, 67, CInt(size) + 3)
            Comando(29, 40, 107, 3, 0, 49, 69, 49)
            Comando(29, 40, 107, tamanho Mod 256, tamanho \ 256, 49, 80, 48)
            Buffer.AddRange(dados)
            Comando(29, 40, 107, 3, 0, 49, 81, 48)
            Comando(10)
        End Sub

        Public Sub Image(path As String)
            ' GS v 0: the picture as a raster of one bit a dot, dark pixels printed.
            Using imagem As New Bitmap(path)
                Dim larguraBytes As Integer = (imagem.Width + 7) \ 8
                Comando(29, 118, 48, 0, larguraBytes Mod 256, larguraBytes \ 256, imagem.Height Mod 256, imagem.Height \ 256)
                For y As Integer = 0 To imagem.Height - 1
                    For xb As Integer = 0 To larguraBytes - 1
                        Dim valor As Integer = 0
                        For bit As Integer = 0 To 7
                            Dim x As Integer = xb * 8 + bit
                            If x < imagem.Width Then
                                Dim cor As Color = imagem.GetPixel(x, y)
                                If cor.A > 127 AndAlso cor.GetBrightness() < 0.5 Then valor = valor Or (128 >> bit)
                            End If
                        Next
                        Buffer.Add(CByte(valor))
                    Next
                Next
            End Using
            Comando(10)
        End Sub

        Public Sub PartialPaperCut()
            If EscBema Then Comando(27, 109) Else Comando(29, 86, 66, 0)
        End Sub

        Public Sub PrintDocument()
            Dim hPrinter As IntPtr = IntPtr.Zero
            If Not OpenPrinter(NomeImpressora, hPrinter, IntPtr.Zero) Then
                Throw New InvalidOperationException("Impressora não encontrada: " & NomeImpressora)
            End If
            Try
                Dim di As New DOCINFOA With {.pDocName = "Vip.Printer", .pDataType = "RAW"}
                Dim dados As Byte() = Buffer.ToArray()
                Dim escritos As Integer = 0
                Dim ponteiro As IntPtr = Marshal.AllocCoTaskMem(dados.Length)
                Try
                    Marshal.Copy(dados, 0, ponteiro, dados.Length)
                    If Not (StartDocPrinter(hPrinter, 1, di) AndAlso StartPagePrinter(hPrinter) _
                        AndAlso WritePrinter(hPrinter, ponteiro, dados.Length, escritos)) Then
                        Throw New InvalidOperationException("Falha ao imprimir em " & NomeImpressora)
                    End If
                    EndPagePrinter(hPrinter)
                    EndDocPrinter(hPrinter)
                Finally
                    Marshal.FreeCoTaskMem(ponteiro)
                End Try
            Finally
                ClosePrinter(hPrinter)
            End Try
        End Sub

        <StructLayout(LayoutKind.Sequential)>
        Private Class DOCINFOA
            <MarshalAs(UnmanagedType.LPStr)> Public pDocName As String
            <MarshalAs(UnmanagedType.LPStr)> Public pOutputFile As String
            <MarshalAs(UnmanagedType.LPStr)> Public pDataType As String
        End Class

        <DllImport("winspool.Drv", EntryPoint:="OpenPrinterA", CharSet:=CharSet.Ansi, ExactSpelling:=True)>
        Private Shared Function OpenPrinter(szPrinter As String, ByRef hPrinter As IntPtr, pd As IntPtr) As Boolean
        End Function
        <DllImport("winspool.Drv", EntryPoint:="ClosePrinter", ExactSpelling:=True)>
        Private Shared Function ClosePrinter(hPrinter As IntPtr) As Boolean
        End Function
        <DllImport("winspool.Drv", EntryPoint:="StartDocPrinterA", CharSet:=CharSet.Ansi, ExactSpelling:=True)>
        Private Shared Function StartDocPrinter(hPrinter As IntPtr, level As Integer, <[In], MarshalAs(UnmanagedType.LPStruct)> di As DOCINFOA) As Boolean
        End Function
        <DllImport("winspool.Drv", EntryPoint:="EndDocPrinter", ExactSpelling:=True)>
        Private Shared Function EndDocPrinter(hPrinter As IntPtr) As Boolean
        End Function
        <DllImport("winspool.Drv", EntryPoint:="StartPagePrinter", ExactSpelling:=True)>
        Private Shared Function StartPagePrinter(hPrinter As IntPtr) As Boolean
        End Function
        <DllImport("winspool.Drv", EntryPoint:="EndPagePrinter", ExactSpelling:=True)>
        Private Shared Function EndPagePrinter(hPrinter As IntPtr) As Boolean
        End Function
        <DllImport("winspool.Drv", EntryPoint:="WritePrinter", ExactSpelling:=True)>
        Private Shared Function WritePrinter(hPrinter As IntPtr, pBytes As IntPtr, dwCount As Integer, ByRef dwWritten As Integer) As Boolean
        End Function
    End Class
End Namespace
