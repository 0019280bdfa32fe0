' Form whose directory panel is enabled only for PUEBLO destinations, captioned for exporting to a
' file.
Option Explicit On
Option Strict On

Public Class Acc_ExportarDibujo

  Public Sub refrescar()
    Me.PanelDirectorio.Enabled = Me.Destino._ARK_Valor.Contains("PUEBLO")
    Me.Text = "EXPORTAR A ARCHIVO"
  End Sub

  Public Sub New()
    MyBase.New() 'lamada obligatoria 
    Me.InitializeComponent()
  
    ' Set after InitializeComponent, which creates Idiomas1.
    Me.Idiomas1.CaminoDialogo = "PROCESAR.Menus"
  End Sub

End Class
