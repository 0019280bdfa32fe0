Namespace ObreTro_3


''' <summary>
''' Has no members; Paletas reads the registry through EvteTro.RegWin directly.
''' </summary>
Public Class RegWinVirtual

End Class
End Namespace
