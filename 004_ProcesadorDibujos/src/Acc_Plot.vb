' Enables or disables the print-settings panels according to the current option choices, and
' re-evaluates them each time an option is selected, the filter checkbox is toggled, or the window
' is shown.
Partial Public Class Acc_Plot
    Public Sub refrescar()
        ' These are substring checks: any selected value containing "BDWG" or "ARCHIVO" enables
        ' the matching panel.
        PanelEspacioPapel.Enabled = TipoEspacio._ARK_Valor.Contains("BDWG")
        PanelFiltros.Enabled = FiltroEspacios.Checked
        PanelDirectorio.Enabled = Destino._ARK_Valor.Contains("ARCHIVO")
        Me.Text = "Configuración de la impresión"


    End Sub
    Private Sub Preimpresion(ByVal e As String) Handles Destino.OpcionMarcada
        refrescar()
    End Sub
    Private Sub PreImpresionChecked(ByVal sender As Object, ByVal e As System.EventArgs) Handles FiltroEspacios.CheckedChanged
        refrescar()
    End Sub
    Private Sub configuracionPaper(ByVal e As String) Handles TipoEspacio.OpcionMarcada
        refrescar()
    End Sub
    Private Sub PreImpresionShown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        refrescar()
    End Sub

   
    Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Idiomas1 exists only after InitializeComponent, so this must follow it.
        Idiomas1.CaminoDialogo = "CAMPO_PLOT"

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

End Class
