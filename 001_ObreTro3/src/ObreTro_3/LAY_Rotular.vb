Imports EvteTro

Namespace ObreTro_3
Public Class LAY_Rotular
    Private MivarBarra As BarraSuperior

    Public Sub New()
        InitializeComponent()
        ' The same dialog path goes to the bar and the language selector; change both together.
        Dim ElCaminoDialogo As String = "LAY_ROTULAR"
        MivarBarra = New BarraSuperior(Me, ElCaminoDialogo, BarraSuperior.tipoForm.Normal, Nothing, True, True, Nothing)
        Me.LanguageSelector.CaminoDialogo = ElCaminoDialogo
    End Sub

    Private Sub StatusBar_BotonPinchado(ByVal e As BarraSuperior.BotonMarcado) Handles StatusBar.BotonPinchado
        MivarBarra.CerrarVentana(e, False, "")
    End Sub
End Class
End Namespace
