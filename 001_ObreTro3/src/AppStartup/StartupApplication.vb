Imports EvteTro.Utilidades
Imports ObreTro_3

Namespace AppStartup
Partial Friend Class StartupApplication
	Inherits Global.Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase
	
	''' <summary>
	''' Separator to put back on shutdown or after an unhandled exception.
	''' </summary>
	Dim mDecimal As String

	<Global.System.STAThread()> _
	Friend Shared Sub Main(ByVal e As String())
		Application.SetCompatibleTextRenderingDefault(UseCompatibleTextRendering)
		Call New StartupApplication().Run(e)
	End Sub

	Public Sub New()
		MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
		Me.IsSingleInstance = False
		Me.EnableVisualStyles = True
		Me.SaveMySettingsOnExit = True
		Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
	End Sub

	Protected Overrides Sub OnCreateMainForm()
		Me.MainForm = GEN_Traduce
	End Sub

	Private Sub MyApplication_Shutdown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shutdown
		Dim num As New Numeros
        num.DecimalSeparator = mDecimal
    End Sub

    ''' <summary>
    ''' Restore on a crash too, so the dot setting is not left behind.
    ''' </summary>
    Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
        Dim num As New Numeros
        num.DecimalSeparator = mDecimal
	End Sub
	
	Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
		
		Dim frmPantalla As Form
        Dim bPrueba As Boolean
        Dim obj As Object
		
		Dim num As New Numeros
		mDecimal = num.DecimalSeparator
		num.DecimalSeparator = "."
		
		obj = CreateObject("WScript.Shell")
		' Pressing Num Lock twice leaves its state as it was before.
		obj.SendKeys("{NUMLOCK}", "")
		obj.SendKeys("{NUMLOCK}", "")
		obj = Nothing
		
        bPrueba = False
		
		Dim sComando As String = ""
		If e.CommandLine.Count > 0 Then
			sComando = e.CommandLine(0)
		End If
		
		' A missing or unknown switch leaves frmPantalla Nothing, so no dialog opens and the app
		' still ends below.
		Select Case sComando
			Case "/Traduce"
				frmPantalla = GEN_Traduce
			Case "/Acapa"
				frmPantalla = BLO_Acapa
			Case "/Acotar"
				frmPantalla = TOP_Acotar
			Case "/Rotular"
				frmPantalla = LAY_Rotular
		End Select
		
        If bPrueba = False Then
            num.DecimalSeparator = "."
        End If
        If frmPantalla IsNot Nothing Then
            Dim myDialog1 = New Dialogos()
            Dim resultado As DialogResult = myDialog1.ShowDialogo(frmPantalla, bPrueba)
        End If
        If bPrueba = False Then
            ' Restore here because End on the next line stops the process at once, without raising
            ' Shutdown.
            num.DecimalSeparator = mDecimal
            End
        End If
    End Sub
End Class
End Namespace
