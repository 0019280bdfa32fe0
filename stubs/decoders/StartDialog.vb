' Stand-in for StartDialog.Resources.StringTable, the hidden-string decoder of 010 StartDialog (Tramas).
' The obfuscator's string table is not in the sources, so nothing is decoded here: each call returns an
' opaque token made from its argument ("#" & id), distinct per id, never a text in place of the hidden one.
' A resource key it gives (the Tramas designer's images) is a key of Tramas.resx like any other.
' Linked into 010_StartDialog/src/StartDialog.vbproj (root namespace StartDialog).

Namespace Resources
    Friend NotInheritable Class StringTable
        Private Sub New()
        End Sub

        ' Tramas.designer: fonts, control names, texts, paths and resource keys.
        Public Shared Function GetString(ByVal id As Integer) As String
            Return "#" & id
        End Function

        ' Tramas.3: the property read from registry items, the separator, the reset value, a prompt.
        Public Shared Function Bat1YSm2Vj(ByVal id As Integer) As String
            Return "#" & id
        End Function
    End Class
End Namespace
