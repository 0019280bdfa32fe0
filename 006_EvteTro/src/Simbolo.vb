Option Explicit On

''' <summary>
''' One symbol of a PagSimbolos catalogue: its page (RaizArbol), its key in the page (Arbol) and the
''' text shown (nombre).
''' </summary>
Public Class Simbolo
    Public nombre As String
    Public RaizArbol As String
    Public Arbol As String

    Public Sub New(ByVal nombre As String)
        Me.nombre = nombre
    End Sub
End Class
