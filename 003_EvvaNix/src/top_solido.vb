Option Strict On
Option Explicit On 

Imports EvteTro

Public Class top_solido
    Public BarraSuperior As EvteTro.BarraSuperior

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()


        ' The same program name feeds both the language selector and the top bar, so keep them in
        ' step.
        Dim ProgramName As String = "ChapaPerforada"

        ' Idiomas1 exists only after InitializeComponent has run.
        Idiomas1.CaminoDialogo = ProgramName

        BarraSuperior = New EvteTro.BarraSuperior(Me, ProgramName, CType(0, EvteTro.BarraSuperior.tipoForm), Nothing, True, True, Nothing)

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub BarraEstado1_BotonPinchado(ByVal e As EvteTro.BarraSuperior.BotonMarcado) Handles BarraEstado1.BotonPinchado
        BarraSuperior.CerrarVentana(e, False, "")
    End Sub
End Class
