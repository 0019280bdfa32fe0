Public Class Acc_RenombrarTablas
    Public Sub refrescar()

        ' Mensajes ARK-Tool

        ' Mensaje ARK-Tool
        Me.Text = "Renombrartablas_Elegir"

    End Sub

    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter

    End Sub

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Must follow InitializeComponent, which creates Idiomas1; setting CaminoDialogo before it
        ' would throw a NullReferenceException.
        Idiomas1.CaminoDialogo = "Dialogos\DialogosModales\ProcesadorDibujos\Acc_RenombrarTablas.xml"
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

End Class
