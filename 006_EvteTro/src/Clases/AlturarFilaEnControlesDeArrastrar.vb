' Keeps a shared Boolean flag, filaAlturada, while Inicializar has an empty body and changes
' nothing.
Imports EvteTro
Namespace Global.Clases
    Class AlturarFilaEnControlesDeArrastrar

        Shared filaAlturada As Boolean

        Friend Shared Sub Inicializar()

        End Sub

    End Class
End Namespace
