' Stand-in for the hidden-string decoders of 003 EvvaNix (StringLookup.StringDecoder and Txt_Almacen's f).
' The obfuscator's string table is not in the sources, so nothing is decoded here: each call returns an
' opaque token made from its argument ("#" & id), distinct per id, never a text in place of the hidden one.
' Linked into 003_EvvaNix/src/EvvaNix.vbproj; the program's own files call it unchanged.

Namespace Global.StringLookup
    Public NotInheritable Class StringDecoder
        Private Sub New()
        End Sub

        ' StartupApplication: the COM class, its method names and the switches.
        Public Shared Function Decode(ByVal id As Integer) As String
            Return "#" & id
        End Function

        ' Lay_Ordenar: dialog path, resource keys, control names and texts.
        Public Shared Function GetString(ByVal id As Integer) As String
            Return "#" & id
        End Function

        ' Txt_Almacen.Designer.
        Public Shared Function A3Dy8sYmvU(ByVal id As Integer) As String
            Return "#" & id
        End Function
    End Class
End Namespace

' Txt_Almacen.Designer: f("<guid>").
Friend Module TextosOcultos
    Friend Function f(ByVal id As String) As String
        Return "#" & id
    End Function
End Module
