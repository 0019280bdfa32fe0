' Host example for the AutoCAD stand-in: it does the CAD program's part for an add-in, which is its start here.
'   mono AutoCADHost.exe <add-in.dll> [drawing ...] [options] [-- <name> [arguments ...]]
' Opens each drawing as a document (the last one active), loads the add-in, calls Initialize on its
' IExtensionApplication classes, calls the LispFunction / CommandMethod <name> (one instance per class and
' document) with a ResultBuffer made from the arguments (Nothing when there are none), prints the result, runs a
' message loop while the add-in's forms or timers live, then prints each document's command log.
' Options:  -limite:<s>  longest message loop (default 30)     -punto:x,y,z  answer to a point prompt
'           -entidad:<handle>[@x,y,z]  answer to an entity prompt          -intro / -cancelar  Enter / cancel
'           -seleccion:<handle>,...  objects selected before the call (pickfirst set of the active drawing)
'           -menu:<text>  right-click over the selection (raises the menus' Popup) and click the item with that text
Imports System.Globalization
Imports System.Reflection
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.Runtime
Imports Stand = AutoCADStandIn.Anfitrion

Public Module Anfitrion

    <STAThread>
    Public Function Main(args As String()) As Integer
        Dim corte As Integer = Array.IndexOf(args, "--")
        Dim antes As String() = If(corte < 0, args, args.Take(corte).ToArray())
        Dim llamada As String() = If(corte < 0, {}, args.Skip(corte + 1).ToArray())
        If antes.Length = 0 Then
            Console.Error.WriteLine("mono AutoCADHost.exe <add-in.dll> [drawing ...] [options] [-- <name> [arguments ...]]")
            Return 2
        End If

        Dim limite As Double = 30
        Dim menu As String = Nothing
        Dim seleccion As New List(Of Long)
        Dim dibujos As New List(Of String)
        For Each a As String In antes.Skip(1)
            Dim valor As String = If(a.Contains(":"), a.Substring(a.IndexOf(":"c) + 1), "")
            Select Case If(a.Contains(":"), a.Substring(0, a.IndexOf(":"c)), a).ToLowerInvariant
                Case "-limite" : limite = Double.Parse(valor, CultureInfo.InvariantCulture)
                Case "-punto" : Stand.AgregarRespuesta(valor)
                Case "-entidad" : Stand.AgregarRespuesta("#" & valor)
                Case "-intro" : Stand.AgregarRespuesta("")
                Case "-cancelar" : Stand.AgregarRespuesta("*cancel*")
                Case "-seleccion" : seleccion.AddRange(valor.Split(","c).Select(Function(h) CLng(h)))
                Case "-menu" : menu = valor
                Case Else : dibujos.Add(a)
            End Select
        Next

        For Each d As String In dibujos
            Stand.AbrirDocumento(d)
        Next
        Dim doc As Document = Application.DocumentManager.MdiActiveDocument
        If doc IsNot Nothing Then Stand.Preseleccionar(doc, seleccion)

        Dim complemento As Assembly = Assembly.LoadFrom(IO.Path.GetFullPath(antes(0)))
        Dim tipos As Type() = complemento.GetTypes()
        Dim instancias As New Dictionary(Of String, Object)
        Dim extensiones As New List(Of IExtensionApplication)
        For Each t As Type In tipos
            If GetType(IExtensionApplication).IsAssignableFrom(t) AndAlso Not t.IsAbstract Then
                Dim ext As IExtensionApplication = CType(Activator.CreateInstance(t), IExtensionApplication)
                ext.Initialize()
                extensiones.Add(ext)
            End If
        Next

        Dim salida As Integer = 0
        If llamada.Length > 0 Then
            salida = Llamar(tipos, llamada, doc, instancias)
        End If

        If menu IsNot Nothing Then
            Dim items As List(Of Autodesk.AutoCAD.Windows.MenuItem) = Stand.MostrarMenu(doc)
            Console.WriteLine("menu: " & String.Join(" | ", items.Select(Function(i) i.Text)))
            Dim elegido = items.FirstOrDefault(Function(i) i.Text = menu)
            If elegido Is Nothing Then
                Console.WriteLine("menu: no item """ & menu & """")
                salida = 1
            Else
                Stand.PulsarMenu(elegido)
            End If
        End If

        ' The add-in's windows and timers live on: keep the messages flowing until they end or the limit passes.
        Dim reloj As Stopwatch = Stopwatch.StartNew()
        Do While reloj.Elapsed.TotalSeconds < limite AndAlso (Windows.Forms.Application.OpenForms.Count > 0 OrElse HayRelojes(instancias.Values))
            Windows.Forms.Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop

        For Each ext As IExtensionApplication In extensiones
            ext.Terminate()
        Next
        For Each d As Document In Application.DocumentManager
            For Each orden As String In Stand.Ordenes(d)
                Console.WriteLine("command " & IO.Path.GetFileName(d.Name) & ": " & orden.Replace(vbCr, "\r").Replace(vbLf, "\n"))
            Next
        Next
        Return salida
    End Function

    ''' <summary>Calls the entry point with that LispFunction / CommandMethod name and prints what it returns.</summary>
    Private Function Llamar(tipos As Type(), llamada As String(), doc As Document, instancias As Dictionary(Of String, Object)) As Integer
        Dim nombre As String = llamada(0)
        For Each t As Type In tipos
            For Each m As MethodInfo In t.GetMethods(BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.Static)
                Dim lisp As LispFunctionAttribute = m.GetCustomAttributes(Of LispFunctionAttribute)().FirstOrDefault(Function(a) a.GlobalName.Equals(nombre, StringComparison.OrdinalIgnoreCase))
                Dim orden As CommandMethodAttribute = m.GetCustomAttributes(Of CommandMethodAttribute)().FirstOrDefault(Function(a) a.GlobalName.Equals(nombre, StringComparison.OrdinalIgnoreCase))
                If lisp Is Nothing AndAlso orden Is Nothing Then Continue For

                Dim objeto As Object = Nothing
                If Not m.IsStatic Then
                    Dim clave As String = t.FullName & "|" & If(doc Is Nothing, "", doc.Name)
                    If Not instancias.TryGetValue(clave, objeto) Then
                        objeto = Activator.CreateInstance(t)
                        instancias.Add(clave, objeto)
                    End If
                End If
                Dim argumentos As Object() = {}
                If m.GetParameters().Length = 1 Then
                    argumentos = {If(llamada.Length > 1, Buffer(llamada.Skip(1)), Nothing)}
                End If
                Try
                    Dim r As Object = m.Invoke(objeto, argumentos)
                    Console.WriteLine(nombre & " => " & If(r Is Nothing, "nil", r.ToString))
                    Return 0
                Catch ex As TargetInvocationException
                    Console.WriteLine(nombre & " failed: " & ex.InnerException.ToString)
                    Return 1
                End Try
            Next
        Next
        Console.WriteLine("no LispFunction or CommandMethod named " & nombre)
        Return 1
    End Function

    ''' <summary>The arguments as LISP passes them: whole numbers as Int16 (Int32 when larger), reals as Double, the rest as text.</summary>
    Private Function Buffer(valores As IEnumerable(Of String)) As ResultBuffer
        Dim rb As New ResultBuffer
        For Each v As String In valores
            Dim entero As Integer, real As Double
            If Integer.TryParse(v, NumberStyles.Integer, CultureInfo.InvariantCulture, entero) Then
                If entero >= Short.MinValue AndAlso entero <= Short.MaxValue Then
                    rb.Add(New TypedValue(LispDataType.Int16, CShort(entero)))
                Else
                    rb.Add(New TypedValue(LispDataType.Int32, entero))
                End If
            ElseIf Double.TryParse(v, NumberStyles.Float, CultureInfo.InvariantCulture, real) Then
                rb.Add(New TypedValue(LispDataType.Double, real))
            Else
                rb.Add(New TypedValue(LispDataType.Text, v))
            End If
        Next
        Return rb
    End Function

    ''' <summary>True while an instance of the add-in holds an enabled WinForms timer.</summary>
    Private Function HayRelojes(instancias As IEnumerable(Of Object)) As Boolean
        For Each o As Object In instancias
            For Each c As FieldInfo In o.GetType.GetFields(BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
                Dim r As Windows.Forms.Timer = TryCast(c.GetValue(o), Windows.Forms.Timer)
                If r IsNot Nothing AndAlso r.Enabled Then Return True
            Next
        Next
        Return False
    End Function
End Module
