''' <summary>
''' Lets the user turn four shading options (scale, rotation, pattern, color) on or off, with each
''' check box enabling or disabling its own panel. Every check-box change and the form's Shown event
''' call refrescar, which keeps all four panels in step.
''' </summary>
Public Class Acc_Sombreados

    ''' <summary>
    ''' Sets all four panels from their check boxes at once, so any handler can call it no matter
    ''' which box changed.
    ''' </summary>
    Public Sub refrescar()
        PanelEscala.Enabled = EscalaOn.Checked
        PanelRotacion.Enabled = RotacionOn.Checked
        PanelPatron.Enabled = PatronOn.Checked
        PanelColor.Enabled = ColorOn.Checked
        Me.Text = "Sombreado"
    End Sub

    Private Sub EscalaOn_CheckedChanged(ByVal e As System.Object, ByVal o As System.EventArgs) Handles EscalaOn.CheckedChanged
        refrescar()
    End Sub

    Private Sub RotacionOn_CheckedChanged(ByVal e As System.Object, ByVal o As System.EventArgs) Handles RotacionOn.CheckedChanged
        refrescar()
    End Sub

    Private Sub PatronOn_CheckedChanged(ByVal e As System.Object, ByVal o As System.EventArgs) Handles PatronOn.CheckedChanged
        refrescar()
    End Sub

    Private Sub ColorOn_CheckedChanged(ByVal e As System.Object, ByVal o As System.EventArgs) Handles ColorOn.CheckedChanged
        refrescar()
    End Sub

    ''' <summary>
    ''' Applies the starting check states when the form first appears, before the user changes
    ''' anything.
    ''' </summary>
    Private Sub Acc_Sombreados_Shown(ByVal e As System.Object, ByVal o As System.EventArgs) Handles Me.Shown
        refrescar()
    End Sub

    Public Sub New()
        MyBase.New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Idiomas1.CaminoDialogo = "Obsoletos\Acciones Sombreados"
    End Sub
End Class
