Imports EvteTro

Public Class Acc_CambiarVista

    Sub New()
        'Esta llamada es exigida por el diseñador.
        InitializeComponent()
        'Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me.Idiomas1.CaminoDialogo = "\Forms\Graphics\ControlVistas\Acc_CambiarVista"

    End Sub

    Public Sub refrescar()

        Me.Text = Me.TipoZoom._ARK_Valor & " - vistas"

    End Sub

    ''' <summary>
    ''' Runs on Shown despite its name, so the title reflects the zoom chosen before display.
    ''' </summary>
    Private Sub refrescar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Shown
        refrescar()
    End Sub

End Class
