''' <summary>
''' After designer initialization, the constructor passes one resource dialog path to both Idiomas1
''' and a new EvteTro.BarraSuperior, which Almacen1 then shares. When BarraEstado1 raises
''' BotonPinchado, the window is closed through that same bar.
''' </summary>
Public Class Top_Alisar


    Public BarraSuperior As EvteTro.BarraSuperior


    Public Sub New()
        ' Esta llamada es exigida por el diseñador.
        InitializeComponent()
        Dim Direccion_Dialogos As String = My.Resources.Dir_DialogoXML_Alisar
        Idiomas1.CaminoDialogo = Direccion_Dialogos
        BarraSuperior = New EvteTro.BarraSuperior(Me, Direccion_Dialogos, EvteTro.BarraSuperior.tipoForm.Fijo, Nothing, True, True, Nothing)
        Almacen1.BarraSuperior = BarraSuperior

    End Sub

    Private Sub BarraSuperior1_BotonPinchado(ByVal e As EvteTro.BarraSuperior.BotonMarcado) Handles BarraEstado1.BotonPinchado
        BarraSuperior.CerrarVentana(e, False, "")
    End Sub


End Class
