Partial Class MenusSeleccion
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TabMenusSeleccion As System.Windows.Forms.TabControl
    Friend WithEvents TabSeleccion As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBoxLimpiarSeleccion As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSeleccionLote As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSeleccionRectangular As System.Windows.Forms.PictureBox
    Friend WithEvents TabGeneradorTiendas As System.Windows.Forms.TabPage
    Friend WithEvents BarraNumericaUnidadCultivo As System.Windows.Forms.TrackBar
    Friend WithEvents BarraNumeliaNombreVariable As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar3 As System.Windows.Forms.TrackBar
    Friend WithEvents PictureBoxFilaColumnas As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBoxTiendas As System.Windows.Forms.ComboBox
    Friend WithEvents LabelNumeliaNombreVariable As System.Windows.Forms.Label
    Friend WithEvents LabelNumericaUnidadCultivo As System.Windows.Forms.Label
    Friend WithEvents LabelExportandoTienda As System.Windows.Forms.Label
    Friend WithEvents CasillaTextoNombreVariable As Global.EvteTro.CasillaTexto
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents PanelFilaColumnas As System.Windows.Forms.Panel
    Friend WithEvents Menu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents EtiquetadoPath As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CopiarLotePropiedades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabInfoTienda As System.Windows.Forms.TabPage
    Friend WithEvents PanelInfoTienda As System.Windows.Forms.Panel
    Friend WithEvents TabInfoTiendas As System.Windows.Forms.TabControl
    Friend WithEvents TabInfo As System.Windows.Forms.TabPage
    Friend WithEvents LabelTipo As System.Windows.Forms.Label
    Friend WithEvents CasillaTextoInfo As Global.EvteTro.CasillaTexto
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents CasillaTexto1 As Global.EvteTro.CasillaTexto
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

End Class
