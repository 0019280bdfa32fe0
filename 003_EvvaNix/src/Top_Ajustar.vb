''' <summary>
''' Keeps PanelRadio and PanelCapa enabled only while Remarcar is checked, resyncing on check
''' changes, on first show and when Almacen1 reports a selected item. The constructor builds one
''' BarraSuperior on the "Capas" path, shares it with Almacen1, and the BarraEstado1 button closes
''' through it.
''' </summary>
Public Class Top_Ajustar
    Public BarraSuperior As EvteTro.BarraSuperior
#Region "VARIABELES"
    Private contador As Decimal = 0
#End Region
    Public Sub New()
#Region " some code "
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
#End Region
        'variables iniciales
        Dim Ruta As String = "Capas"
        Idiomas1.CaminoDialogo = Ruta
        ' Created after InitializeComponent, so Idiomas1 and Almacen1 already exist when given the
        ' path and bar.
        BarraSuperior = New EvteTro.BarraSuperior(Me, Ruta, 0, Nothing, True, True, Nothing)
        Almacen1.BarraSuperior = BarraSuperior
    End Sub

    Private Sub CambiarEstadoCajas()
        PanelRadio.Enabled = Remarcar.Checked
        PanelCapa.Enabled = Remarcar.Checked
    End Sub
    Private Sub CerrarVentana(ByVal e As EvteTro.BarraSuperior.BotonMarcado) Handles BarraEstado1.BotonPinchado
        BarraSuperior.CerrarVentana(e, False, "")
    End Sub
    Private Sub remarcar_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Remarcar.CheckedChanged
        CambiarEstadoCajas()
    End Sub
    ''' <summary>
    ''' Without this, panels keep their designer state until Remarcar first changes.
    ''' </summary>
    Private Sub Top_Ajustar_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        CambiarEstadoCajas()
    End Sub

    ''' <summary>
    ''' The selected position is ignored; only the panels are resynced.
    ''' </summary>
    Private Sub Almacen1_ItemSeleccionado(ByVal New_PosicionNumerica As String) Handles Almacen1.ItemSeleccionado
        CambiarEstadoCajas()
    End Sub

End Class
