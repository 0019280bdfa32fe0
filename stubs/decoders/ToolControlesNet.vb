' Stand-in for TextosCifrados.Tabla, the hidden-string decoder of 002 ToolControlesNet (Form_CAD_Backup's designer).
' The obfuscator's string table is not in the sources, so nothing is decoded here: each call returns an
' opaque token made from its argument ("#" & id), distinct per id, never a text in place of the hidden one.
Namespace TextosCifrados
    ''' <summary>
    ''' Stand-in for the table of the form's hidden strings, whose data is not in the sources: it decodes nothing
    ''' and gives an opaque token made from the id ("#" and the id), distinct per id.
    ''' </summary>
    Public NotInheritable Class Tabla
        Public Shared Function Leer(id As Integer) As String
            Return "#" & id
        End Function
    End Class
End Namespace
