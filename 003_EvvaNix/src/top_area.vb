Public Class top_area

    Public BarraSuperior As EvteTro.BarraSuperior
    Private Volumen_Grasa As Decimal = 0

    Public Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Establecemos el path de búsqueda del fichero de datos.
        Dim pathDatos As String = "DATOS.mdb"
        Idiomas1.CaminoDialogo = pathDatos

        ' Creamos una barra superior que se adaptará a la Base de Datos actual.
        BarraSuperior = New EvteTro.BarraSuperior(Me, pathDatos, Nothing, Nothing, True, True, Nothing)

        ' Mi código se inserta a partir de este punto.
    End Sub

    ' Se determina que Volumen de grasa OXI de los
    ' Contenidos en la Base de Datos.
    Private Sub VolumenGrasa()
        ' Tomamos el Volumen guardado en la Base de Datos
        If Convert.ToDouble(Volumen_Grasa) = 0 Then
            ' Loaded only while the cached value is zero, so a stored zero is fetched again on
            ' every call.
            Volumen_Grasa = BarraSuperior.GetParametro("VolumenGrasa")
        End If

        ' Calculamos el Volumen en la unidades que haya 
        ' seleccionado el usuario.
        Dim Volumen As Decimal
        ' An unmatched unit leaves Volumen at 0, so the box shows 0.
        Select Case Unidades._ARK_Valor
            Case "m3"
                ' The stored value is taken as litres: 2500 gives 2.5 m3.
                Volumen = Volumen_Grasa / 1000.0
            Case "Litros"
                Volumen = Volumen_Grasa / 1.0
            Case "Botellas"
                ' Example: 1257.72 litres gives 2 bottles.
                Volumen = Volumen_Grasa / 628.86
        End Select

        ' Mostramos el Volumen en la caja de texto para el usuario
        Me.Area.Text = Volumen

        ' Mi código termina en el punto anterior.
    End Sub

    'Mètodo que contesta al click de cerrar la ventana.
    Private Sub Cerrar(ByVal e As EvteTro.BarraSuperior.BotonMarcado) Handles BarraEstado1.BotonPinchado
        BarraSuperior.CerrarVentana(e, False, "")
    End Sub

    Private Sub Pulso_Neumatico_cboPanelOpciones_OpcionMarcada(ByVal Valor As String) Handles Unidades.OpcionMarcada
        VolumenGrasa()
    End Sub

    Private Sub principal_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        VolumenGrasa()
    End Sub

End Class
