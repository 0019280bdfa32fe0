Imports EvteTro.Utilidades

' GEN_TraduceTests and TOP_AcotarTests show forms: two threads showing forms at once crash Mono's
' X11 driver, so the test classes run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the 001 program's own start in this process, since its End stops the process:
''' "run /switch" starts it with a timer that writes the dialog it opens and the separator seen
''' meanwhile, then closes the dialog; "sep" writes the decimal separator, "sep x" sets it.
''' </summary>
Module Lanzador
    <STAThread()>
    Sub Main(ByVal args As String())
        If args(0) = "sep" Then
            Dim num As New Numeros
            If args.Length > 1 Then num.DecimalSeparator = args(1) Else Console.WriteLine(num.DecimalSeparator)
            Return
        End If
        Dim reloj As New Timer With {.Interval = 200}
        AddHandler reloj.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       If Not f.Visible Then Continue For
                                       reloj.Stop()
                                       Console.WriteLine("form " & f.GetType().Name & " " & New Numeros().DecimalSeparator)
                                       f.Close()
                                       Exit For
                                   Next
                               End Sub
        reloj.Start()
        GetType(ObreTro_3.TOP_Acotar).Assembly.EntryPoint.Invoke(Nothing, New Object() {args.Skip(1).ToArray()})
    End Sub

    ''' <summary>
    ''' Runs this program in a child process under mono, with HOME (registry and separator) in carpeta.
    ''' </summary>
    Function Lanzo(ByVal carpeta As String, ParamArray args As String()) As String
        Dim info As New ProcessStartInfo("mono", """" & GetType(Lanzador).Assembly.Location & """ " & String.Join(" ", args)) With {
            .UseShellExecute = False, .RedirectStandardOutput = True}
        info.EnvironmentVariables("HOME") = carpeta
        Using p = Process.Start(info)
            Dim salida = p.StandardOutput.ReadToEndAsync()
            Assert.True(p.WaitForExit(60000), "the start did not end")
            Return salida.Result
        End Using
    End Function
End Module
