''' <summary>
''' Form that, once InitializeComponent has run, gives Idiomas1 its dialog path, refits the Listado
''' columns through EvteTro dialog utilities after each resize ends, and closes whenever
''' BarraEstado1 reports a clicked button.
''' </summary>
Public Class Form_CAD_Tiempos_2
    Public Sub New()
        InitializeComponent()

        Dim Camino As String
        Camino = "Tool_ControlesNet.Form_CAD_Tiempos_2.vb"

        Me.Idiomas1.CaminoDialogo = Camino
    End Sub
    Private Sub Form_CAD_Tiempos_2_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        Dim x As New EvteTro.Utilidades.Dialogos
        x.ResizeColumnas(Me.Listado, Nothing)
    End Sub

    Private Sub BarraSuperior_BotonPinchado(ByVal Boton As EvteTro.BarraSuperior.BotonMarcado) Handles BarraEstado1.BotonPinchado
        Me.Close()
    End Sub
End Class
