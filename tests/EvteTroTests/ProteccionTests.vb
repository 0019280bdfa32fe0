Imports Microsoft.Win32
Imports EvteTro

' The Timers below walk Application.OpenForms, which every thread shares: no other test may show
' or close a form meanwhile.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' The licence check (ProteccionPlus) behind the machine-licence stand-in: no key is ever accepted,
' the trial runs are counted. The modal MensajeRegistro dialog is driven by a Timer.
Public Class ProteccionTests

    Private Const Protect As String = "SOFTWARE\Sie-arkitectura\Protect\"

    ' Runs the check while a Timer answers the MensajeRegistro dialog: Demo when it is enabled,
    ' otherwise the window is closed. Each dialog seen adds whether Demo was enabled. The dialog sets
    ' Demo and its message in Shown, after it turns visible: the Timer waits for the message.
    Private Shared Function Chequeo(ByVal p As ProteccionPlus, ByVal programa As String, ByVal ejecuciones As Integer, ByVal vistos As List(Of Boolean)) As Boolean
        Dim reloj As New Timer With {.Interval = 100}
        AddHandler reloj.Tick,
            Sub()
                For Each f As Form In Application.OpenForms
                    If TypeOf f Is MensajeRegistro AndAlso f.Visible AndAlso Mostrado(f, programa) Then
                        reloj.Stop()
                        Dim demo As Button = CType(f.Controls.Find("Demo", True)(0), Button)
                        vistos.Add(demo.Enabled)
                        If demo.Enabled Then demo.PerformClick() Else f.Close()
                        Exit For
                    End If
                Next
            End Sub
        reloj.Start()
        Try
            Return p.ChequeoProteccion(programa, Nothing, ejecuciones)
        Finally
            reloj.Dispose()
        End Try
    End Function

    Private Shared Function Mostrado(ByVal f As Form, ByVal programa As String) As Boolean
        Return f.Controls.Find("Elmensaje", True)(0).Text.StartsWith(programa.ToUpper)
    End Function

    Private Shared Sub BorroRegistro(ByVal p As ProteccionPlus, ByVal programa As String)
        Registry.CurrentUser.DeleteSubKeyTree(Protect & programa, False)
        If p.IdentificadorVersionDemo IsNot Nothing Then Registry.CurrentUser.DeleteSubKeyTree("Software\MachineProtect\" & p.IdentificadorVersionDemo, False)
    End Sub

    <Fact>
    Public Sub SinRegistroCuentaLasEjecucionesYNiegaAlAgotarlas()
        Dim programa As String = "Prueba-" & Guid.NewGuid.ToString("N")
        Dim p As New ProteccionPlus
        Dim vistos As New List(Of Boolean)
        Try
            Assert.True(Chequeo(p, programa, 2, vistos))
            Assert.True(p.isDemostracion)
            Assert.True(Chequeo(p, programa, 2, vistos))
            Assert.False(Chequeo(p, programa, 2, vistos))
            Assert.False(p.isDemostracion)
            Assert.Equal(New Boolean() {True, True, False}, vistos.ToArray)
            Assert.False(String.IsNullOrEmpty(p.IdentificadorVersionDemo))
        Finally
            BorroRegistro(p, programa)
        End Try
    End Sub

    <Fact>
    Public Sub UnRegistroEscritoEnProtectSigueSinValer()
        Dim programa As String = "Prueba-" & Guid.NewGuid.ToString("N")
        Dim p As New ProteccionPlus
        Dim vistos As New List(Of Boolean)
        Try
            Using k As RegistryKey = Registry.CurrentUser.CreateSubKey(Protect & programa)
                k.SetValue("Comentario", "A1B2-C3D4-E5F6")
            End Using
            ' Not registered: the trial notice comes up, and with no trial runs the check refuses.
            Assert.False(Chequeo(p, programa, 0, vistos))
            Assert.Equal(New Boolean() {False}, vistos.ToArray)
        Finally
            BorroRegistro(p, programa)
        End Try
    End Sub

    ' Registro in the trial notice opens RegistroAplicaciones; the code typed there is refused
    ' (message), nothing is stored, and the notice comes back until it is closed.
    <Fact>
    Public Sub ElCodigoDelRegistroNoSeAceptaYNoSeGuarda()
        Dim programa As String = "Prueba-" & Guid.NewGuid.ToString("N")
        Dim p As New ProteccionPlus
        Dim avisos, mensajes As Integer
        Dim aceptado As Boolean
        Dim reloj As New Timer With {.Interval = 100}
        AddHandler reloj.Tick,
            Sub()
                Dim arriba As Form = Nothing
                For Each f As Form In Application.OpenForms
                    If f.Visible Then arriba = f
                Next
                If arriba Is Nothing Then Exit Sub
                If TypeOf arriba Is MensajeRegistro Then
                    If Not Mostrado(arriba, programa) Then Exit Sub
                    avisos += 1
                    If avisos = 1 Then CType(arriba.Controls.Find("Registro", True)(0), Button).PerformClick() Else arriba.Close()
                ElseIf TypeOf arriba Is RegistroAplicaciones Then
                    Dim barra As StatusStrip = CType(arriba.Controls.Find("Barra", True)(0), StatusStrip)
                    If Not aceptado Then
                        aceptado = True
                        arriba.Controls.Find("Programa", True)(0).Text = programa
                        arriba.Controls.Find("Codigo", True)(0).Text = "A1B2-C3D4-E5F6"
                        ' After this Tick returns: the refusal message is modal. Once only: a Tick
                        ' may come before that message shows.
                        arriba.BeginInvoke(New Action(Sub() barra.Items("Aceptar").PerformClick()))
                    ElseIf mensajes > 0 Then
                        barra.Items("Cancelar").PerformClick()
                    End If
                Else
                    mensajes += 1
                    arriba.Close()
                End If
            End Sub
        reloj.Start()
        Try
            Assert.False(p.ChequeoProteccion(programa, Nothing, 5))
            Assert.Equal(2, avisos)
            Assert.Equal(1, mensajes)
            Assert.Null(Registry.CurrentUser.OpenSubKey(Protect & programa))
        Finally
            reloj.Dispose()
            BorroRegistro(p, programa)
        End Try
    End Sub

End Class
