Partial Class Top_Importar
    Inherits System.Windows.Forms.Form

    Friend WithEvents _statusBar As EvteTro.BarraEstado
    Friend WithEvents _topBand As EvteTro.BandaSuperior
    Friend WithEvents _excelFileBox As EvteTro.CasillaTexto
    Friend WithEvents _label1 As System.Windows.Forms.Label
    Friend WithEvents _browseButton As System.Windows.Forms.Button
    Friend WithEvents _separatorPanel As EvteTro.PanelOpciones
    Friend WithEvents _groupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents _userPanel1 As EvteTro.PanelOpciones
    Friend WithEvents _userPanel5 As EvteTro.PanelOpciones
    Friend WithEvents _userPanel4 As EvteTro.PanelOpciones
    Friend WithEvents _userPanel3 As EvteTro.PanelOpciones
    Friend WithEvents _userPanel2 As EvteTro.PanelOpciones
    Friend WithEvents _label11 As System.Windows.Forms.Label
    Friend WithEvents _messageLabel3 As EvteTro.LabelMensaje
    Friend WithEvents _fileFormatPanel As EvteTro.PanelOpciones
    Friend WithEvents _userFormatPanel As System.Windows.Forms.Panel
    Friend WithEvents _label12 As System.Windows.Forms.Label
    Friend WithEvents _manufacturerFormatPanel As System.Windows.Forms.Panel
    Friend WithEvents _messageLabel4 As EvteTro.LabelMensaje
    Friend WithEvents _listBox1 As System.Windows.Forms.ListBox
    Friend WithEvents _numberingPanel As System.Windows.Forms.Panel
    Friend WithEvents _numberingInterBox As EvteTro.CasillaTexto
    Friend WithEvents _label14 As System.Windows.Forms.Label
    Friend WithEvents _numberingStartBox As EvteTro.CasillaTexto
    Friend WithEvents _label13 As System.Windows.Forms.Label
    Friend WithEvents _groupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents _messageLabel6 As EvteTro.LabelMensaje
    Friend WithEvents _existingPointsPanel As EvteTro.PanelOpciones
    Friend WithEvents _groupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents _redrawPanel As EvteTro.PanelOpciones
    Friend WithEvents _messageLabel5 As EvteTro.LabelMensaje
    Friend WithEvents _tabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents _tabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents _tabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents _groupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents _tabPage3 As System.Windows.Forms.TabPage
End Class
