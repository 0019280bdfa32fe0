' Stand-in for the COM server WScript.Shell (see below).
Imports System.Runtime.InteropServices

''' <summary>
''' Stand-in for the COM server "WScript.Shell" (Windows Script Host), which CreateObject("WScript.Shell")
''' finds by its ProgId. The 001 start only presses Num Lock twice through SendKeys to leave it as it was;
''' there is no keyboard here, so SendKeys does nothing.
''' </summary>
<ProgId("WScript.Shell"), ComVisible(True)>
Public Class Shell

    Public Sub SendKeys(ByVal Keys As String, Optional ByVal Wait As Object = Nothing)
    End Sub

End Class
