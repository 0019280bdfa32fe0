' Options dialog that builds its top bar in the constructor and re-evaluates which controls are
' enabled when it is shown, when the all-types box changes or when an action is picked; pressing
' the right button returns OK.
Imports EvteTro
Imports ARK_Tools
Imports ARK_Tools.Const
Imports ARK_Tools.Functions
Imports ARK_Tools.Varios


Public Class Lim_Duplicados
    Public BarraSuperior As EvteTro.BarraSuperior
    Dim ltCapas As List(Of String) = Nothing


    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Dim Nombre As String
        Nombre = recursoCad_LimpiezaDatos_054
        ' The same resource string serves as the dialog path for the language component and as the
        ' title passed to the top bar.
        Idiomas1.CaminoDialogo = Nombre

        BarraSuperior = New EvteTro.BarraSuperior(Me, Nombre, BarraSuperior.tipoForm.SinClaves, Nothing, True, True, Nothing)
        Almacen1.BarraSuperior = BarraSuperior

    End Sub
    Private Sub HabilitarControles()

        ' Entity types can be chosen only while the all option is cleared.
        TipoEntidades.Enabled = Not Todas.Checked

        ' The layer panel is enabled only when the selected action equals resource 053.
        PanelCapa.Enabled = IIf(Accion._ARK_Valor = recursoCad_LimpiezaDatos_053, True, False)

    End Sub
    Private Sub Lim_Duplicados_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        HabilitarControles()
    End Sub

    Private Sub Todas_CheckedChanged(sender As Object, e As System.EventArgs) Handles Todas.CheckedChanged
        HabilitarControles()
    End Sub

    Private Sub Accion_OpcionMarcada(linea As String) Handles Accion.OpcionMarcada
        HabilitarControles()
    End Sub

    Private Sub BarraEstado1_BotonPinchado(ByVal Marcado As EvteTro.BarraSuperior.BotonMarcado) Handles BarraEstado1.BotonPinchado
        BarraSuperior.CerrarVentana(Marcado, False, "")
        ' Only the right button sets OK; other buttons leave DialogResult unchanged after
        ' CerrarVentana runs.
        If Marcado = BarraSuperior.BotonMarcado.BotonDerecho Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub


End Class
