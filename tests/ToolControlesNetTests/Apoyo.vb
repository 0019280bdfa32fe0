Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports Cad = Autodesk.AutoCAD.ApplicationServices
Imports Anf = AutoCADStandIn.Anfitrion

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: drawings written to a folder of their own, the documents the host opens, the registry keys
''' they set and clean, and the user's clicks on the dialogs (Usuario).
''' </summary>
Friend Module Apoyo
    Friend ReadOnly Carpeta As String = Path.Combine(Path.GetTempPath(), "ToolControlesNetTests")

    ''' <summary>Writes a drawing in the stand-in's text format; "|" separates the fields of a record.</summary>
    Friend Function Dibujo(nombre As String, ParamArray registros As String()) As String
        Directory.CreateDirectory(Carpeta)
        Dim ruta As String = Path.Combine(Carpeta, nombre)
        File.WriteAllLines(ruta, registros.Select(Function(r) r.Replace("|", vbTab)))
        Return ruta
    End Function

    ''' <summary>Opens the drawings as the host does (the last one active), after closing the earlier ones.</summary>
    Friend Function Abrir(ParamArray rutas As String()) As Cad.Document
        Anf.CerrarDocumentos()
        For Each r As String In rutas
            Anf.AbrirDocumento(r)
        Next
        Return Cad.Application.DocumentManager.MdiActiveDocument
    End Function

    Friend Function Clave(ruta As String) As RegistryKey
        Return Registry.CurrentUser.CreateSubKey(ruta)
    End Function

    Friend Sub Borrar(ruta As String)
        Registry.CurrentUser.DeleteSubKeyTree(ruta, False)
    End Sub

    ''' <summary>
    ''' Removes the trial runs that the tests counted for a program (found by the program each record names), in the
    ''' tests' own registry (Registro.runsettings).
    ''' </summary>
    Friend Sub ReiniciarPrueba(programa As String)
        Using raiz As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\MachineProtect", True)
            If raiz Is Nothing Then Return
            For Each id As String In raiz.GetSubKeyNames()
                Dim suyo As Boolean
                Using k As RegistryKey = raiz.OpenSubKey(id)
                    suyo = String.Equals(CStr(k.GetValue("Programa")), programa, StringComparison.OrdinalIgnoreCase)
                End Using
                If suyo Then raiz.DeleteSubKeyTree(id)
            Next
        End Using
    End Sub

    ''' <summary>Lets messages flow (timers, shown forms) until the condition holds or the time passes.</summary>
    Friend Sub Bombear(segundos As Double, Optional hasta As Func(Of Boolean) = Nothing)
        Dim reloj As Stopwatch = Stopwatch.StartNew()
        Do While reloj.Elapsed.TotalSeconds < segundos AndAlso (hasta Is Nothing OrElse Not hasta())
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>A control or field of a form or class that the test cannot name directly (Friend, Private).</summary>
    Friend Function Miembro(Of T)(objeto As Object, nombre As String) As T
        Dim banderas As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
        Dim p As PropertyInfo = objeto.GetType.GetProperty(nombre, banderas)
        If p IsNot Nothing Then Return CType(p.GetValue(objeto, Nothing), T)
        Return CType(objeto.GetType.GetField(nombre, banderas).GetValue(objeto), T)
    End Function

    Friend Function Controles(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(h) {h}.Concat(Controles(h)))
    End Function

    ''' <summary>The user clicks a button of the dialog's status bar: Aceptar (True) or Cancelar (False).</summary>
    Friend Sub Pulsar(f As Form, aceptar As Boolean)
        For Each barra As StatusStrip In Controles(f).OfType(Of StatusStrip)()
            For Each item As ToolStripItem In barra.Items
                If UCase(CStr(item.Tag)) = UCase(aceptar.ToString) Then
                    item.PerformClick()
                    Exit Sub
                End If
            Next
        Next
        Throw New InvalidOperationException("no button in " & f.Name)
    End Sub

    ''' <summary>The user takes a trial run in the licence notice (its Demo button).</summary>
    Friend Sub AceptarPrueba(f As EvteTro.MensajeRegistro)
        CType(f.Controls.Find("Demo", True)(0), Button).PerformClick()
    End Sub

    ''' <summary>A result buffer as "(code value) ..." for comparing.</summary>
    Friend Function Valores(r As Object) As String
        Return String.Join(" ", CType(r, Autodesk.AutoCAD.DatabaseServices.ResultBuffer).AsArray().Select(Function(v) v.TypeCode & " " & Convert.ToString(v.Value)))
    End Function
End Module

''' <summary>
''' The user at the screen: while dialogs are up, a timer on the test's thread acts on the top visible form with the
''' first action written for its type (each action once).
''' </summary>
Friend NotInheritable Class Usuario
    Implements IDisposable
    Private WithEvents reloj As New Timer With {.Interval = 150}
    Private ReadOnly acciones As New List(Of Func(Of Form, Boolean))

    Public Sub New()
        reloj.Start()
    End Sub

    Public Sub Cuando(Of T As Form)(accion As Action(Of T))
        acciones.Add(Function(f)
                         If Not TypeOf f Is T Then Return False
                         accion(CType(f, T))
                         Return True
                     End Function)
    End Sub

    ''' <summary>Closes a message box (the forms of MsgBox).</summary>
    Public Sub CuandoMensaje()
        acciones.Add(Function(f)
                         If Not f.GetType.Name.Contains("MessageBox") Then Return False
                         f.Close()
                         Return True
                     End Function)
    End Sub

    Public ReadOnly Property Pendientes As Integer
        Get
            Return acciones.Count
        End Get
    End Property

    Private Sub reloj_Tick(sender As Object, e As EventArgs) Handles reloj.Tick
        Dim f As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Visible)
        If f Is Nothing Then Exit Sub
        For Each a As Func(Of Form, Boolean) In acciones.ToList()
            If a(f) Then
                acciones.Remove(a)
                Exit Sub
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        reloj.Dispose()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
        Next
    End Sub
End Class
