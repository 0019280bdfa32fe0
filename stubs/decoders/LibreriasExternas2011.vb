' Stand-in for StringTable.Traducir, the hidden-string decoder of 009 LibreriasExternas_2011 (MyHardlock).
' The obfuscator's string table is not in the sources, so nothing is decoded here: each call returns an
' opaque token made from its argument ("#" & id), distinct per id, never a text in place of the hidden one.
' Linked into 009_LibreriasExternas2011/src/LibreriasExternas2011.vbproj (namespace LibreriasExternas_2011).

Friend NotInheritable Class StringTable
    Private Sub New()
    End Sub

    Public Shared Function Traducir(ByVal id As Integer) As String
        Return "#" & id
    End Function
End Class
