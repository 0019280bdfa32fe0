' Modal form that creates its top bar in the constructor and hands BarraEstado1 button clicks to
' it.
Imports EvteTro
Public Class Top_Distancia
    Public BarraSuperior As EvteTro.BarraSuperior

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Idiomas1.CaminoDialogo = "SOLSAFEN/Forms/Forms/ObreTro001/Distancia/Top_Distancia.vb"
        ' Uses the same path as Idiomas1.CaminoDialogo, and must exist before any click, since the
        ' handler below calls it.
        BarraSuperior = New EvteTro.BarraSuperior(Me, _
                                    "SOLSAFEN/Forms/Forms/ObreTro001/Distancia/Top_Distancia.vb", _
                                     EvteTro.BarraSuperior.tipoForm.MODAL, Nothing, True, True, Nothing)
    End Sub

    Private Sub BarraEstado1_BotonPinchado(ByVal e As EvteTro.BarraSuperior.BotonMarcado) Handles BarraEstado1.BotonPinchado
        ' Passes the pressed button on unchanged, with False and an empty string.
        BarraSuperior.CerrarVentana(e, False, "")
    End Sub
End Class
