''' <summary>
''' Form whose PanelOrden is enabled only while TipoEspacio's value contains "ORDEN"; refrescar
''' re-evaluates this on each marked option and when the form is shown.
''' </summary>
Public Class Acc_RenumerarBloques
    Public Sub refrescar()
        ' ToUpper makes the match case-insensitive, so "orden" also enables the panel.
        Me.PanelOrden.Enabled = Me.TipoEspacio._ARK_Valor.ToUpper.Contains("ORDEN")
        Me.Text = "Renumerar Bloques"
    End Sub

    Private Sub F_LEYENDA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelMensaje3.Click

    End Sub

    Private Sub TipoEspacio_OpcionMarcada(ByVal objetoTexto As String) Handles TipoEspacio.OpcionMarcada
        refrescar()
    End Sub

    ''' <summary>
    ''' Despite its name, this handler runs on Me.Shown, so the panel state is set before any option
    ''' is marked.
    ''' </summary>
    Private Sub Etiqueta_Valores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        refrescar()
    End Sub

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me.Idiomas1.CaminoDialogo = "Renumerar_Bloques"
    End Sub

End Class
