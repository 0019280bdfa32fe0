Imports Microsoft.Win32
Imports EvteTro

''' <summary>
''' What the tests share: showing a form as the start builds it, pressing its status bar,
''' answering the message and input boxes it opens, and the registry keys the dialogs use.
''' </summary>
Module Ayudas
    <STAThread()>
    Sub Main(ByVal args As String())
        ' "sep" writes the decimal separator, "sep x" sets it (run in a child with its own HOME).
        Dim numeros As New Utilidades.Numeros
        If args.Length > 1 Then numeros.DecimalSeparator = args(1) Else Console.WriteLine(numeros.DecimalSeparator)
    End Sub

    ''' <summary>
    ''' Runs programa (an exe) under mono with HOME in carpeta; gives its exit code and output.
    ''' </summary>
    Function Lanzo(ByVal programa As String, ByVal carpeta As String, ParamArray args As String()) As Tuple(Of Integer, String)
        Dim info As New ProcessStartInfo("mono", """" & programa & """ " & String.Join(" ", args)) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        info.EnvironmentVariables("HOME") = carpeta
        Using p = Process.Start(info)
            Dim salida = p.StandardOutput.ReadToEndAsync()
            Dim errores = p.StandardError.ReadToEndAsync()
            Assert.True(p.WaitForExit(60000), "the program did not end")
            Return Tuple.Create(p.ExitCode, salida.Result & errores.Result)
        End Using
    End Function

    ''' <summary>
    ''' Shows the form without blocking and lets its Load and Shown handlers run.
    ''' </summary>
    Sub Muestro(ByVal frm As Form)
        ' A box the test does not answer (Contesto) is closed and fails the test at the next Espero.
        Dim guarda As New Timer With {.Interval = 200}
        AddHandler guarda.Tick,
            Sub()
                If Contestando Then Return
                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If Not f.Modal OrElse Not f.Visible Then Continue For
                    Dim texto = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                    SyncLock Fallos
                        Fallos.Add(New InvalidOperationException("box opened: " & f.Text & ": " & If(texto Is Nothing, "", CStr(texto.GetValue(f)))))
                    End SyncLock
                    f.Close()
                Next
            End Sub
        AddHandler frm.Disposed, Sub() guarda.Dispose()
        guarda.Start()
        frm.Show()
        Espero()
    End Sub

    Private ReadOnly Fallos As New List(Of Exception)
    Private Enganchado, Contestando As Boolean

    ''' <summary>
    ''' Lets the form's events run. An exception in one of its handlers fails the test here (instead
    ''' of Mono's modal exception dialog, which nothing would close).
    ''' </summary>
    Sub Espero()
        If Not Enganchado Then
            Enganchado = True
            AddHandler Application.ThreadException,
                Sub(s, e)
                    SyncLock Fallos
                        Fallos.Add(e.Exception)
                    End SyncLock
                End Sub
        End If
        For i As Integer = 1 To 10
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Next
        SyncLock Fallos
            If Fallos.Count > 0 Then
                Dim fallo As Exception = Fallos(0)
                Fallos.Clear()
                Throw New InvalidOperationException("an event handler of the form failed", fallo)
            End If
        End SyncLock
    End Sub

    ''' <summary>
    ''' Presses OK (True) or Cancel (False) on the form's status bar, as the user does.
    ''' </summary>
    Sub Pulso(ByVal frm As Form, ByVal ok As Boolean)
        Dim tira As StatusStrip = Busco(Of StatusStrip)(Busco(Of BarraEstado)(frm))
        For Each item As ToolStripItem In tira.Items
            If UCase(CStr(item.Tag)) = If(ok, "TRUE", "FALSE") Then item.PerformClick() : Exit For
        Next
        Espero()
    End Sub

    Function Busco(Of T As Control)(ByVal padre As Control) As T
        For Each hijo As Control In padre.Controls
            If TypeOf hijo Is T Then Return DirectCast(hijo, T)
            Dim r As T = Busco(Of T)(hijo)
            If r IsNot Nothing Then Return r
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Runs accion while answering every modal box it opens: texto goes into the box's text field
    ''' (when given), then its default button is pressed. Gives the captions of the boxes seen.
    ''' </summary>
    Function Contesto(ByVal accion As Action, Optional ByVal texto As String = Nothing) As List(Of String)
        Dim vistos As New List(Of String)
        Contestando = True
        Dim reloj As New Timer With {.Interval = 100}
        AddHandler reloj.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If Not f.Modal OrElse Not f.Visible Then Continue For
                    vistos.Add(f.Text)
                    Dim caja As TextBox = Busco(Of TextBox)(f)
                    If texto IsNot Nothing AndAlso caja IsNot Nothing Then caja.Text = texto
                    Dim boton As IButtonControl = f.AcceptButton
                    If boton Is Nothing Then
                        boton = f.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.DialogResult = DialogResult.OK OrElse b.DialogResult = DialogResult.Yes)
                    End If
                    If boton IsNot Nothing Then boton.PerformClick() Else f.Close()
                Next
            End Sub
        reloj.Start()
        Try
            accion()
        Finally
            reloj.Stop()
            reloj.Dispose()
            Contestando = False
        End Try
        Return vistos
    End Function

    ''' <summary>
    ''' Raises a control's own event, as its menu or list would, so the form's handlers run.
    ''' </summary>
    Sub Disparo(ByVal control As Object, ByVal evento As String, ParamArray args As Object())
        Dim campo = control.GetType().GetField(evento & "Event", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim delegado = CType(campo.GetValue(control), [Delegate])
        If delegado IsNot Nothing Then delegado.DynamicInvoke(args)
        Espero()
    End Sub

    ''' <summary>
    ''' Names and data of the values under an HKEY_CURRENT_USER key, in the registry's order.
    ''' </summary>
    Function Valores(ByVal clave As String) As List(Of String)
        Dim lista As New List(Of String)
        Using k As RegistryKey = Registry.CurrentUser.OpenSubKey(clave)
            If k IsNot Nothing Then
                For Each n As String In k.GetValueNames()
                    lista.Add(n & "=" & CStr(k.GetValue(n)))
                Next
            End If
        End Using
        Return lista
    End Function

    Sub Escribo(ByVal clave As String, ParamArray nombresDatos As String())
        Using k As RegistryKey = Registry.CurrentUser.CreateSubKey(clave)
            For i As Integer = 0 To nombresDatos.Length - 1 Step 2
                k.SetValue(nombresDatos(i), nombresDatos(i + 1))
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Removes the HKEY_CURRENT_USER keys a test has made the dialogs write.
    ''' </summary>
    Sub Borro(ParamArray claves As String())
        For Each c As String In claves
            Registry.CurrentUser.DeleteSubKeyTree(c, False)
        Next
    End Sub
End Module
