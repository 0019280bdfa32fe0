' Declares the user32 GetCursorPos function and the POINTAPI structure it fills with the cursor's
' screen coordinates.
Imports EvteTro
Namespace Global.Nativos
Module Win32Api

    ''' <summary>
    ''' ByRef lets the native call write X and Y straight into the caller's POINTAPI.
    ''' </summary>
    Declare Function GetCursorPos Lib "user32.dll" Alias "GetCursorPos" (ByRef p0 As POINTAPI) As Boolean

    Public Structure POINTAPI
        Public X As Int32
        Public Y As Int32
    End Structure

End Module
End Namespace
