' Splits a message at each backslash: the text before the first backslash is kept as it is, and
' every later part starts a new line with its first character dropped.
Option Strict Off
Option Explicit On
Namespace Utilidades
Public Class Textos
    Dim saltoLinea As Object = vbCrLf
    Function GestionoMensaje(ByVal mensaje As String) As String
        Dim texto As String = ""
        Dim i As Integer
        If mensaje.Contains("\") Then
            Dim words As Object
            words = mensaje.Split("\")
            For i = 0 To UBound(words)
                If (i = 0) Then
                    texto = words(i)
                Else
                    ' For example, "Uno\ Dos" becomes "Uno", a line break, then "Dos".
                    texto = texto & saltoLinea & words(i).substring(1)
                End If
            Next
        Else
            texto = mensaje
        End If
        Return texto
    End Function
End Class
End Namespace
