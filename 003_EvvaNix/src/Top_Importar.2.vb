' Builds the import form: after the designer creates the controls, it points LanguageSelector at
' this dialog's path and attaches a top bar built from that same path. It then lays out two
' property grids. The first lets the user create and delete rows and gets seven columns. The
' second blocks both and gets four.
Partial Public Class Top_Importar
    Inherits System.Windows.Forms.Form

    Public Sub New()


        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

        Dim TituloForm As String = "\Aplicacion\Framework\Tablas\Obretro\Tablas\Obretro\Importacion"

        ' TituloForm is passed again to the top bar below, so both use the same dialog path.
        LanguageSelector.CaminoDialogo = TituloForm

        '______________________________________________________
        'Creamos la linea de comando contextual par a cada ventana
        '______________________________________________________
        BarraSuperior = New EvteTro.BarraSuperior(Me, TituloForm)
        StoreControl.BarraSuperior = BarraSuperior

        Dim objpropiedades As EvteTro.Propiedades

        Dim elementospropiedades As Integer

        objpropiedades = GetPropertiesStore
        objpropiedades.CrearRegistro = True
        objpropiedades.EliminarRegistro = True
        ' Width / 100 is rounded to an Integer to give one percent of the grid. The seven
        ' multipliers add up to 100. For example, a width of 640 gives 6, so the columns are 30,
        ' 90, 90, 120, 90, 90 and 90, a total of 600.
        elementospropiedades = objpropiedades.Width / 100
        ' This is the only header here that is not looked up through LanguageSelector.msg.
        objpropiedades.Columns.Add("Codigo", elementospropiedades * 5)
        objpropiedades.Columns.Add(LanguageSelector.msg(18, "Descripcion"), elementospropiedades * 15)
        objpropiedades.Columns.Add(LanguageSelector.msg(19, "Campo TXT"), elementospropiedades * 15)
        objpropiedades.Columns.Add(LanguageSelector.msg(20, "Clase Origen"), elementospropiedades * 20)
        objpropiedades.Columns.Add(LanguageSelector.msg(21, "Capa Destino"), elementospropiedades * 15)
        objpropiedades.Columns.Add(LanguageSelector.msg(22, "Campo Capa"), elementospropiedades * 15)
        objpropiedades.Columns.Add(LanguageSelector.msg(23, "Validacion"), elementospropiedades * 15)
        objpropiedades = Nothing

        Dim objpropiedades1 As EvteTro.Propiedades
        Dim elementospropiedades1 As Integer
        objpropiedades1 = GetSecondaryProperties
        ' This grid does not allow creating or deleting records.
        objpropiedades1.CrearRegistro = False
        objpropiedades1.EliminarRegistro = False
        elementospropiedades1 = objpropiedades1.Width / 100
        ' Four columns of 25 units each fill the width. Only the name column is left-aligned; the
        ' others are centered.
        objpropiedades1.Columns.Add(LanguageSelector.msg(24, "Nombre"), elementospropiedades1 * 25, HorizontalAlignment.Left)
        objpropiedades1.Columns.Add(LanguageSelector.msg(25, "Unidades"), elementospropiedades1 * 25, HorizontalAlignment.Center)
        objpropiedades1.Columns.Add(LanguageSelector.msg(26, "Tipo"), elementospropiedades1 * 25, HorizontalAlignment.Center)
        objpropiedades1.Columns.Add(LanguageSelector.msg(27, "Longitud"), elementospropiedades1 * 25, HorizontalAlignment.Center)
        objpropiedades1 = Nothing
    End Sub

End Class
