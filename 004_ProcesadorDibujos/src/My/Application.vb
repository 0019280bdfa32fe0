Namespace My
    ''' <summary>
    ''' El arranque: abre Acciones como diálogo, con la acción del primer argumento si lo hay
    ''' (mono ProcesadorDibujos.exe [acción]), y termina al cerrarlo.
    ''' </summary>
    Partial Friend Class MyApplication
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            Dim ventana As New Acciones
            If e.CommandLine.Count > 0 Then
                ventana.AccionAEjecutar = e.CommandLine(0)
            End If
            Dim resultado As DialogResult = New EvteTro.Utilidades.Dialogos().ShowDialogo(ventana, False)
            End
        End Sub
    End Class
End Namespace
