''' <summary>
''' Form whose two option controls each call refrescar when an option is checked, so the directory
''' and representation panels are enabled or disabled from the current selections.
''' </summary>
Public Class Acc_ModificarPuntos

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me.Idiomas1.CaminoDialogo = "Acceso_Directo/Acc_ModificarPuntos.xml"
    End Sub

    Public Sub refrescar()
        ' Matching is by substring, so any value containing this text enables the panel.
        PanelDirectorio.Enabled = Destino._ARK_Valor.Contains("Cambiar de Representacion")
        PanelRepresenta.Enabled = Not Modificacion._ARK_Valor.Contains("Dibujar Bloque")
        Me.Text = "Modificar Punto"
    End Sub

    Private Sub Modificacion_OpcionMarcada(ByVal Opcion As String) Handles Modificacion.OpcionMarcada
        refrescar()
    End Sub

    Private Sub Destino_OpcionMarcada(ByVal Opcion As String) Handles Destino.OpcionMarcada
        refrescar()
    End Sub
End Class
