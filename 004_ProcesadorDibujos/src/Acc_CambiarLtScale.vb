' Recomputes which inputs of this ltScale dialog are enabled whenever it is first shown, the
' Presentaciones box is toggled or Sistema raises an option change; all three paths run refrescar.
Partial Public Class Acc_CambiarLtScale
   Sub refrescar()
      Me.Panel1.Enabled = Me.Presentaciones.Checked
      ' Each input is enabled only while _ARK_Valor contains its keyword, so both, one or neither
      ' may be active.
      Me.factor.Enabled = Me.Sistema._ARK_Valor.Contains("Factor")
      Me.escala.Enabled = Me.Sistema._ARK_Valor.Contains("Escala")
      Me.Text = "Cambiar la escala de los elementos (ltScale)"
   End Sub

   Private Sub Sistema_OpcionMarcada(ByVal e As String) Handles Sistema.OpcionMarcada
      refrescar()
   End Sub

   Private Sub Presentaciones_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Presentaciones.CheckedChanged
      refrescar()
   End Sub

   Private Sub Acc_CambiarLtScale_Shown(sender As Object, e As EventArgs) Handles Me.Shown
      refrescar()
   End Sub

   Public Sub New()

      ' Llamada necesaria para el Diseñador.
      InitializeComponent()

      ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
      Idiomas1.CaminoDialogo = _ECM_PATH_ACCIONES & _PATH_CONFIGURAR_ACCIONES
   End Sub
End Class
