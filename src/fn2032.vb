''' <summary>
''' Declares of the Bematech printer driver MP2032.dll, one for each function the program calls.
''' Each returns 1 on success.
''' </summary>
Module fn2032
    ''' <summary>
    ''' A Declare with no CharSet is Ansi, and the MarshalAs(LPStr) on each String parameter makes
    ''' that explicit: the runtime turns the text into a null-terminated byte string in the system
    ''' ANSI code page, so characters missing from that page do not reach the DLL as written. The
    ''' DLL is loaded only on the first call, so a missing MP2032.dll shows up there as
    ''' DllNotFoundException, not at startup.
    ''' </summary>
    Public Declare Function IniciaPorta Lib "MP2032.dll" (<MarshalAs(UnmanagedType.LPStr)> ByVal Porta As String) As Integer
    Public Declare Function FechaPorta Lib "MP2032.dll" () As Integer
    Public Declare Function ConfiguraModeloImpressora Lib "MP2032.dll" (ByVal ModeloImpressora As Integer) As Integer
    ''' <summary>
    ''' Results come back as plain Integer values, and nothing here turns a result other than 1 into
    ''' an exception, so each caller must test the value itself.
    ''' </summary>
    Public Declare Function BematechTX Lib "MP2032.dll" (<MarshalAs(UnmanagedType.LPStr)> ByVal BufTrans As String) As Integer
    Public Declare Function FormataTX Lib "MP2032.dll" (<MarshalAs(UnmanagedType.LPStr)> ByVal BufTrans As String, ByVal TpoLtra As Integer, ByVal Italic As Integer, ByVal Sublin As Integer, ByVal expand As Integer, ByVal enfat As Integer) As Integer
    ''' <summary>
    ''' The byte count travels beside the string, so the caller says how many bytes to send: for
    ''' ChrW(27) &amp; "@" it passes 2. One character gives one byte only when the ANSI code page is
    ''' single-byte.
    ''' </summary>
    Public Declare Function ComandoTX Lib "MP2032.dll" (<MarshalAs(UnmanagedType.LPStr)> ByVal BufTrans As String, ByVal TamBufTrans As Integer) As Integer
    Public Declare Function AcionaGuilhotina Lib "MP2032.dll" (ByVal Modo As Integer) As Integer
    Public Declare Function ConfiguraCodigoBarras Lib "MP2032.dll" (ByVal Altura As Integer, ByVal Largura As Integer, ByVal PosicaoCaracteres As Integer, ByVal Fonte As Integer, ByVal Margem As Integer) As Integer
    Public Declare Function ImprimeCodigoBarrasCODABAR Lib "MP2032.dll" (<MarshalAs(UnmanagedType.LPStr)> ByVal Codigo As String) As Integer
    Public Declare Function ImprimeCodigoBarrasEAN13 Lib "MP2032.dll" (<MarshalAs(UnmanagedType.LPStr)> ByVal Codigo As String) As Integer
    Public Declare Function ImprimeCodigoBarrasMSI Lib "MP2032.dll" (<MarshalAs(UnmanagedType.LPStr)> ByVal Codigo As String) As Integer
    Public Declare Function ImprimeCodigoBarrasUPCE Lib "MP2032.dll" (<MarshalAs(UnmanagedType.LPStr)> ByVal Codigo As String) As Integer
    Public Declare Function ImprimeCodigoBarrasCODE128 Lib "MP2032.dll" (<MarshalAs(UnmanagedType.LPStr)> ByVal Codigo As String) As Integer
    Public Declare Function ImprimeCodigoBarrasEAN8 Lib "MP2032.dll" (<MarshalAs(UnmanagedType.LPStr)> ByVal Codigo As String) As Integer
    ''' <summary>
    ''' PDF417 and QR code take their numeric settings before the data, and the other symbologies
    ''' take only the data, with ConfiguraCodigoBarras as a separate call. The integers pass through
    ''' unchanged, so their valid ranges are whatever the DLL accepts.
    ''' </summary>
    Public Declare Function ImprimeCodigoBarrasPDF417 Lib "MP2032.dll" (ByVal NivelCorrecaoErros As Integer, ByVal Altura As Integer, ByVal Largura As Integer, ByVal Colunas As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal Codigo As String) As Integer
    Public Declare Function ImprimeCodigoBarrasCODE39 Lib "MP2032.dll" (<MarshalAs(UnmanagedType.LPStr)> ByVal Codigo As String) As Integer
    Public Declare Function ImprimeCodigoBarrasISBN Lib "MP2032.dll" (<MarshalAs(UnmanagedType.LPStr)> ByVal Codigo As String) As Integer
    Public Declare Function ImprimeCodigoBarrasPLESSEY Lib "MP2032.dll" (<MarshalAs(UnmanagedType.LPStr)> ByVal Codigo As String) As Integer
    Public Declare Function ImprimeCodigoBarrasCODE93 Lib "MP2032.dll" (<MarshalAs(UnmanagedType.LPStr)> ByVal Codigo As String) As Integer
    Public Declare Function ImprimeCodigoBarrasITF Lib "MP2032.dll" (<MarshalAs(UnmanagedType.LPStr)> ByVal Codigo As String) As Integer
    Public Declare Function ImprimeCodigoBarrasUPCA Lib "MP2032.dll" (<MarshalAs(UnmanagedType.LPStr)> ByVal Codigo As String) As Integer
    Public Declare Function ImprimeCodigoQRCODE Lib "MP2032.dll" (ByVal Restauracao As Integer, ByVal Modulo As Integer, ByVal Tipo As Integer, ByVal Versao As Integer, ByVal Modo As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal Codigo As String) As Integer
    ''' <summary>
    ''' Nome is a file path sent to the DLL as ANSI text, so a path with characters outside the code
    ''' page may not be found.
    ''' </summary>
    Public Declare Function ImprimeBitmap Lib "MP2032.dll" (<MarshalAs(UnmanagedType.LPStr)> ByVal Nome As String, ByVal Modo As Integer) As Integer
    Public Declare Function ImprimeBmpEspecial Lib "MP2032.dll" (<MarshalAs(UnmanagedType.LPStr)> ByVal Nome As String, ByVal EscalaX As Integer, ByVal EscalaY As Integer, ByVal Angulo As Integer) As Integer
    Public Declare Function PrintFile Lib "MP2032.dll" (<MarshalAs(UnmanagedType.LPStr)> ByVal NomeArquivo As String) As Integer
End Module
