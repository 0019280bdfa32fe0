Imports EvteTro

' CasillaTexto's type rules, the number rules under them, the list sorter, the XML tree of ArbolVista
' and the file list of ListaVista.
Public Class TiposTests

    <Fact>
    Public Sub CasillaTextoFormateaSegunElTipoDeDato()
        Using casilla As New CasillaTexto
            casilla.valorDecimal = "."
            casilla._ARK_Numero_Decimales = 2

            casilla._ARK_TipoDato = CasillaTexto.TipoDato.Real
            casilla.Text = "3.14159"
            Assert.Equal("3.14", casilla.Text)

            casilla._ARK_TipoDato = CasillaTexto.TipoDato.Entero
            casilla.Text = "7.6"
            Assert.Equal("8", casilla.Text)
            ' Text that is no number stays as given.
            casilla.Text = "abc"
            Assert.Equal("abc", casilla.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CasillaTextoCambiaDeDecimalesSinPerderElValor()
        Using casilla As New CasillaTexto
            casilla.valorDecimal = "."
            casilla._ARK_Numero_Decimales = 2
            casilla.Text = "1.23456"
            Assert.Equal("1.23", casilla.Text)
            casilla._ARK_Numero_Decimales = 4
            Assert.Equal("1.2346", casilla.Text)
            ' The user types another value over it.
            casilla.SelectAll()
            casilla.SelectedText = "5.5"
            casilla._ARK_Numero_Decimales = 2
            Assert.Equal("5.50", casilla.Text)
        End Using
    End Sub

    <Fact>
    Public Sub RedondearLlevaAlMultiploMasCercanoConEmpatesHaciaArriba()
        Dim num As New Utilidades.Numeros
        Assert.Equal(10.0F, num.Redondear(8, 5))
        Assert.Equal(5.0F, num.Redondear(7, 5))
        Assert.Equal(10.0F, num.Redondear(7.5F, 5))
        Assert.Equal(15.0F, num.Redondear(12.5F, 5))
        Assert.Equal(-5.0F, num.Redondear(-7, 5))
        Assert.Equal(3.3F, num.Redondear(3.3F, 0))
    End Sub

    <Fact>
    Public Sub ConviertoDecimalDaLosDecimalesPedidosConPunto()
        Dim num As New Utilidades.Numeros
        Assert.Equal("12.35", num.ConviertoDecimal("12.345", 2, "."))
        Assert.Equal("4", num.ConviertoDecimal("3.6", 0, "."))
        ' Text that is no number falls back to CDbl, which throws.
        Assert.ThrowsAny(Of Exception)(Function() num.ConviertoDecimal("doce", 2, "."))
    End Sub

    <Fact>
    Public Sub ListViewSorterOrdenaNumerosYTextosEnElSentidoPedido()
        Using lista As New ListView
            lista.Columns.Add("Nombre")
            lista.Columns.Add("Valor")
            For Each fila As String() In {New String() {"b", "10"}, New String() {"A", "9"}, New String() {"c", "100"}}
                lista.Items.Add(New ListViewItem(fila))
            Next
            lista.CreateControl()
            Dim cabecera As ColumnHeader = Nothing
            Dim sorter As New Utilidades.ListViewSorter(0, SortOrder.Ascending)

            cabecera = sorter.OrdenarColumna(lista, New ColumnClickEventArgs(1), cabecera)
            Assert.Equal({"9", "10", "100"}, Columna(lista, 1))
            ' A second click on the same column reverses the order.
            cabecera = sorter.OrdenarColumna(lista, New ColumnClickEventArgs(1), cabecera)
            Assert.Equal({"100", "10", "9"}, Columna(lista, 1))
            ' Text is compared ordinally: upper case first.
            cabecera = sorter.OrdenarColumna(lista, New ColumnClickEventArgs(0), cabecera)
            Assert.Equal({"A", "b", "c"}, Columna(lista, 0))
        End Using
    End Sub

    Private Shared Function Columna(lista As ListView, n As Integer) As String()
        Return (From elem As ListViewItem In lista.Items Select elem.SubItems(n).Text).ToArray()
    End Function

    <Fact>
    Public Sub XMLLeeYVuelveAEscribirLasTablas()
        Dim carpeta As String = IO.Path.Combine(IO.Path.GetTempPath(), "EvteTroTests-xml-" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(carpeta)
        Dim anterior As String = Environment.CurrentDirectory
        Try
            IO.File.WriteAllText(IO.Path.Combine(carpeta, "Pruebas.xml"),
                "<Datos><Capa><Nombre>MUROS</Nombre><Color>1</Color></Capa><Capa><Nombre>COTAS</Nombre><Color>3</Color></Capa></Datos>")
            Environment.CurrentDirectory = carpeta
            Dim x As New XML
            Assert.True(x.XML_Leer())
            Assert.True(x.XML_Escribir())
            Dim copia As XDocument = XDocument.Load(IO.Path.Combine(carpeta, "Pruebas2.xml"))
            Assert.Equal({"MUROS", "COTAS"}, copia.Descendants("Nombre").Select(Function(n) n.Value).ToArray())
        Finally
            Environment.CurrentDirectory = anterior
            IO.Directory.Delete(carpeta, True)
        End Try
    End Sub

    <Fact>
    Public Sub ArbolVistaMontaElArbolDeUnCatalogoXML()
        Dim archivo As String = IO.Path.Combine(IO.Path.GetTempPath(), "EvteTroTests-arbol-" & Guid.NewGuid.ToString("N") & ".xml")
        IO.File.WriteAllText(archivo,
            "<Simbolos><Pagina nombre=""Acciones""><Simbolo arbol=""Acc_Purgar"" nombre=""Purgar"" /><Simbolo arbol=""Acc_Plot"" nombre=""Plot"" /></Pagina>" &
            "<Pagina nombre=""Acciones4Acc_Plot""><Simbolo arbol=""Pdf"" nombre=""PDF"" /></Pagina></Simbolos>")
        Try
            Using arbol As New ArbolVista.ArbolVista
                arbol._ARK_Origen = ArbolVista.ArbolVista.Origen.XML
                arbol._ARK_Titulo = "Acciones"
                arbol._ARK_Path = archivo.Substring(0, archivo.Length - 4)
                arbol.Refresh()
                Dim raiz As TreeNode = Assert.Single(arbol.Nodes.Cast(Of TreeNode))
                Assert.Equal({"Plot", "Purgar"}, raiz.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
                Dim plot As TreeNode = raiz.Nodes("Acciones4Acc_Plot")
                Assert.Equal("PDF", Assert.Single(plot.Nodes.Cast(Of TreeNode)).Text)
            End Using
        Finally
            IO.File.Delete(archivo)
        End Try
    End Sub

    <Fact>
    Public Sub ListaVistaListaLosArchivosDelFiltroYMarcaElValor()
        Dim carpeta As String = IO.Path.Combine(IO.Path.GetTempPath(), "EvteTroTests-lista-" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(carpeta)
        Try
            For Each nombre As String In {"P1.V24", "P2.V24", "P1.MCP"}
                IO.File.WriteAllText(IO.Path.Combine(carpeta, nombre), "")
            Next
            Using lista As New ListaVista.ListaVista
                lista._ARK_Filtro = "AAA File|*.V24"
                lista._ARK_Path = carpeta
                lista._ARK_Origen = ListaVista.ListaVista.Origen.Archivos
                lista.CreateControl()
                lista.Refresh()
                Assert.Equal({"P1", "P2"}, lista.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).OrderBy(Function(t) t).ToArray())
                lista._ARK_Valor = IO.Path.Combine(carpeta, "P2.V24")
                Assert.Equal("P2", Assert.Single(lista.SelectedItems.Cast(Of ListViewItem)).Text)
            End Using
        Finally
            IO.Directory.Delete(carpeta, True)
        End Try
    End Sub
End Class

Public Class PropiedadesTests
    <Fact>
    Public Sub UnaCeldaDeTextoGuardaLoEscrito()
        Using f As New Form
            Dim lista As New Propiedades With {.Dock = DockStyle.Fill}
            lista.Columns.Add("Nombre", 100)
            lista.Columns.Add("Valor", 200)
            f.Controls.Add(lista)
            Dim celda = lista.Items.add("Capa").SubItems.add("0", Propiedades.CadaItem.CadaSubItem.TipoItem.Texto, Propiedades.CadaItem.CadaSubItem.Origen.delTexto)
            f.Show()
            Application.DoEvents()
            celda.ShowControlDatos(lista)
            f.Controls.OfType(Of TextBox)().Single().Text = "Muros"
            celda.HideControlDatos()
            Assert.Equal("Muros", celda._ARK_Valor)
            f.Close()
            Application.DoEvents()
        End Using
    End Sub
End Class

Public Class SelColorTests
    <Fact>
    Public Sub GetColorWindowsLeeIndicesRGBYNombres()
        Dim sel As New SelColor
        Assert.Equal(Drawing.Color.FromArgb(255, 0, 0).ToArgb, sel.GetColorWindows("1").ToArgb)
        ' Index 12: the first hue at the second brightness; 13 is its half-saturated twin.
        Assert.Equal(Drawing.Color.FromArgb(165, 0, 0).ToArgb, sel.GetColorWindows("12").ToArgb)
        Assert.Equal(Drawing.Color.FromArgb(165, 82, 82).ToArgb, sel.GetColorWindows("13").ToArgb)
        Assert.Equal(Drawing.Color.FromArgb(255, 63, 0).ToArgb, sel.GetColorWindows("20").ToArgb)
        Assert.Equal(Drawing.Color.FromArgb(51, 51, 51).ToArgb, sel.GetColorWindows("250").ToArgb)
        Assert.Equal(Drawing.Color.FromArgb(10, 20, 30).ToArgb, sel.GetColorWindows("10,20,30").ToArgb)
        Assert.Equal(Drawing.Color.FromArgb(0, 255, 0).ToArgb, sel.GetColorWindows("#00FF00").ToArgb)
        Assert.Equal(Drawing.Color.White.ToArgb, sel.GetColorWindows("BloqueºColor").ToArgb)
    End Sub
End Class

Public Class TecladoTests
    <Fact>
    Public Sub TecladoDaLaTeclaControlConSuLado()
        Using teclado As New Utilidades.Teclado
            Dim teclas As New List(Of Keys)
            AddHandler teclado.TecladoPulsado, Sub(t As Keys, ByRef grabar As Boolean)
                                                   teclas.Add(t)
                                                   grabar = (t = Keys.A)
                                               End Sub
            Dim izquierda As Message = Message.Create(IntPtr.Zero, &H100, New IntPtr(Keys.ControlKey), IntPtr.Zero)
            Dim derecha As Message = Message.Create(IntPtr.Zero, &H100, New IntPtr(Keys.ControlKey), New IntPtr(&H1000000))
            Dim letra As Message = Message.Create(IntPtr.Zero, &H100, New IntPtr(Keys.A), IntPtr.Zero)
            Dim soltar As Message = Message.Create(IntPtr.Zero, &H101, New IntPtr(Keys.A), IntPtr.Zero)
            Assert.False(teclado.PreFilterMessage(izquierda))
            Assert.False(teclado.PreFilterMessage(derecha))
            ' A handler that keeps the key stops it from reaching the window.
            Assert.True(teclado.PreFilterMessage(letra))
            Assert.False(teclado.PreFilterMessage(soltar))
            Assert.Equal({Keys.LControlKey, Keys.RControlKey, Keys.A}, teclas.ToArray())
        End Using
    End Sub
End Class
