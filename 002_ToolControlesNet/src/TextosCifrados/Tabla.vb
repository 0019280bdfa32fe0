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
