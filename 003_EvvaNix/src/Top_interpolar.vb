' Builds the form's top bar from a fixed path string, shares that bar with the storage panel,
' closes the window when the status bar reports a button click, and shows the slider's value in a
' text box.
Option Explicit On
Public Class Top_interpolar

    Public BarraSuperior As EvteTro.BarraSuperior

    Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        Dim Path As String = "Ninguno"
        ' The same path string goes to both the language selector and the bar constructor.
        LanguageSelector.CaminoDialogo = Path
        BarraSuperior = New EvteTro.BarraSuperior(Me, Path, EvteTro.BarraSuperior.tipoForm.Normal, Nothing, True, True, Nothing)
        ' This must follow the constructor call, or the panel would receive Nothing.
        StoragePanel.BarraSuperior = BarraSuperior

    End Sub

    Private Sub BarraSuperior1_BotonPinchado(ByVal e As EvteTro.BarraSuperior.BotonMarcado) Handles StatusBar.BotonPinchado
        BarraSuperior.CerrarVentana(e, False, "")
    End Sub

    Private Sub Top_interpolar_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

    End Sub

    Private Sub PrecisionSlider_ValueChanged(ByVal e As System.Object, ByVal o As System.EventArgs) Handles PrecisionSlider.ValueChanged
        ' A slider value of 5 shows as "5".
        PrecisionBox.Text = CStr(PrecisionSlider.Value)
    End Sub

End Class
