Imports EvvaNix

''' <summary>
''' The rules the dialogs rest on, each through its form built as the start builds it (New) and
''' shown, with the registry keys the form reads and writes.
''' </summary>
<Collection("Registro")>
Public Class DialogosTests
    Implements IDisposable

    Private ReadOnly Archivo As String = IO.Path.GetTempFileName()
    Private ReadOnly Formularios As New List(Of Form)

    Private Function Abro(Of T As {Form, New})() As T
        Dim frm As New T()
        Formularios.Add(frm)
        Muestro(frm)
        Return frm
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each frm As Form In Formularios
            frm.Dispose()
        Next
        IO.File.Delete(Archivo)
        Borro("Variables", "COMPLEMENTOS", "Aplicacion", "bls-Localización parcelas", "LAY_O", "GENERAL_LAY_O", "#10770", "PLANTA_LAY_O", "Listado",
              "Informes", "listaDefiniciones", "Est_Contabilizar", "DATOS.mdb", "RESPALDO.DIRECTORIO.NUEVO", "Exportar", "Exportacion",
              "VECTORES_LONGITUDINALES")
    End Sub

    <Theory>
    <InlineData("x;y;z", True)>
    <InlineData("x;y", False)>
    Public Sub TopImportarDetectaElSeparadorYPideTresCampos(ByVal primera As String, ByVal cierra As Boolean)
        Escribo("Variables", "|", "|", ";", ";")
        IO.File.WriteAllLines(Archivo, {primera, "1;2;3"})
        Dim frm As New Top_Importar()
        Formularios.Add(frm)
        frm.InputBox.Text = Archivo
        Muestro(frm)
        Assert.Equal(";", frm.OptionsPanel._ARK_Valor)
        Assert.Equal({primera, "1;2;3"}, frm.ContentList.Items.Cast(Of String)().ToArray())
        Assert.Equal("2", frm.LineCountBox.Text)

        Dim avisos = Contesto(Sub() Pulso(frm, True))
        Assert.Equal(cierra, Not frm.Visible)
        Assert.Equal(If(cierra, New String() {}, {"Formato de datos"}), avisos.ToArray())
    End Sub

    <Fact>
    Public Sub TopImportarSinArchivoMuestraLaListaYPideLineas()
        Dim frm = Abro(Of Top_Importar)()
        Assert.True(frm.ContentList.Visible)
        frm.OptionsPanel._ARK_Valor = ";"
        Assert.Equal({"Formato de datos"}, Contesto(Sub() Pulso(frm, True)).ToArray())
        Assert.True(frm.Visible)
    End Sub

    <Fact>
    Public Sub TopImportarDetectaLaBarraPartida()
        Escribo("Variables", "¦", "¦")
        IO.File.WriteAllLines(Archivo, {"x¦y¦z"})
        Dim frm As New Top_Importar()
        Formularios.Add(frm)
        frm.InputBox.Text = Archivo
        Muestro(frm)
        Assert.Equal("\¦", frm.OptionsPanel._ARK_Valor)
        Assert.Empty(Contesto(Sub() Pulso(frm, True)))
        Assert.False(frm.Visible)
    End Sub

    <Fact>
    Public Sub TopLocParcelasGuardaLasParcelasDelArchivo()
        IO.File.WriteAllLines(Archivo, {"P-1", "P-2"})
        Dim frm = Abro(Of Top_LocParcelas)()
        frm.FilePathTextBox.Text = Archivo
        Assert.Equal({"P-1", "P-2"}, frm.ParcelsListBox.Items.Cast(Of String)().ToArray())
        frm.NameTextBox.Text = "P-3"
        frm.AddParcelButton.PerformClick()
        Pulso(frm, True)
        Assert.Equal({"P-1=P-1", "P-2=P-2", "P-3=P-3"}, Valores("bls-Localización parcelas").OrderBy(Function(v) v).ToArray())

        IO.File.Delete(Archivo)
        Dim otra = Abro(Of Top_LocParcelas)()
        Assert.Equal({"P-1", "P-2", "P-3"}, otra.ParcelsListBox.Items.Cast(Of String)().OrderBy(Function(v) v).ToArray())
    End Sub

    <Fact>
    Public Sub TopLocParcelasDejaLaListaVaciaConUnaRutaNoValida()
        Dim frm = Abro(Of Top_LocParcelas)()
        frm.ParcelsListBox.Items.Add("P-1")
        ' A blank is not a path (under Windows, a quote mark neither).
        frm.FilePathTextBox.Text = " "
        Espero()
        Assert.Empty(frm.ParcelsListBox.Items)
    End Sub

    <Fact>
    Public Sub LayOrdenarPoneDelanteLasCapasDeLaPlantillaYGuardaElOrden()
        Escribo("LAY_O", "MUROS", "CAPA,+7", "COTAS", "ANOTACION,3", "EJES", "CAPA,Z")
        Escribo("GENERAL_LAY_O", "1", "EJES", "2", "MUROS", "3", "COTAS", "4", "SIN_TIPO")
        Escribo("PLANTA_LAY_O", "1", "COTAS")
        Dim frm = Abro(Of Lay_Ordenar)()
        Dim filas = frm.ItemList.Items.Cast(Of ListViewItem)().OrderBy(Function(f) f.Name).ToArray()
        Assert.Equal({"COTAS|CAPA 0|ANOTACION", "EJES|CAPA 3|CAPA", "MUROS|CAPA 1|CAPA"},
                     filas.Select(Function(f) f.Name & "|" & f.ImageKey & "|" & CType(f, EvteTro.Propiedades.CadaItem).SubItems(0).Text).ToArray())
        Assert.Equal({Color.Gray, Color.Gray, frm.ItemList.ForeColor}, filas.Select(Function(f) f.ForeColor).ToArray())

        ' Picking the stored preset "PLANTA" puts its layers first, then the general order.
        Disparo(frm.Store, "ItemSeleccionado", "PLANTA")
        Dim orden = frm.ItemList.Items.Cast(Of ListViewItem)().Select(Function(f) f.Name).ToArray()
        Assert.Equal("COTAS", orden(0))
        Pulso(frm, True)
        Assert.Equal(orden.OrderBy(Function(v) v).Select(Function(v) v & "=" & v).ToArray(), Valores("GENERAL_LAY_O").OrderBy(Function(v) v).ToArray())
    End Sub

    <Fact>
    Public Sub BloListadoLeeTextoYMarcaYGuardaLasMarcadas()
        Escribo("Listado", "Planta baja", "Plantas;1", "Alzados", "Fachadas;0", "Cubierta", "Sin")
        Dim frm = Abro(Of Blo_Listado)()
        Dim filas = frm.ItemList.Items.Cast(Of EvteTro.Propiedades.CadaItem)().ToArray()
        Assert.Equal({"Alzados|Fachadas|No", "Cubierta|Sin|No", "Planta baja|Plantas|Si"},
                     filas.Select(Function(f) f.Name & "|" & f.SubItems(0).Text & "|" & f.SubItems(1).Text).OrderBy(Function(v) v).ToArray())

        frm.UsedOnlyCheckBox.Checked = True
        Espero()
        Assert.Equal({"Alzados", "Planta baja"}, frm.ItemList.Items.Cast(Of ListViewItem)().Select(Function(f) f.Name).OrderBy(Function(v) v).ToArray())

        frm.FilterBox.Text = "planta"
        frm.FilterButton.PerformClick()
        Pulso(frm, True)
        Assert.Equal({"Planta baja=Plantas;1"}, Valores("Listado").ToArray())

        ' Cancelar keeps the list; opened again, it shows the kept text and flag.
        Pulso(Abro(Of Blo_Listado)(), False)
        Assert.Equal({"Plantas|Si"}, DialogosTests.Filas(Abro(Of Blo_Listado)().ItemList))
    End Sub

    <Fact>
    Public Sub TopExportarGuardaEtiquetasYMarcasYLeeLasDelAlmacen()
        Escribo("RESPALDO.DIRECTORIO.NUEVO", "Cota", "P\Z", "Nombre", "P\N")
        Escribo("Exportar\Elemento_1", "ETIQUETA", "X", "VALOR_A_EXPORTAR", "P\Z")
        Escribo("Exportar\Elemento_2", "ETIQUETA", "Y", "VALOR_A_EXPORTAR", "P\N")
        Escribo("VECTORES_LONGITUDINALES\CALDATO 3D\P1\Elemento_1", "ETIQUETA", "W", "VALOR_A_EXPORTAR", "P\N")
        Dim frm = Abro(Of Top_Exportar)()
        Dim columnas = frm.Columnas.Items.Cast(Of EvteTro.Propiedades.CadaItem)().ToArray()
        columnas(0).SubItems(0).Text = "Altura"
        columnas(1).Checked = True
        Pulso(frm, True)

        Dim otra = Abro(Of Top_Exportar)()
        Assert.Equal({"Altura|Cota", "Y|Nombre"}, Filas(otra.Columnas))
        Assert.Equal({False, True}, otra.Columnas.Items.Cast(Of ListViewItem)().Select(Function(f) f.Checked).ToArray())
        ' A preset picked in the store shows the columns kept under it.
        Disparo(otra.Almacen1, "ItemSeleccionado", "VECTORES_LONGITUDINALES\CALDATO 3D\P1")
        Assert.Equal({"W|Nombre"}, Filas(otra.Columnas))
    End Sub

    <Fact>
    Public Sub TopExportarMuestraTalCualUnValorQueNoEstaEnLaLista()
        Escribo("RESPALDO.DIRECTORIO.NUEVO", "Cota", "P\Z")
        Escribo("Exportar\Elemento_1", "ETIQUETA", "X", "VALOR_A_EXPORTAR", "P\Z")
        Escribo("Exportar\Elemento_2", "ETIQUETA", "Y", "VALOR_A_EXPORTAR", "Altura libre")
        Assert.Equal({"X|Cota", "Y|Altura libre"}, Filas(Abro(Of Top_Exportar)().Columnas))
    End Sub

    <Fact>
    Public Sub TopExportarConDiezColumnasVuelveAMarcarSoloLaMarcada()
        For n As Integer = 1 To 10
            Escribo("Exportar\Elemento_" & n, "ETIQUETA", "E" & n, "VALOR_A_EXPORTAR", "P\Z")
        Next
        Dim frm = Abro(Of Top_Exportar)()
        Dim ultima = frm.Columnas.Items.Cast(Of EvteTro.Propiedades.CadaItem)().Last()
        ultima.Checked = True
        Pulso(frm, True)

        Dim marcadas = Abro(Of Top_Exportar)().Columnas.Items.Cast(Of EvteTro.Propiedades.CadaItem)().Where(Function(f) f.Checked)
        Assert.Equal({ultima.SubItems(0).Text}, marcadas.Select(Function(f) f.SubItems(0).Text).ToArray())
    End Sub

    <Fact>
    Public Sub TopExportarConservaElArchivoDeBloqueAlCambiarUnaOpcion()
        Dim frm = Abro(Of Top_Exportar)()
        frm.Remarcar._ARK_Valor = "Directorio\CLAVE\SUB_CLAVE\ATRIBUTO"
        frm.BloqueRemarcar.Text = Archivo
        Disparo(frm.Remarcar, "OpcionMarcada", frm.Remarcar._ARK_Valor)
        Assert.True(frm.PanelBloque.Enabled)
        Assert.Equal(Archivo, frm.BloqueRemarcar.Text)
    End Sub

    <Fact>
    Public Sub EstContabilizarEditaLaListaDePesos()
        Escribo("Informes\Configuraciones\PreCalculo\Contabilizar", "A1", "Hormigon", "B2", "Acero")
        Dim frm = Abro(Of Est_Contabilizar)()
        Dim pesos = frm.Pesos
        Assert.Equal({"A1|Hormigon", "B2|Acero"}, Filas(pesos))

        ' A repeated code is refused with a notice; a new one gets the default definition.
        Dim avisos = Contesto(Sub() Disparo(pesos, "CrearNuevoRegistro", pesos), "A1")
        Assert.Equal(2, avisos.Count)
        Assert.Equal({"A1|Hormigon", "B2|Acero"}, Filas(pesos))
        Contesto(Sub() Disparo(pesos, "CrearNuevoRegistro", pesos), "C3")
        Assert.Equal({"A1|Hormigon", "B2|Acero", "C3|Comentario añadido"}, Filas(pesos))

        Disparo(pesos, "EliminoUnRegistro", pesos, pesos.Items.Cast(Of EvteTro.Propiedades.CadaItem)().First(Function(f) f.Text = "B2"))
        Pulso(frm, True)
        Assert.Equal({"A1=Hormigon", "C3=Comentario añadido"}, Valores("Informes\Configuraciones\PreCalculo\Contabilizar").OrderBy(Function(v) v).ToArray())
    End Sub

    <Fact>
    Public Sub EstContabilizarMuestraSoloLaConfiguracionElegida()
        Escribo("Informes\Configuraciones\PreCalculo\Contabilizar", "A1", "Hormigon")
        Escribo("Informes\Otra\Contabilizar", "D4", "Madera")
        Dim frm = Abro(Of Est_Contabilizar)()
        Disparo(frm.Almacen1, "ItemSeleccionado", "Informes\Otra")
        Assert.Equal({"D4|Madera"}, Filas(frm.Pesos))
        Assert.Equal({3, 5, 3}, {frm.Pesos.Columns.Count, frm.Datos.Columns.Count, frm.Datos.Items.Count})
    End Sub

    Private Shared Function Filas(ByVal lista As EvteTro.Propiedades) As String()
        Return lista.Items.Cast(Of EvteTro.Propiedades.CadaItem)().Select(Function(f) f.SubItems(0).Text & "|" & f.SubItems(1).Text).OrderBy(Function(v) v).ToArray()
    End Function

    <Theory>
    <InlineData("m3", 2.5)>
    <InlineData("Litros", 2500)>
    <InlineData("Botellas", 3.98)>
    Public Sub TopAreaPasaElVolumenALaUnidad(ByVal unidad As String, ByVal esperado As Double)
        Escribo("DATOS.mdb", "VOLUMENGRASA", "2500")
        Dim frm = Abro(Of top_area)()
        frm.Unidades._ARK_Valor = unidad
        Disparo(frm.Unidades, "OpcionMarcada", unidad)
        Assert.Equal(esperado, CDbl(frm.Area.Text), 2)
    End Sub
End Class
