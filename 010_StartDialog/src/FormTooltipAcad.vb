''' <summary>
''' Clicking LinkLabel2 raises BotonMarcado with the control's name and the value "1", so
''' subscribers learn of the click through that event.
''' </summary>
Public Class FormTooltipAcad

    Public Event BotonMarcado(ByVal boton As String, ByVal valor As String)

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        RaiseEvent BotonMarcado("LinkLabel2", "1")
    End Sub


End Class
