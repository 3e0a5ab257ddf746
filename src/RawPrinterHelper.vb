' Writes raw data to a Windows printer through the winspool API, keeping one printer handle per
' instance. OpenPrint opens the named printer, starts a document and a page, and sets PrinterOpen
' only when all three succeed. The send methods copy their data into unmanaged memory and write it
' to that shared handle, but only while PrinterOpen is true. ClosePrint ends the page and the
' document, then closes the handle. Calls must follow the order OpenPrint, any number of sends,
' then ClosePrint.
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices


''' <summary>
''' Summary description for RawPrinterHelper.
''' </summary>
Public Class RawPrinterHelper
    Inherits System.Windows.Forms.Form
    ' Structure and API declarions:
    <StructLayout(LayoutKind.Sequential)> _
    Public Class DOCINFOA
        ''' <summary>
        ''' These are marshalled as ANSI C strings to match the A-suffixed entry points; pOutputFile
        ''' is never set here.
        ''' </summary>
        <MarshalAs(UnmanagedType.LPStr)> Public pDocName As String
        <MarshalAs(UnmanagedType.LPStr)> Public pOutputFile As String
        <MarshalAs(UnmanagedType.LPStr)> Public pDataType As String
    End Class

    <DllImport("winspool.Drv", EntryPoint:="OpenPrinterA", SetLastError:=True, CharSet:=CharSet.Ansi, _
    ExactSpelling:=True, CallingConvention:=CallingConvention.StdCall)> _
    Public Shared Function OpenPrinter(<MarshalAs(UnmanagedType.LPStr)> ByVal szPrinter As String, ByRef hPrinter As IntPtr, ByVal pd As IntPtr) As Boolean
    End Function
    <DllImport("winspool.Drv", EntryPoint:="ClosePrinter", SetLastError:=True, ExactSpelling:=True, CallingConvention:=CallingConvention.StdCall)> _
    Public Shared Function ClosePrinter(ByVal hPrinter As IntPtr) As Boolean
    End Function
    ''' <summary>
    ''' Level 1 makes the spooler read di as a three-string structure, in the same order as
    ''' DOCINFOA's fields.
    ''' </summary>
    <DllImport("winspool.Drv", EntryPoint:="StartDocPrinterA", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True, CallingConvention:=CallingConvention.StdCall)> _
    Public Shared Function StartDocPrinter(ByVal hPrinter As IntPtr, ByVal level As Int32, <[In](), MarshalAs(UnmanagedType.LPStruct)> ByVal di As DOCINFOA) As Boolean
    End Function
    <DllImport("winspool.Drv", EntryPoint:="EndDocPrinter", SetLastError:=True, ExactSpelling:=True, CallingConvention:=CallingConvention.StdCall)> _
    Public Shared Function EndDocPrinter(ByVal hPrinter As IntPtr) As Boolean
    End Function
    <DllImport("winspool.Drv", EntryPoint:="StartPagePrinter", SetLastError:=True, ExactSpelling:=True, CallingConvention:=CallingConvention.StdCall)> _
    Public Shared Function StartPagePrinter(ByVal hPrinter As IntPtr) As Boolean
    End Function
    <DllImport("winspool.Drv", EntryPoint:="EndPagePrinter", SetLastError:=True, ExactSpelling:=True, CallingConvention:=CallingConvention.StdCall)> _
    Public Shared Function EndPagePrinter(ByVal hPrinter As IntPtr) As Boolean
    End Function
    ''' <summary>
    ''' Writes dwCount bytes from pBytes; dwWritten receives the number actually written, which no
    ''' caller here reads.
    ''' </summary>
    <DllImport("winspool.Drv", EntryPoint:="WritePrinter", SetLastError:=True, ExactSpelling:=True, CallingConvention:=CallingConvention.StdCall)> _
    Public Shared Function WritePrinter(ByVal hPrinter As IntPtr, ByVal pBytes As IntPtr, ByVal dwCount As Int32, ByRef dwWritten As Int32) As Boolean
    End Function
#Region "Fields"

    ' The printer handle.
    Dim hPrinter As IntPtr = New System.IntPtr(0)
    ' Describes your document (name, port, data type).
    Private di As New RawPrinterHelper.DOCINFOA()

    ''' <summary>
    ''' True only between a fully successful OpenPrint and ClosePrint; it guards every send and
    ''' ClosePrint.
    ''' </summary>
    Dim PrinterOpen As Boolean = False
#End Region

    'Funçao para testar se impressora locail esta aberta
    Public ReadOnly Property PrinterIsOpen As Boolean
        Get
            Return PrinterOpen
        End Get
    End Property

    Public Function OpenPrint(ByVal szPrinterName As String) As Boolean
        Try

            ' A repeat call while already open skips this block and returns True, reusing the
            ' existing handle, document and page.
            If Not PrinterOpen Then


                ' Fill in the structure with info about this specific sample.
                di.pDocName = ".NET RAW Document"
                ' The RAW data type asks the spooler to pass the bytes through unprocessed, so
                ' printer command sequences reach the device unchanged.
                di.pDataType = "RAW"

                ' Open the printer.
                Try
                    ' Normalize applies Unicode form C to the name before it is marshalled as
                    ' ANSI.
                    If OpenPrinter(szPrinterName.Normalize(), hPrinter, IntPtr.Zero) Then
                        ' Start a document.
                        If StartDocPrinter(hPrinter, 1, di) Then
                            ' Start a page.
                            If StartPagePrinter(hPrinter) Then
                                PrinterOpen = True
                            Else
                                ' The page failed to start, so the document begun just above is
                                ' ended before the handle is closed below.
                                EndDocPrinter(hPrinter)
                            End If
                        End If
                        ' A document or page that did not start leaves nothing open.
                        If Not PrinterOpen Then ClosePrinter(hPrinter)
                    End If
                Catch ex As Exception

                End Try


            End If
            ' This is False when any step failed, and PrinterOpen stays False, so later sends
            ' return False without writing.
            Return PrinterOpen
        Catch ex As Exception

        End Try
        Return True


    End Function
    Public Sub ClosePrint()

        ' This undoes OpenPrint in reverse order: page, then document, then handle. Clearing the
        ' flag lets OpenPrint open the printer again.
        If PrinterOpen = True Then
            EndPagePrinter(hPrinter)
            EndDocPrinter(hPrinter)
            ClosePrinter(hPrinter)
            PrinterOpen = False
        End If

    End Sub
    ''' <summary>
    ''' The printer name argument is not read; the write goes to the handle opened by OpenPrint.
    ''' </summary>
    Public Function SendStringToPrinterGrupo(ByVal szPrinterNameGrupo As String, ByVal szString As String) As Boolean
        If PrinterOpen Then

            Dim pBytesDados As IntPtr
            Dim dwWritten As Integer = 0
            Dim lLongDados As Integer

            ' Length counts characters, so the byte count matches the ANSI buffer only when each
            ' character converts to one byte, for example "ABC" gives 3 characters and 3 bytes.
            lLongDados = szString.Length()
            ' Copies the string into unmanaged memory as system-code-page bytes; the buffer is
            ' freed right after the write, whatever WritePrinter returned.
            pBytesDados = Marshal.StringToCoTaskMemAnsi(szString)
            SendStringToPrinterGrupo = WritePrinter(hPrinter, pBytesDados, lLongDados, dwWritten)
            Marshal.FreeCoTaskMem(pBytesDados)

        Else

            SendStringToPrinterGrupo = False
        End If

        Exit Function

    End Function
    ''' <summary>
    ''' Same steps as SendStringToPrinterGrupo, with the same character-count length; szPrinterName
    ''' is not read.
    ''' </summary>
    Public Function SendStringToPrinter(ByVal szPrinterName As String, ByVal szString As String) As Boolean
        If PrinterOpen Then

            Dim pBytesDados As IntPtr
            Dim dwWritten As Integer = 0
            Dim lLongDados As Integer

            lLongDados = szString.Length()
            pBytesDados = Marshal.StringToCoTaskMemAnsi(szString)
            SendStringToPrinter = WritePrinter(hPrinter, pBytesDados, lLongDados, dwWritten)
            Marshal.FreeCoTaskMem(pBytesDados)

        Else

            SendStringToPrinter = False
        End If

        Exit Function
    End Function
    ''' <summary>
    ''' Sends the bytes with no character conversion, so the caller chooses the encoding and any
    ''' control sequences. Like SendStringToPrinter, it returns False when OpenPrint has not succeeded.
    ''' </summary>
    Public Function SendStringToPrinter2(ByVal szPrinterName As String, ByVal szString As Byte()) As Boolean
        If PrinterOpen Then
            Dim dwWritten As Integer = 0
            Dim lBytesDados As Integer
            Dim EnderecoDados As IntPtr

            ' Copia os bytes do vetor para um bloco de memória não gerenciada
            EnderecoDados = Marshal.AllocCoTaskMem(szString.Length())
            ' The bytes are copied unchanged into a block of exactly the array's length, and that
            ' same length is passed to WritePrinter.
            Marshal.Copy(szString, 0, EnderecoDados, szString.Length())
            lBytesDados = szString.Length()

            ' Envia o bloco de memória para a impressora
            SendStringToPrinter2 = WritePrinter(hPrinter, EnderecoDados, szString.Length(), dwWritten)
            ' Freed whether or not the write succeeded.
            Marshal.FreeCoTaskMem(EnderecoDados)

        Else

            SendStringToPrinter2 = False
        End If
        Exit Function

    End Function

    Private Sub RawPrinterHelper_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
