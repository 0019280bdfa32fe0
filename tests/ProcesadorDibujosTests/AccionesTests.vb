Imports Microsoft.Win32
Imports ProcesadorDibujos

''' <summary>
''' La ventana Acciones tal como la abre el arranque (AccionAEjecutar = primer argumento), con los
''' datos del primer arranque que ella misma carga.
''' </summary>
Public Class AccionesTests
    Implements IClassFixture(Of RegistroDePrueba)

    ''' <summary>
    ''' El programa mismo (mono ProcesadorDibujos.exe Purgar, con su propio registro en un HOME aparte)
    ''' abre esa acción y ninguna otra: al abrirla, Acciones traduce su panel bajo
    ''' FORMULA.es.SCRIPT/ACCIONES/Acc_Purgar. La ventana espera al usuario, así que se cierra el proceso.
    ''' </summary>
    <Fact>
    Public Sub ElArranqueConUnNombreAbreEsaAccion()
        Dim carpeta As String = IO.Path.Combine(IO.Path.GetTempPath(), "ProcesadorDibujosTests-" & Guid.NewGuid().ToString("N"))
        Dim traducidas As String = IO.Path.Combine(carpeta, ".mono/registry/CurrentUser/formula.es.script/acciones")
        IO.Directory.CreateDirectory(carpeta)
        Dim info As New ProcessStartInfo("mono", """" & GetType(Acciones).Assembly.Location & """ Purgar") With {.UseShellExecute = False}
        info.EnvironmentVariables("HOME") = carpeta
        Try
            Using programa = Process.Start(info)
                Dim hasta As Date = Now.AddSeconds(60)
                Do Until IO.Directory.Exists(traducidas) OrElse programa.HasExited OrElse Now > hasta
                    Threading.Thread.Sleep(200)
                Loop
                Threading.Thread.Sleep(1000)
                Dim abiertas As New List(Of String)
                If IO.Directory.Exists(traducidas) Then abiertas.AddRange(IO.Directory.GetDirectories(traducidas).Select(Function(d) IO.Path.GetFileName(d)))
                Dim seguia As Boolean = Not programa.HasExited
                If seguia Then programa.Kill()
                Assert.True(seguia, "el programa terminó")
                Assert.Equal({"acc_purgar"}, abiertas)
            End Using
        Finally
            IO.Directory.Delete(carpeta, True)
        End Try
    End Sub

    <Fact>
    Public Sub UnNombreDesconocidoNoAbreNingunaAccionYAceptarNoCierra()
        Dim ventana = Abro("NoHayTalAccion")
        Assert.Null(ventana.ClaseActual)
        Pulso(ventana, True)
        Assert.False(ventana.IsDisposed)
        Assert.Null(Registry.CurrentUser.OpenSubKey("AccionVidial2007._ACCIONACTUAL_NoHayTalAccion"))
        Pulso(ventana, False)
        Assert.True(ventana.IsDisposed)
    End Sub

    Public Shared ReadOnly Property LasAcciones As IEnumerable(Of Object())
        Get
            Return From n In {"BorrarCapa", "BuscarTextos", "CambiarLtScale", "CambiarVariable", "CambiarVista",
                              "CambioUnidades", "CatalogoBloques", "ColorCapas", "ExportarDibujo", "Guion", "HacerFoto",
                              "MedirSumar", "ModificarPuntos", "PaqueteXREF", "Plot", "Purgar", "Recover", "RenombrarDWG",
                              "RenombrarTablas", "RenumerarBloques", "Sombreados", "SustituirBloque", "VersionDibujo"}
                   Select New Object() {n}
        End Get
    End Property

    ''' <summary>
    ''' Cambia el primer control guardado que sabe cambiar (una casilla, un texto, una lista, una
    ''' fila de una tabla), acepta, y al volver a elegir la acción el control tiene ese valor. El
    ''' resumen de la acción queda en PARAMETROS\VALOR_SALVADO.
    ''' </summary>
    <Theory>
    <MemberData(NameOf(LasAcciones))>
    Public Sub LosValoresSeGuardanAlAceptarYVuelven(ByVal accion As String)
        Dim ventana = Abro(accion)
        Assert.Equal("Acc_" & accion, ventana.ClaseActual.GetType().Name)
        Dim nombre As String = Nothing, valor As String = Nothing
        For Each datos In ventana.BarraSuperior.TodosControles.Values
            valor = Cambio(datos.ptControl)
            If valor IsNot Nothing Then nombre = datos.Nombre : Exit For
        Next
        Dim accionAceptada As Object = ventana.ClaseActual
        Pulso(ventana, True)
        Assert.True(ventana.IsDisposed)
        Using k = Registry.CurrentUser.OpenSubKey("AccionVidial2007._ACCIONACTUAL_" & accion & "\PARAMETROS")
            Assert.Equal(CStr(accionAceptada.Text), CStr(k.GetValue("VALOR_SALVADO")))
        End Using

        ventana = Abro(accion)
        Try
            If nombre IsNot Nothing Then Assert.Equal(valor, Leo(ventana.BarraSuperior.TodosControles(nombre).ptControl))
        Finally
            ventana.Close()
        End Try
    End Sub

    Private Function Cambio(ByVal control As Control) As String
        If TypeOf control Is CheckBox Then
            CType(control, CheckBox).Checked = Not CType(control, CheckBox).Checked
        ElseIf TypeOf control Is TextBoxBase Then
            control.Text = "7"
        ElseIf TypeOf control Is ListBox AndAlso CType(control, ListBox).Items.Count > 1 Then
            CType(control, ListBox).SelectedIndex = CType(control, ListBox).Items.Count - 1
        ElseIf TypeOf control Is EvteTro.Propiedades Then
            Dim fila As EvteTro.Propiedades.CadaItem = CType(control, EvteTro.Propiedades).Items.Add("", Nothing)
            fila.SubItems.add("CAPA_PRUEBA", EvteTro.Propiedades.CadaItem.CadaSubItem.TipoItem.Texto)
            fila.SubItems.add("3", EvteTro.Propiedades.CadaItem.CadaSubItem.TipoItem.Color)
        Else
            Return Nothing
        End If
        Espero()
        Return Leo(control)
    End Function

    Private Function Leo(ByVal control As Control) As String
        If TypeOf control Is CheckBox Then Return CType(control, CheckBox).Checked.ToString()
        If TypeOf control Is ListBox Then Return CStr(CType(control, ListBox).SelectedItem)
        If TypeOf control Is EvteTro.Propiedades Then
            Return String.Join(";", From f As EvteTro.Propiedades.CadaItem In CType(control, EvteTro.Propiedades).Items
                                    Select f.SubItems(0).Text & "=" & f.SubItems(1).Text)
        End If
        Return control.Text
    End Function

    ''' <summary>
    ''' El almacén como lo usa el usuario: el nombre escrito en su casilla (visible en la barra) y
    ''' Guardar guardan los valores del panel como un juego; al abrir otra vez, elegir ese nombre
    ''' pone sus valores en los controles y la acción se rehace con ellos (AlmacenOk).
    ''' </summary>
    <Fact>
    Public Sub UnJuegoGuardadoEnElAlmacenSeAplicaALaAccion()
        Dim ventana = Abro("BorrarCapa")
        Dim barra = Busco(Of ToolStrip)(ventana.Controls.Find("Almacen", True).Single())
        Dim lista = CType(barra.Items("Lista"), ToolStripComboBox)
        Assert.True(lista.Visible, "la casilla del almacén no se ve")
        ventana.BarraSuperior.TodosControles("CAPAS").ptControl.Text = "CAPA_DEL_ALMACEN"
        lista.Text = "Prueba"
        Contesto(Sub() barra.Items("Guardar").PerformClick())
        Using k = Registry.CurrentUser.OpenSubKey(RegistroDePrueba.Almacen & "\ALMACEN_DE_ACCIONES\BorrarCapa\Prueba")
            Assert.Equal("CAPA_DEL_ALMACEN", CStr(k.GetValue("CAPAS")))
        End Using
        Pulso(ventana, False)

        ventana = Abro("BorrarCapa")
        Try
            lista = CType(Busco(Of ToolStrip)(ventana.Controls.Find("Almacen", True).Single()).Items("Lista"), ToolStripComboBox)
            Dim juego As Object = lista.Items.Cast(Of Object)().Single(Function(i) UCase(CStr(i)) = "PRUEBA")
            Contesto(Sub() lista.SelectedItem = juego)
            Assert.Equal("CAPA_DEL_ALMACEN", ventana.BarraSuperior.TodosControles("CAPAS").ptControl.Text)
            Assert.StartsWith("Borrar capa CAPA_DEL_ALMACEN", CStr(ventana.ClaseActual.Text))
        Finally
            ventana.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Doble clic en una variable y Aceptar con el nuevo nombre vacío: no queda ninguna entrada
    ''' "variable -> " entre las variables a modificar.
    ''' </summary>
    <Fact>
    Public Sub UnNombreVacioNoAnadeLaVariableAModificar()
        Dim ventana = Abro("CambiarVariable")
        Try
            Dim variables = CType(ventana.BarraSuperior.TodosControles("VARIABLES").ptControl, ListBox)
            Dim aModificar = CType(ventana.BarraSuperior.TodosControles("VARMODIFICAR").ptControl, ListBox)
            variables.SelectedIndex = variables.Items.Add("OSMODE")
            Contesto(Sub() GetType(Control).GetMethod("OnMouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(variables, {New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0)}))
            Assert.Empty(aModificar.Items)
        Finally
            ventana.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Con un destino que marca "D" (el que habilita la carpeta), el resumen guardado da la carpeta
    ''' elegida, con su paréntesis cerrado.
    ''' </summary>
    <Fact>
    Public Sub ElResumenDeVersionDibujoDaLaCarpetaElegida()
        Dim ventana = Abro("VersionDibujo")
        CObj(ventana.BarraSuperior.TodosControles("DESTINO").ptControl)._ARK_Valor = "Directorio"
        ventana.BarraSuperior.TodosControles("NOMBREDIRECTORIO").ptControl.Text = "Planos"
        Pulso(ventana, True)
        Using k = Registry.CurrentUser.OpenSubKey("AccionVidial2007._ACCIONACTUAL_VersionDibujo\PARAMETROS")
            Assert.EndsWith(" - Path (Planos)", CStr(k.GetValue("VALOR_SALVADO")))
        End Using
    End Sub

    ''' <summary>
    ''' UtilACAD.GetVersionACAD lee el código de la cabecera del dibujo: AC1015 es el formato 2000 y
    ''' AC1014 el de la versión 14.
    ''' </summary>
    <Fact>
    Public Sub LaCabeceraDelDibujoDaSuVersion()
        Dim archivo As String = IO.Path.GetTempFileName()
        Try
            IO.File.WriteAllText(archivo, "AC1015" & New String(ChrW(0), 20))
            Assert.Equal("2000", New UtilACAD().GetVersionACAD(archivo))
            IO.File.WriteAllText(archivo, "AC1014" & New String(ChrW(0), 20))
            Assert.Equal("VERSION_14", New UtilACAD().GetVersionACAD(archivo))
        Finally
            IO.File.Delete(archivo)
        End Try
    End Sub
End Class
