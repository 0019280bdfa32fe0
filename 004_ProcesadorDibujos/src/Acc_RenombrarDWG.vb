''' <summary>
''' Enables each rename option's input only while its checkbox is ticked: every CheckedChanged
''' handler calls refrescar, which copies the Checked state of Sustituir, PrefijoOn, SufijoOn and
''' NumerarOn onto their panel or text box.
''' </summary>
Public Class Acc_RenombrarDWG


    ''' <summary>
    ''' Each Enabled value comes from the current Checked state, so repeated calls in any order give
    ''' the same result.
    ''' </summary>
    Public Sub refrescar()
        PanelSustituir.Enabled = Me.Sustituir.Checked
        Me.Prefijo.Enabled = Me.PrefijoOn.Checked
        Me.Sufijo.Enabled = Me.SufijoOn.Checked
        Me.PanelNumerar.Enabled = Me.NumerarOn.Checked

        Text = "Renombrar-los-dibujos-carpeta"

    End Sub

    Private Sub SufijoOn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SufijoOn.CheckedChanged
        refrescar()
    End Sub

    Private Sub Sufijo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sufijo.TextChanged

    End Sub

    Private Sub PrefijoOn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrefijoOn.CheckedChanged
        refrescar()
    End Sub

    Private Sub NumerarOn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumerarOn.CheckedChanged
        refrescar()
    End Sub

    Private Sub Sustituir_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sustituir.CheckedChanged
        refrescar()
    End Sub

    Public Sub New()
        InitializeComponent()
        ' Set after InitializeComponent, which creates the form's controls.
        Idiomas1.CaminoDialogo = "Nomenclaturas/Renombrar"


    End Sub

  
End Class
