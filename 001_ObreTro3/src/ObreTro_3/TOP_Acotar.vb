' A form whose panels are switched on or off by the choices in three option groups and a checkbox.
' Every choice change, and the form's first showing, calls ActualizarEstado to recompute all four
' enabled states together. The status bar's button press is handed to the BarraSuperior helper to
' close the window.
Imports EvteTro

Namespace ObreTro_3
Public Class TOP_Acotar
    Private MivarBarra As BarraSuperior

    Public Sub New()
        InitializeComponent()
        Dim ElCaminoDialogo As String = "MEC_ARQ_B1_DISTANCIAS"
        ' The same dialog path goes to both the bar and the language selector, so they share one
        ' dialog key.
        MivarBarra = New BarraSuperior(Me, ElCaminoDialogo, BarraSuperior.tipoForm.NombreEntrada, Nothing, True, True, Nothing)
        Me.LanguageSelector.CaminoDialogo = ElCaminoDialogo
    End Sub

    Private Sub ActualizarEstado()
        ' Crop is the one inverted rule: disabled only for that exact value. The next two enable
        ' only on an exact match.
        CropPanel.Enabled = IIf(CropOptions._ARK_Valor = "Rotura_Muro_ejecutado", False, True)
        ShapeMessage.Enabled = IIf(ShapeOptions._ARK_Valor = "Si", True, False)
        CurvesPanel.Enabled = IIf(CurvesOptions._ARK_Valor = "Puntos_con_diferencia", True, False)
        ColorPicker.Enabled = ChangeColorCheckBox.Checked
    End Sub
    Private Sub StatusBar_BotonPinchado(ByVal e As BarraSuperior.BotonMarcado) Handles StatusBar.BotonPinchado
        MivarBarra.CerrarVentana(e, False, "")
    End Sub
    ''' <summary>
    ''' Applies the initial state once the controls hold their starting values.
    ''' </summary>
    Private Sub TOP_Acotar_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ActualizarEstado()
    End Sub

    Private Sub PaintPanel_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PaintPanel.Paint

    End Sub

    Private Sub ChangeColorCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeColorCheckBox.CheckedChanged
        ActualizarEstado()
    End Sub

    ''' <summary>
    ''' The passed option is not used; the state is reread from each control.
    ''' </summary>
    Private Sub CropOptions_OpcionMarcada(ByVal opcion As String) Handles CropOptions.OpcionMarcada
        ActualizarEstado()
    End Sub
    Private Sub CurvesOptions_OpcionMarcada(ByVal opcion As String) Handles CurvesOptions.OpcionMarcada
        ActualizarEstado()
    End Sub
    Private Sub ShapeOptions_OpcionMarcada(ByVal opcion As String) Handles ShapeOptions.OpcionMarcada
        ActualizarEstado()
    End Sub
End Class
End Namespace
