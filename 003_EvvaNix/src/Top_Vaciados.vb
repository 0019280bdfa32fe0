''' <summary>
''' Windows form whose constructor runs InitializeComponent and then gives one dialog path string to
''' both Idiomas1 and a new EvteTro.BarraSuperior; each BotonPinchado event from BarraEstado1 is
''' passed to that BarraSuperior's CerrarVentana.
''' </summary>
Public Class Top_Vaciados
    Inherits System.Windows.Forms.Form
    Public BarraSuperior As EvteTro.BarraSuperior

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Dim CamiDialogo As String = "EvvaNix.Top_Vaciados"

        Idiomas1.CaminoDialogo = CamiDialogo
        BarraSuperior = New EvteTro.BarraSuperior(Me, CamiDialogo, EvteTro.BarraSuperior.tipoForm.Normal, Nothing, True, True, Nothing)
    End Sub

    Private Sub BarraEstado1_BotonPinchado(ByVal e As EvteTro.BarraSuperior.BotonMarcado) Handles BarraEstado1.BotonPinchado
        BarraSuperior.CerrarVentana(e, False, "")
    End Sub
End Class
