''' <summary>
''' Holds the Declare of the Daruma framework DLL used to print on the Daruma DR700.
''' </summary>
Public Class FormDarumaDR700
    Public Declare Function iImprimirTexto_DUAL_DarumaFramework Lib "DarumaFrameWork.dll" (<MarshalAs(UnmanagedType.LPStr)> ByVal stTexto As String, ByVal iTam As Integer) As Integer
End Class
