' Stand-in for the obfuscator's string decoder of 006 EvteTro (k4YZTfdHaYFaukZ6Ib.Ph0HMQbvJGHAgPfXdv,
' called by CasillaTexto and CtlCheckBox). The obfuscator's string data is not in the sources, so nothing
' is decoded here: each call returns an opaque token made from its argument ("#" & id), distinct per id,
' never a text in place of the hidden one.
' Linked into 006_EvteTro/src/EvteTro.vbproj; the program's own files call it unchanged.

Namespace Global.k4YZTfdHaYFaukZ6Ib
    Friend NotInheritable Class Ph0HMQbvJGHAgPfXdv
        Private Sub New()
        End Sub

        Friend Shared Function BSaoLtU7UG(ByVal id As Integer) As String
            Return "#" & id
        End Function
    End Class
End Namespace
