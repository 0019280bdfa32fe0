''' <summary>
''' Textos de las órdenes de precisión (CRel).
''' </summary>
Friend NotInheritable Class ResourceCALDATO
    Private Sub New()
    End Sub

    Friend Shared ReadOnly Property MsgEntrePtoInicioRelativo As String
        Get
            Return "Punto de inicio relativo <último punto>: "
        End Get
    End Property
End Class
