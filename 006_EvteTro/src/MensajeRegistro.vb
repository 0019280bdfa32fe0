''' <summary>
''' Shows how many consultations a program has left and lets the user either register or continue in
''' demo mode. The caller sets Programa, NumeroEjecuciones and NumeroDisponible before showing the
''' form, and the Shown handler builds the message and enables or disables the demo button from
''' them. Each button sets the Registrar and demostracion flags, which stay readable as public
''' fields, then closes the window through BarraSuperior with Ok.
''' </summary>
Public Class MensajeRegistro

    Public BarraSuperior As BarraSuperior
    Sub New()
        ' Llamada requerida por el diseñador.
        InitializeComponent()

        ' The same path is given to Idiomas1 and BarraSuperior, so both look up this dialog's
        ' texts under one key.
        Dim camino As String = "EvteTro\dialogos\MensajeRegistro"
        Idiomas1.CaminoDialogo = camino
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        BarraSuperior = New BarraSuperior(Me, camino, EvteTro.BarraSuperior.tipoForm.Normal, Nothing, True, True, Nothing)

    End Sub
    Public MensajeTexto As String
    Public Registrar As Boolean = False
    Public NumeroDisponible As Integer
    Public NumeroEjecuciones As Integer
    Public Programa As String
    Public demostracion As Boolean = False
    Private Sub Form2_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Demo is blocked only when runs exceed the allowance: 5 runs of 4 disables it, while 4 of
        ' 4 keeps it enabled. Programa must be set before showing, since ToUpper is called on it.
        If NumeroEjecuciones > NumeroDisponible Then
            Demo.Enabled = False
            Elmensaje.Text = Programa.ToUpper & " - " & Idiomas1.msg(1, "no te quedan consultas\n ")
        Else
            Elmensaje.Text = Programa.ToUpper & " - " & NumeroEjecuciones & Idiomas1.msg(2, "Aún tienes ") & NumeroDisponible & Idiomas1.msg(3, " consultas de ")

            Demo.Enabled = True
        End If
    End Sub

    Private Sub Registro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Registro.Click
        Registrar = True
        BarraSuperior.CerrarVentana(EvteTro.BarraSuperior.BotonMarcado.Ok, False, "")
    End Sub
    Private Sub Demo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Demo.Click
        ' Cleared here as well as setting demostracion, so a demo choice never also reports
        ' registration.
        Registrar = False
        demostracion = True

        BarraSuperior.CerrarVentana(EvteTro.BarraSuperior.BotonMarcado.Ok, False, "")
    End Sub
End Class
