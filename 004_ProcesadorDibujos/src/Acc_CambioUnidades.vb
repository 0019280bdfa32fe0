Public Class Acc_CambioUnidades
    Sub refrescar()
        ' With no selection SelectedItem is Nothing, which & turns into an empty string, so the
        ' title still builds.
        Me.Text = "Cambio de " & Actual.SelectedItem & " a " & Nuevo.SelectedItem
    End Sub
    Private Sub Actual_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Actual.SelectedIndexChanged
        refrescar()
    End Sub

    Private Sub Nuevo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nuevo.SelectedIndexChanged
        refrescar()
    End Sub
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Idiomas1.CaminoDialogo = "sistema.pdf"
    End Sub
End Class
