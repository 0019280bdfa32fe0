Imports System.IO
Imports Microsoft.Win32
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.Geometry
Imports AutoCADStandIn
Imports StartDialog

' The jobs of 010 StartDialog through its LISP / command entry points, on the CAD host stand-in.
' Modal windows (MsgBox, Formulario) are answered by a Timer.
Public Class StartDialogTests

    Private Shared Function Dibujo(ByVal ParamArray registros As String()) As Document
        Dim ruta As String = Path.Combine(Path.GetTempPath(), "startdialog-" & Guid.NewGuid.ToString("N") & ".dwg")
        File.WriteAllLines(ruta, registros)
        Return Anfitrion.AbrirDocumento(ruta)
    End Function

    Private Shared Function Lisp(ByVal ParamArray valores As Object()) As ResultBuffer
        Dim rb As New ResultBuffer
        For Each v As Object In valores
            rb.Add(New TypedValue(If(TypeOf v Is String, 5005, If(TypeOf v Is Autodesk.AutoCAD.EditorInput.SelectionSet, 5007, 5003)), v))
        Next
        Return rb
    End Function

    Private Shared Function Codigo(ByVal resultado As Object) As Integer
        Return CType(resultado, ResultBuffer).AsArray()(0).TypeCode
    End Function

    ' While accion runs, a Timer hands the newest visible window of type T to responder.
    Private Shared Function ConVentana(Of T As Form)(ByVal responder As Action(Of T), ByVal accion As Func(Of Object)) As Object
        Dim reloj As New Timer With {.Interval = 100}
        AddHandler reloj.Tick,
            Sub()
                Dim ultima As Form = Nothing
                For Each f As Form In System.Windows.Forms.Application.OpenForms
                    If TypeOf f Is T AndAlso f.Visible Then ultima = f
                Next
                If ultima IsNot Nothing Then
                    reloj.Stop()
                    responder(CType(ultima, T))
                End If
            End Sub
        reloj.Start()
        Try
            Return accion()
        Finally
            reloj.Dispose()
        End Try
    End Function

    <Fact>
    Public Sub ShowDialogoEsperaAlProgramaYGuardaLaVentanaPadre()
        Dibujo("LAYER" & vbTab & "name=0")
        Dim ar As New ARClass
        Try
            Dim reloj As Stopwatch = Stopwatch.StartNew()
            Assert.Equal(5021, Codigo(ar.StartDialogo(Lisp("/bin/sh", "-c ""sleep 1"""))))
            Assert.True(reloj.ElapsedMilliseconds >= 900)
            Assert.Equal(Application.MainWindow.Handle.ToInt32().ToString(), New EvteTro.RegWin(True).Leer_Valor("StartDialog", "ventanaPadre"))

            ' Exe_Lisp_Esperar: back at once, the program still running.
            reloj.Restart()
            Assert.Equal(5021, Codigo(ar.StartDialogo(Lisp("/bin/sh", "-c ""sleep 2"" Exe_Lisp_Esperar"))))
            Assert.True(reloj.ElapsedMilliseconds < 1500)
        Finally
            Using k As RegistryKey = Registry.CurrentUser.OpenSubKey("StartDialog", True)
                If k IsNot Nothing Then k.DeleteValue("ventanaPadre", False)
            End Using
        End Try
    End Sub

    <Fact>
    Public Sub ShowDialogoSinProgramaDevuelveNil()
        Dim ar As New ARClass
        Dim r As Object = ConVentana(Of Form)(Sub(f) f.Close(), Function() ar.StartDialogo(Lisp("/no/existe/dialogo.exe", "/Traduce")))
        Assert.Equal(5019, Codigo(r))
    End Sub

    <Fact>
    Public Sub BorrarClaveRegistroBorraElArbolYDaNilSiNoExiste()
        Dim clave As String = "Software\StartDialogTests-" & Guid.NewGuid.ToString("N")
        Registry.CurrentUser.CreateSubKey(clave & "\Hija").SetValue("v", "1")
        Dim ar As New ARClass
        Assert.Equal(5021, Codigo(ar.BorrarClaveRegistro(Lisp(clave))))
        Assert.Null(Registry.CurrentUser.OpenSubKey(clave))
        Assert.Equal(5019, Codigo(ar.BorrarClaveRegistro(Lisp(clave))))
    End Sub

    <Fact>
    Public Sub BarraProgresoAcadArrancaAvanzaYParaSegunLosArgumentos()
        Dim ar As New ARClass
        Dim salida As New StringWriter
        Dim antes As TextWriter = Console.Out
        Console.SetOut(salida)
        Try
            ar.BarraProgresoAcad(Lisp("Leyendo", 3))
            ar.BarraProgresoAcad(Nothing)
            ar.BarraProgresoAcad(Nothing)
            ar.BarraProgresoAcad(Lisp("a", "b", "c"))
            ar.BarraProgresoAcad(Lisp(1))
            ar.BarraProgresoAcad(Nothing)
        Finally
            Console.SetOut(antes)
        End Try
        Dim lineas As String() = salida.ToString.Split(New String() {Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Equal(New String() {"[progreso] Leyendo", "[progreso] Leyendo 1/3", "[progreso] Leyendo 2/3", "[progreso] Leyendo fin"}, lineas)
    End Sub

    ' The palette's settings, kept under StartDialog\Tramas by control name (the names are hidden: "#id"), go to
    ' every hatch of the selection. Here that is the layer: the hatch-type list (panel #8498) is hidden data, so
    ' its value stays empty and the type-dependent settings are not reached.
    <Fact>
    Public Sub ConvertirDegradadoAplicaLosAjustesDelPanelALosSombreados()
        Using k As RegistryKey = Registry.CurrentUser.CreateSubKey("StartDialog\Tramas")
            k.SetValue("#11110", "Sombras")
        End Using
        Dim ar As ARClass = Nothing
        Try
            Dim doc As Document = Dibujo("LAYER" & vbTab & "name=Sombras",
                                         "HATCH" & vbTab & "boundary=0,0;10,0;10,10;0,10" & vbTab & "pattern=ANSI31",
                                         "LINE" & vbTab & "start=0,0" & vbTab & "end=5,5",
                                         "HATCH" & vbTab & "boundary=20,0;30,0;30,10" & vbTab & "pattern=SOLID")
            ar = New ARClass
            ar.Sombreados()
            Assert.True(ar.myPaletteTramas.Visible)

            Anfitrion.Preseleccionar(doc, Anfitrion.Entidades(doc))
            Assert.Equal(5021, Codigo(ar.Convertir_Degradado(Lisp(doc.Editor.SelectImplied().Value))))

            Using tr As Transaction = doc.TransactionManager.StartTransaction()
                Dim capas As New List(Of String)
                For Each h As Long In Anfitrion.Entidades(doc)
                    Dim ent As Entity = tr.GetObject(Anfitrion.Entidad(doc, h), OpenMode.ForRead)
                    capas.Add(ent.GetType.Name & ":" & ent.Layer)
                Next
                Assert.Equal(New String() {"Hatch:Sombras", "Line:0", "Hatch:Sombras"}, capas.ToArray)
            End Using
        Finally
            If ar IsNot Nothing AndAlso ar.myPaletteTramas IsNot Nothing Then ar.myPaletteTramas.Visible = False
            Registry.CurrentUser.DeleteSubKeyTree("StartDialog\Tramas", False)
        End Try
    End Sub

    ' Convertir_Degradado called where Sombreados has not made the panel: nil, no error.
    <Fact>
    Public Sub ConvertirDegradadoSinPanelDevuelveNil()
        Dim doc As Document = Dibujo("LAYER" & vbTab & "name=0",
                                     "HATCH" & vbTab & "boundary=0,0;10,0;10,10;0,10" & vbTab & "pattern=ANSI31")
        Anfitrion.Preseleccionar(doc, Anfitrion.Entidades(doc))
        Assert.Equal(5019, Codigo((New ARClass).Convertir_Degradado(Lisp(doc.Editor.SelectImplied().Value))))
    End Sub

    ' Runs CRel from the given LASTPOINT, types the offset 2,-3,4 and presses Aceptar; gives the
    ' command line that was sent.
    Private Shared Function CRelDesplazado(ByVal ultimo As Point3d) As String
        Dim doc As Document = Dibujo("LAYER" & vbTab & "name=0")
        Anfitrion.Variables("LASTPOINT") = ultimo
        Anfitrion.AgregarRespuesta("")
        Dim p As New PrecisionesZalmeTro
        ConVentana(Of Formulario)(
            Sub(f)
                CType(f.Controls.Find("x", True)(0), EvteTro.CasillaTexto).Text = "2"
                CType(f.Controls.Find("y", True)(0), EvteTro.CasillaTexto).Text = "-3"
                CType(f.Controls.Find("z", True)(0), EvteTro.CasillaTexto).Text = "4"
                Dim barra As StatusStrip = CType(f.Controls.Find("Barra", True)(0), StatusStrip)
                barra.Items("Aceptar").PerformClick()
            End Sub,
            Function()
                p.precision_fijo()
                Return Nothing
            End Function)
        Return Anfitrion.Ordenes(doc).Last
    End Function

    <Fact>
    Public Sub CRelEnviaElPuntoDesplazadoDesdeElUltimoPunto()
        Assert.Equal("12,17,4" & vbLf, CRelDesplazado(New Point3d(10, 20, 0)))
    End Sub

    ' The point goes to the command line with "." as decimal separator, whatever the user's culture.
    <Fact>
    Public Sub CRelEnviaElPuntoConPuntoDecimalEnCulturaEspanola()
        Dim cultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES")
        Try
            Assert.Equal("12.5,17.25,4" & vbLf, CRelDesplazado(New Point3d(10.5, 20.25, 0)))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = cultura
        End Try
    End Sub

    <Fact>
    Public Sub CRelCanceladoNoEnviaNada()
        Dim doc As Document = Dibujo("LAYER" & vbTab & "name=0")
        Anfitrion.AgregarRespuesta("4,5,6")
        Dim p As New PrecisionesZalmeTro
        ConVentana(Of Formulario)(Sub(f) f.Close(), Function()
                                                        p.precision_fijo()
                                                        Return Nothing
                                                    End Function)
        Assert.Empty(Anfitrion.Ordenes(doc))
    End Sub

    <Fact>
    Public Sub ReactorPuntoEnciendeApagaYDiceSuEstado()
        Dim doc As Document = Dibujo("LAYER" & vbTab & "name=0")
        ' The tooltip shows the FormTooltipAcad panel the registry names, when that panel asks for it.
        Registry.CurrentUser.CreateSubKey("StartDialog").SetValue("ControlTooltip", "ControlDistancias")
        Registry.CurrentUser.CreateSubKey("ControlDistancias").SetValue("PulsaTecla", "SI")
        Dim r As New RepresentarDistancia2
        Try
            Assert.Equal(5021, CType(r.CmdReactorPuntoON(Nothing), ResultBuffer).AsArray.Last.TypeCode)
            Assert.True(r.ElFormulario.Visible)
            Assert.Equal(5021, CType(r.CmdReactorPuntosActive(Nothing), ResultBuffer).AsArray.Last.TypeCode)
            ' While on, the reactor follows the cursor's point.
            Anfitrion.AgregarRespuesta("3,4,0")
            doc.Editor.GetPoint("punto")
            Assert.Equal(New Point3d(3, 4, 0), r.ultimopto)

            Assert.Equal(False, r.CmdReactorPuntoOFF(Nothing))
            Assert.True(r.ElFormulario.IsDisposed)
            Assert.Equal(5019, CType(r.CmdReactorPuntosActive(Nothing), ResultBuffer).AsArray.Last.TypeCode)
            Anfitrion.AgregarRespuesta("5,5,0")
            doc.Editor.GetPoint("punto")
            Assert.Equal(New Point3d(3, 4, 0), r.ultimopto)
        Finally
            Registry.CurrentUser.OpenSubKey("StartDialog", True).DeleteValue("ControlTooltip", False)
            Registry.CurrentUser.DeleteSubKeyTree("ControlDistancias", False)
        End Try
    End Sub

    ' A second ON closes the first tooltip, and each call answers one value only.
    <Fact>
    Public Sub ReactorPuntoONDosVecesCierraElPrimeroYDaUnSoloValor()
        Dibujo("LAYER" & vbTab & "name=0")
        Registry.CurrentUser.CreateSubKey("StartDialog").SetValue("ControlTooltip", "ControlDistancias")
        Registry.CurrentUser.CreateSubKey("ControlDistancias").SetValue("PulsaTecla", "SI")
        Dim r As New RepresentarDistancia2
        Try
            r.CmdReactorPuntoON(Nothing)
            Dim primera As ToolTipAcad = r.ElFormulario
            Dim segunda As TypedValue() = CType(r.CmdReactorPuntoON(Nothing), ResultBuffer).AsArray
            Assert.True(primera.IsDisposed)
            Assert.True(r.ElFormulario.Visible)
            Assert.Equal(New Integer() {5021}, segunda.Select(Function(v) CInt(v.TypeCode)).ToArray)
            r.CmdReactorPuntoOFF(Nothing)
            Assert.Equal(New Integer() {5019}, CType(r.CmdReactorPuntosActive(Nothing), ResultBuffer).AsArray.Select(Function(v) CInt(v.TypeCode)).ToArray)
        Finally
            Registry.CurrentUser.OpenSubKey("StartDialog", True).DeleteValue("ControlTooltip", False)
            Registry.CurrentUser.DeleteSubKeyTree("ControlDistancias", False)
        End Try
    End Sub

End Class
