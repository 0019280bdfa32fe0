''' <summary>
''' Sets the form's caption from a localized message when the form is first shown and whenever
''' Destino raises OpcionMarcada; the constructor gives Idiomas1 the language resource path.
''' </summary>
Public Class Acc_PaqueteXREF

#Region "Funciones Publicas"

    ''' <summary>
    ''' Fetches the message anew on each call, so the caption takes whatever GetMensaje returns at
    ''' that moment.
    ''' </summary>
    Public Sub REfrescar()

        Me.Text = HerramientasCAD.RecursosIdiomas.GetMensaje(HerramientasCAD.Recursos.Win_Configurar_Dibujo_Catalogo)

    End Sub

#End Region

#Region "Manejadores"


    Private Sub form1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
      REfrescar()
    End Sub

    ''' <summary>
    ''' The option string is ignored; any marked option triggers a refresh.
    ''' </summary>
    Private Sub Opcion_Marcada(ByVal e As String) Handles Destino.OpcionMarcada

        REfrescar()

    End Sub

#End Region
    ''' <summary>
    ''' Idiomas1 is configured only after InitializeComponent has created it.
    ''' </summary>
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Idiomas1.CaminoDialogo=HerramientasCAD.RecursosIdiomas.Path
    End Sub

End Class
