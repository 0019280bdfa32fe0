Imports System.Data.OleDb
Namespace Utilidades
Public Class Hardlock

    ''' <summary>
    ''' Ignores clase and always returns the string form of True.
    ''' </summary>
    Public Function CheckFromRegisto(ByVal clase As String) As String
        Return CStr(True)
    End Function

End Class
End Namespace
