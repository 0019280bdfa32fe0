Partial Class MenusSeleccion
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MenusSeleccion))
Me.tbPosiblesSimbolos = New System.Windows.Forms.TabPage
Me.pnPoisblesSimbolos = New System.Windows.Forms.Panel
Me.BarraEstadoVistaSimbolos = New EvteTro.BarraEstado
Me.tcVisoresSimbolo = New System.Windows.Forms.TabControl
Me.tbPropiedadesSimbolos = New System.Windows.Forms.TabPage
Me.Label1 = New System.Windows.Forms.Label
Me.txtEscala = New EvteTro.CasillaTexto
Me.pbTipoLinea5 = New System.Windows.Forms.PictureBox
Me.pbTipoLinea4 = New System.Windows.Forms.PictureBox
Me.pbTipoLinea3 = New System.Windows.Forms.PictureBox
Me.pbTipoLinea2 = New System.Windows.Forms.PictureBox
Me.pbTipoLinea1 = New System.Windows.Forms.PictureBox
Me.tbVistaSimbolo = New System.Windows.Forms.TabPage
Me.lmVistaSimbolo = New EvteTro.LabelMensaje
Me.lbVistasSimbolos = New System.Windows.Forms.ListBox
Me.tbPPropiedadesLayoutSimb = New System.Windows.Forms.TabPage
Me.pnPPropiedadesLayoutSimb = New System.Windows.Forms.Panel
Me.BarraEstadoLayoutsSimb = New EvteTro.BarraEstado
Me.tcLayoutsSimb = New System.Windows.Forms.TabControl
Me.tbVistasLayoutSimb = New System.Windows.Forms.TabPage
Me.GroupBox5 = New System.Windows.Forms.GroupBox
Me.btnAsignarCapaSimbSelecc = New System.Windows.Forms.Label
Me.btnAsignarCapaSimbCapa = New System.Windows.Forms.Button
Me.btnCapaSimb = New System.Windows.Forms.Button
Me.NumericUpDown1 = New EvteTro.CasillaTexto
Me.PbPlan = New System.Windows.Forms.PictureBox
Me.PbPerspectivaCoches = New System.Windows.Forms.PictureBox
Me.PbPerspectiva1 = New System.Windows.Forms.PictureBox
Me.tbColorLayoutSimb = New System.Windows.Forms.TabPage
Me.lmCapasSimb = New EvteTro.LabelMensaje
Me.lblCapasSimb = New System.Windows.Forms.Label
Me.lmColorLayoutSimb = New EvteTro.LabelMensaje
Me.lblColor3 = New System.Windows.Forms.Label
Me.lblColor2 = New System.Windows.Forms.Label
Me.lblColor1 = New System.Windows.Forms.Label
Me.trbColor1 = New System.Windows.Forms.TrackBar
Me.lblValorColor2 = New System.Windows.Forms.Label
Me.trbColor2 = New System.Windows.Forms.TrackBar
Me.lblValorColor3 = New System.Windows.Forms.Label
Me.trbColor3 = New System.Windows.Forms.TrackBar
Me.lblValorColor1 = New System.Windows.Forms.Label
Me.pbColorMuestra = New System.Windows.Forms.PictureBox
Me.cbCapasSimb = New System.Windows.Forms.ComboBox
Me.tcVistas = New System.Windows.Forms.TabControl
Me.tbPropiedadesGenerales = New System.Windows.Forms.TabPage
Me.pnPropiedadesGenerales = New System.Windows.Forms.Panel
Me.bsPropiedadesGenerales = New EvteTro.BandaSuperior
Me.lmPropiedadesGenerales = New EvteTro.LabelMensaje
Me.prGenerales = New EvteTro.Propiedades
Me.BarraEstadoPropGenerales = New EvteTro.BarraEstado
Me.lmPieGenerales = New EvteTro.LabelMensaje
Me.tbAcotacion = New System.Windows.Forms.TabPage
Me.pnAcotacion = New System.Windows.Forms.Panel
Me.bsAcotacion = New EvteTro.BandaSuperior
Me.BarraEstadoAcotacion = New EvteTro.BarraEstado
Me.tcPropiedadesAcot = New System.Windows.Forms.TabControl
Me.tbAcotacionCom = New System.Windows.Forms.TabPage
Me.lmAcotacion = New EvteTro.LabelMensaje
Me.GroupBox4 = New System.Windows.Forms.GroupBox
Me.LabelMensaje7 = New EvteTro.LabelMensaje
Me.selColorAcot = New EvteTro.SelColor
Me.chkDesvAcot = New System.Windows.Forms.CheckBox
Me.PictureBox2 = New System.Windows.Forms.PictureBox
Me.lblAcot = New System.Windows.Forms.Label
Me.txtAcotAnt = New EvteTro.CasillaTexto
Me.tbAcotacionDimesiones = New System.Windows.Forms.TabPage
Me.GroupBox2 = New System.Windows.Forms.GroupBox
Me.chkAbrirDimensiones = New System.Windows.Forms.CheckBox
Me.GroupBox1 = New System.Windows.Forms.GroupBox
Me.LabelMensaje6 = New EvteTro.LabelMensaje
Me.rb1 = New System.Windows.Forms.CheckBox
Me.GroupBox3 = New System.Windows.Forms.GroupBox
Me.LabelMensaje8 = New EvteTro.LabelMensaje
Me.txtNivel = New EvteTro.CasillaTexto
Me.PictureBox3 = New System.Windows.Forms.PictureBox
Me.tbVistaAcot = New System.Windows.Forms.TabPage
Me.pnVistaAcot = New System.Windows.Forms.Panel
Me.prAcot = New EvteTro.Propiedades
Me.LabelMensaje46 = New EvteTro.LabelMensaje
Me.LabelMensaje11 = New EvteTro.LabelMensaje
Me.BarraEstadoPropAcot = New EvteTro.BarraEstado
Me.bsPropiedadesAcot = New EvteTro.BandaSuperior
Me.tbVistasSimbolos = New System.Windows.Forms.TabPage
Me.pnPropiedadesBloques = New System.Windows.Forms.Panel
Me.BarraEstadoPosiblesBloques = New EvteTro.BarraEstado
Me.bsPropiedades = New EvteTro.BandaSuperior
Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
Me.TreeViewBloques = New EvteTro.ArbolVista.ArbolVista
Me.treeImageList2 = New System.Windows.Forms.ImageList(Me.components)
Me.ListViewBloques = New EvteTro.ListaVista.ListaVista
Me.tbArbolProteccion = New System.Windows.Forms.TabPage
Me.pnArbolProteccion = New System.Windows.Forms.Panel
Me.BarraEstadoControlProteccion = New EvteTro.BarraEstado
Me.Label6 = New System.Windows.Forms.Label
Me.LabelMensaje3 = New EvteTro.LabelMensaje
Me.txtFiltrosPrieduad = New EvteTro.CasillaTexto
Me.BandaSuperiorArbolProteccion = New EvteTro.BandaSuperior
Me.PictureBox6 = New System.Windows.Forms.PictureBox
Me.txtRutaArbolProteccion = New System.Windows.Forms.ListBox
Me.Menu = New System.Windows.Forms.ContextMenuStrip(Me.components)
Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
Me.tbPosiblesSimbolos.SuspendLayout()
Me.pnPoisblesSimbolos.SuspendLayout()
Me.tcVisoresSimbolo.SuspendLayout()
Me.tbPropiedadesSimbolos.SuspendLayout()
CType(Me.pbTipoLinea5, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.pbTipoLinea4, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.pbTipoLinea3, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.pbTipoLinea2, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.pbTipoLinea1, System.ComponentModel.ISupportInitialize).BeginInit()
Me.tbVistaSimbolo.SuspendLayout()
Me.tbPPropiedadesLayoutSimb.SuspendLayout()
Me.pnPPropiedadesLayoutSimb.SuspendLayout()
Me.tcLayoutsSimb.SuspendLayout()
Me.tbVistasLayoutSimb.SuspendLayout()
Me.GroupBox5.SuspendLayout()
CType(Me.PbPlan, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.PbPerspectivaCoches, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.PbPerspectiva1, System.ComponentModel.ISupportInitialize).BeginInit()
Me.tbColorLayoutSimb.SuspendLayout()
CType(Me.trbColor1, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.trbColor2, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.trbColor3, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.pbColorMuestra, System.ComponentModel.ISupportInitialize).BeginInit()
Me.tcVistas.SuspendLayout()
Me.tbPropiedadesGenerales.SuspendLayout()
Me.pnPropiedadesGenerales.SuspendLayout()
Me.tbAcotacion.SuspendLayout()
Me.pnAcotacion.SuspendLayout()
Me.tcPropiedadesAcot.SuspendLayout()
Me.tbAcotacionCom.SuspendLayout()
Me.GroupBox4.SuspendLayout()
CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
Me.tbAcotacionDimesiones.SuspendLayout()
Me.GroupBox2.SuspendLayout()
Me.GroupBox1.SuspendLayout()
Me.GroupBox3.SuspendLayout()
CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
Me.tbVistaAcot.SuspendLayout()
Me.pnVistaAcot.SuspendLayout()
Me.tbVistasSimbolos.SuspendLayout()
Me.pnPropiedadesBloques.SuspendLayout()
Me.SplitContainer1.Panel1.SuspendLayout()
Me.SplitContainer1.Panel2.SuspendLayout()
Me.SplitContainer1.SuspendLayout()
Me.tbArbolProteccion.SuspendLayout()
Me.pnArbolProteccion.SuspendLayout()
CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
Me.Menu.SuspendLayout()
Me.SuspendLayout()
'
'tbPosiblesSimbolos
'
Me.tbPosiblesSimbolos.Controls.Add(Me.pnPoisblesSimbolos)
Me.tbPosiblesSimbolos.Location = New System.Drawing.Point(4, 22)
Me.tbPosiblesSimbolos.Margin = New System.Windows.Forms.Padding(2)
Me.tbPosiblesSimbolos.Name = "tbPosiblesSimbolos"
Me.tbPosiblesSimbolos.Padding = New System.Windows.Forms.Padding(2)
Me.tbPosiblesSimbolos.Size = New System.Drawing.Size(871, 502)
Me.tbPosiblesSimbolos.TabIndex = 1
Me.tbPosiblesSimbolos.Text = "Símbolos"
Me.tbPosiblesSimbolos.UseVisualStyleBackColor = True
'
'pnPoisblesSimbolos
'
Me.pnPoisblesSimbolos.Controls.Add(Me.BarraEstadoVistaSimbolos)
Me.pnPoisblesSimbolos.Controls.Add(Me.tcVisoresSimbolo)
Me.pnPoisblesSimbolos.Location = New System.Drawing.Point(2, 5)
Me.pnPoisblesSimbolos.Margin = New System.Windows.Forms.Padding(2)
Me.pnPoisblesSimbolos.MinimumSize = New System.Drawing.Size(539, 439)
Me.pnPoisblesSimbolos.Name = "pnPoisblesSimbolos"
Me.pnPoisblesSimbolos.Size = New System.Drawing.Size(539, 439)
Me.pnPoisblesSimbolos.TabIndex = 0
'
'BarraEstadoVistaSimbolos
'
Me.BarraEstadoVistaSimbolos._ARK_checkProteccion = True
Me.BarraEstadoVistaSimbolos._ARK_Proteccion = "<ARK_Proteger>"
Me.BarraEstadoVistaSimbolos.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
Me.BarraEstadoVistaSimbolos.Dock = System.Windows.Forms.DockStyle.Bottom
Me.BarraEstadoVistaSimbolos.Location = New System.Drawing.Point(0, 418)
Me.BarraEstadoVistaSimbolos.Name = "BarraEstadoVistaSimbolos"
Me.BarraEstadoVistaSimbolos.Size = New System.Drawing.Size(539, 21)
Me.BarraEstadoVistaSimbolos.SizingGrip = True
Me.BarraEstadoVistaSimbolos.TabIndex = 8
'
'tcVisoresSimbolo
'
Me.tcVisoresSimbolo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.tcVisoresSimbolo.Controls.Add(Me.tbPropiedadesSimbolos)
Me.tcVisoresSimbolo.Controls.Add(Me.tbVistaSimbolo)
Me.tcVisoresSimbolo.Location = New System.Drawing.Point(4, 3)
Me.tcVisoresSimbolo.Margin = New System.Windows.Forms.Padding(2)
Me.tcVisoresSimbolo.Name = "tcVisoresSimbolo"
Me.tcVisoresSimbolo.SelectedIndex = 0
Me.tcVisoresSimbolo.Size = New System.Drawing.Size(530, 400)
Me.tcVisoresSimbolo.TabIndex = 7
'
'tbPropiedadesSimbolos
'
Me.tbPropiedadesSimbolos.Controls.Add(Me.Label1)
Me.tbPropiedadesSimbolos.Controls.Add(Me.txtEscala)
Me.tbPropiedadesSimbolos.Controls.Add(Me.pbTipoLinea5)
Me.tbPropiedadesSimbolos.Controls.Add(Me.pbTipoLinea4)
Me.tbPropiedadesSimbolos.Controls.Add(Me.pbTipoLinea3)
Me.tbPropiedadesSimbolos.Controls.Add(Me.pbTipoLinea2)
Me.tbPropiedadesSimbolos.Controls.Add(Me.pbTipoLinea1)
Me.tbPropiedadesSimbolos.Location = New System.Drawing.Point(4, 22)
Me.tbPropiedadesSimbolos.Margin = New System.Windows.Forms.Padding(2)
Me.tbPropiedadesSimbolos.Name = "tbPropiedadesSimbolos"
Me.tbPropiedadesSimbolos.Padding = New System.Windows.Forms.Padding(2)
Me.tbPropiedadesSimbolos.Size = New System.Drawing.Size(522, 374)
Me.tbPropiedadesSimbolos.TabIndex = 0
Me.tbPropiedadesSimbolos.Text = "Propiedades Vista Símbolo"
Me.tbPropiedadesSimbolos.UseVisualStyleBackColor = True
'
'Label1
'
Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.Label1.Location = New System.Drawing.Point(233, 340)
Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
Me.Label1.Name = "Label1"
Me.Label1.Size = New System.Drawing.Size(139, 17)
Me.Label1.TabIndex = 7
Me.Label1.Text = "Escala Símbolos:"
Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
'
'txtEscala
'
Me.txtEscala._ARK_IncrementoSlider = 0.1!
Me.txtEscala._ARK_MaximunValue = 0!
Me.txtEscala._ARK_MinimunValue = 0!
Me.txtEscala._ARK_Numero_Decimales = 2
Me.txtEscala._ARK_Slider = False
Me.txtEscala._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Texto
Me.txtEscala._ARK_Varias_Fuentes = False
Me.txtEscala.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.txtEscala.Location = New System.Drawing.Point(375, 339)
Me.txtEscala.Margin = New System.Windows.Forms.Padding(2)
Me.txtEscala.Name = "txtEscala"
Me.txtEscala.Size = New System.Drawing.Size(135, 20)
Me.txtEscala.TabIndex = 6
Me.txtEscala.Text = "1"
'
'pbTipoLinea5
'
Me.pbTipoLinea5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
Me.pbTipoLinea5.Cursor = System.Windows.Forms.Cursors.Hand
Me.pbTipoLinea5.Image = My.Resources.Resources.tiposlinea5
Me.pbTipoLinea5.Location = New System.Drawing.Point(11, 305)
Me.pbTipoLinea5.Margin = New System.Windows.Forms.Padding(2)
Me.pbTipoLinea5.Name = "pbTipoLinea5"
Me.pbTipoLinea5.Size = New System.Drawing.Size(135, 54)
Me.pbTipoLinea5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
Me.pbTipoLinea5.TabIndex = 5
Me.pbTipoLinea5.TabStop = False
'
'pbTipoLinea4
'
Me.pbTipoLinea4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.pbTipoLinea4.Cursor = System.Windows.Forms.Cursors.Hand
Me.pbTipoLinea4.Image = My.Resources.Resources.tiposlinea4
Me.pbTipoLinea4.Location = New System.Drawing.Point(350, 139)
Me.pbTipoLinea4.Margin = New System.Windows.Forms.Padding(2)
Me.pbTipoLinea4.Name = "pbTipoLinea4"
Me.pbTipoLinea4.Size = New System.Drawing.Size(160, 162)
Me.pbTipoLinea4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
Me.pbTipoLinea4.TabIndex = 4
Me.pbTipoLinea4.TabStop = False
'
'pbTipoLinea3
'
Me.pbTipoLinea3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.pbTipoLinea3.Cursor = System.Windows.Forms.Cursors.Hand
Me.pbTipoLinea3.Image = My.Resources.Resources.tiposlinea3
Me.pbTipoLinea3.Location = New System.Drawing.Point(184, 139)
Me.pbTipoLinea3.Margin = New System.Windows.Forms.Padding(2)
Me.pbTipoLinea3.Name = "pbTipoLinea3"
Me.pbTipoLinea3.Size = New System.Drawing.Size(162, 162)
Me.pbTipoLinea3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
Me.pbTipoLinea3.TabIndex = 3
Me.pbTipoLinea3.TabStop = False
'
'pbTipoLinea2
'
Me.pbTipoLinea2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.pbTipoLinea2.Cursor = System.Windows.Forms.Cursors.Hand
Me.pbTipoLinea2.Image = My.Resources.Resources.tiposlinea2
Me.pbTipoLinea2.Location = New System.Drawing.Point(11, 139)
Me.pbTipoLinea2.Margin = New System.Windows.Forms.Padding(2)
Me.pbTipoLinea2.Name = "pbTipoLinea2"
Me.pbTipoLinea2.Size = New System.Drawing.Size(167, 162)
Me.pbTipoLinea2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
Me.pbTipoLinea2.TabIndex = 2
Me.pbTipoLinea2.TabStop = False
'
'pbTipoLinea1
'
Me.pbTipoLinea1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.pbTipoLinea1.Cursor = System.Windows.Forms.Cursors.Hand
Me.pbTipoLinea1.Image = My.Resources.Resources.tiposlinea1
Me.pbTipoLinea1.Location = New System.Drawing.Point(11, 10)
Me.pbTipoLinea1.Margin = New System.Windows.Forms.Padding(2)
Me.pbTipoLinea1.Name = "pbTipoLinea1"
Me.pbTipoLinea1.Size = New System.Drawing.Size(499, 125)
Me.pbTipoLinea1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
Me.pbTipoLinea1.TabIndex = 1
Me.pbTipoLinea1.TabStop = False
'
'tbVistaSimbolo
'
Me.tbVistaSimbolo.Controls.Add(Me.lmVistaSimbolo)
Me.tbVistaSimbolo.Controls.Add(Me.lbVistasSimbolos)
Me.tbVistaSimbolo.Location = New System.Drawing.Point(4, 22)
Me.tbVistaSimbolo.Margin = New System.Windows.Forms.Padding(2)
Me.tbVistaSimbolo.Name = "tbVistaSimbolo"
Me.tbVistaSimbolo.Padding = New System.Windows.Forms.Padding(2)
Me.tbVistaSimbolo.Size = New System.Drawing.Size(522, 374)
Me.tbVistaSimbolo.TabIndex = 1
Me.tbVistaSimbolo.Text = "Vista Símbolo"
Me.tbVistaSimbolo.UseVisualStyleBackColor = True
'
'lmVistaSimbolo
'
Me.lmVistaSimbolo._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Advertencia
Me.lmVistaSimbolo._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Mensaje
Me.lmVistaSimbolo.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
Me.lmVistaSimbolo.Cursor = System.Windows.Forms.Cursors.Default
Me.lmVistaSimbolo.FlatAppearance.BorderSize = 0
Me.lmVistaSimbolo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
Me.lmVistaSimbolo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
Me.lmVistaSimbolo.Image = CType(resources.GetObject("lmVistaSimbolo.Image"), System.Drawing.Image)
Me.lmVistaSimbolo.ImageAlign = System.Drawing.ContentAlignment.TopLeft
Me.lmVistaSimbolo.Location = New System.Drawing.Point(5, 5)
Me.lmVistaSimbolo.Name = "lmVistaSimbolo"
Me.lmVistaSimbolo.Size = New System.Drawing.Size(485, 64)
Me.lmVistaSimbolo.TabIndex = 6
Me.lmVistaSimbolo.Text = resources.GetString("lmVistaSimbolo.Text")
Me.lmVistaSimbolo.TextAlign = System.Drawing.ContentAlignment.TopLeft
Me.lmVistaSimbolo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
Me.lmVistaSimbolo.UseVisualStyleBackColor = True
'
'lbVistasSimbolos
'
Me.lbVistasSimbolos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.lbVistasSimbolos.ColumnWidth = 100
Me.lbVistasSimbolos.FormattingEnabled = True
Me.lbVistasSimbolos.Location = New System.Drawing.Point(13, 74)
Me.lbVistasSimbolos.Margin = New System.Windows.Forms.Padding(2)
Me.lbVistasSimbolos.Name = "lbVistasSimbolos"
Me.lbVistasSimbolos.Size = New System.Drawing.Size(498, 290)
Me.lbVistasSimbolos.TabIndex = 5
'
'tbPPropiedadesLayoutSimb
'
Me.tbPPropiedadesLayoutSimb.Controls.Add(Me.pnPPropiedadesLayoutSimb)
Me.tbPPropiedadesLayoutSimb.Location = New System.Drawing.Point(4, 22)
Me.tbPPropiedadesLayoutSimb.Margin = New System.Windows.Forms.Padding(2)
Me.tbPPropiedadesLayoutSimb.Name = "tbPPropiedadesLayoutSimb"
Me.tbPPropiedadesLayoutSimb.Padding = New System.Windows.Forms.Padding(2)
Me.tbPPropiedadesLayoutSimb.Size = New System.Drawing.Size(871, 502)
Me.tbPPropiedadesLayoutSimb.TabIndex = 0
Me.tbPPropiedadesLayoutSimb.Text = "Propiedades Layout"
Me.tbPPropiedadesLayoutSimb.UseVisualStyleBackColor = True
'
'pnPPropiedadesLayoutSimb
'
Me.pnPPropiedadesLayoutSimb.CausesValidation = False
Me.pnPPropiedadesLayoutSimb.Controls.Add(Me.BarraEstadoLayoutsSimb)
Me.pnPPropiedadesLayoutSimb.Controls.Add(Me.tcLayoutsSimb)
Me.pnPPropiedadesLayoutSimb.Location = New System.Drawing.Point(4, 5)
Me.pnPPropiedadesLayoutSimb.Margin = New System.Windows.Forms.Padding(2)
Me.pnPPropiedadesLayoutSimb.MinimumSize = New System.Drawing.Size(440, 348)
Me.pnPPropiedadesLayoutSimb.Name = "pnPPropiedadesLayoutSimb"
Me.pnPPropiedadesLayoutSimb.Size = New System.Drawing.Size(440, 348)
Me.pnPPropiedadesLayoutSimb.TabIndex = 5
'
'BarraEstadoLayoutsSimb
'
Me.BarraEstadoLayoutsSimb._ARK_checkProteccion = True
Me.BarraEstadoLayoutsSimb._ARK_Proteccion = "<ARK_Proteger>"
Me.BarraEstadoLayoutsSimb.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
Me.BarraEstadoLayoutsSimb.Dock = System.Windows.Forms.DockStyle.Bottom
Me.BarraEstadoLayoutsSimb.Location = New System.Drawing.Point(0, 327)
Me.BarraEstadoLayoutsSimb.Name = "BarraEstadoLayoutsSimb"
Me.BarraEstadoLayoutsSimb.Size = New System.Drawing.Size(440, 21)
Me.BarraEstadoLayoutsSimb.SizingGrip = True
Me.BarraEstadoLayoutsSimb.TabIndex = 6
'
'tcLayoutsSimb
'
Me.tcLayoutsSimb.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.tcLayoutsSimb.Controls.Add(Me.tbVistasLayoutSimb)
Me.tcLayoutsSimb.Controls.Add(Me.tbColorLayoutSimb)
Me.tcLayoutsSimb.Location = New System.Drawing.Point(3, 2)
Me.tcLayoutsSimb.Margin = New System.Windows.Forms.Padding(2)
Me.tcLayoutsSimb.MinimumSize = New System.Drawing.Size(435, 318)
Me.tcLayoutsSimb.Name = "tcLayoutsSimb"
Me.tcLayoutsSimb.SelectedIndex = 0
Me.tcLayoutsSimb.Size = New System.Drawing.Size(435, 318)
Me.tcLayoutsSimb.TabIndex = 2
'
'tbVistasLayoutSimb
'
Me.tbVistasLayoutSimb.Controls.Add(Me.GroupBox5)
Me.tbVistasLayoutSimb.Location = New System.Drawing.Point(4, 22)
Me.tbVistasLayoutSimb.Margin = New System.Windows.Forms.Padding(2)
Me.tbVistasLayoutSimb.Name = "tbVistasLayoutSimb"
Me.tbVistasLayoutSimb.Padding = New System.Windows.Forms.Padding(2)
Me.tbVistasLayoutSimb.Size = New System.Drawing.Size(427, 292)
Me.tbVistasLayoutSimb.TabIndex = 0
Me.tbVistasLayoutSimb.Text = "Vistas Layout"
Me.tbVistasLayoutSimb.UseVisualStyleBackColor = True
'
'GroupBox5
'
Me.GroupBox5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.GroupBox5.Controls.Add(Me.btnAsignarCapaSimbSelecc)
Me.GroupBox5.Controls.Add(Me.btnAsignarCapaSimbCapa)
Me.GroupBox5.Controls.Add(Me.btnCapaSimb)
Me.GroupBox5.Controls.Add(Me.NumericUpDown1)
Me.GroupBox5.Controls.Add(Me.PbPlan)
Me.GroupBox5.Controls.Add(Me.PbPerspectivaCoches)
Me.GroupBox5.Controls.Add(Me.PbPerspectiva1)
Me.GroupBox5.Location = New System.Drawing.Point(4, 5)
Me.GroupBox5.Margin = New System.Windows.Forms.Padding(2)
Me.GroupBox5.Name = "GroupBox5"
Me.GroupBox5.Padding = New System.Windows.Forms.Padding(2)
Me.GroupBox5.Size = New System.Drawing.Size(417, 280)
Me.GroupBox5.TabIndex = 1
Me.GroupBox5.TabStop = False
Me.GroupBox5.Text = "Propiedades Vista Layout"
'
'btnAsignarCapaSimbSelecc
'
Me.btnAsignarCapaSimbSelecc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.btnAsignarCapaSimbSelecc.AutoSize = True
Me.btnAsignarCapaSimbSelecc.Location = New System.Drawing.Point(233, 248)
Me.btnAsignarCapaSimbSelecc.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
Me.btnAsignarCapaSimbSelecc.Name = "btnAsignarCapaSimbSelecc"
Me.btnAsignarCapaSimbSelecc.Size = New System.Drawing.Size(100, 13)
Me.btnAsignarCapaSimbSelecc.TabIndex = 12
Me.btnAsignarCapaSimbSelecc.Text = "Asigna Capa Selecc"
Me.btnAsignarCapaSimbSelecc.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'btnAsignarCapaSimbCapa
'
Me.btnAsignarCapaSimbCapa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
Me.btnAsignarCapaSimbCapa.BackColor = System.Drawing.SystemColors.ButtonFace
Me.btnAsignarCapaSimbCapa.Cursor = System.Windows.Forms.Cursors.Hand
Me.btnAsignarCapaSimbCapa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
Me.btnAsignarCapaSimbCapa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.btnAsignarCapaSimbCapa.Location = New System.Drawing.Point(100, 240)
Me.btnAsignarCapaSimbCapa.Margin = New System.Windows.Forms.Padding(2)
Me.btnAsignarCapaSimbCapa.Name = "btnAsignarCapaSimbCapa"
Me.btnAsignarCapaSimbCapa.Size = New System.Drawing.Size(90, 25)
Me.btnAsignarCapaSimbCapa.TabIndex = 11
Me.btnAsignarCapaSimbCapa.Text = "Asigna Capa"
Me.btnAsignarCapaSimbCapa.UseVisualStyleBackColor = False
'
'btnCapaSimb
'
Me.btnCapaSimb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
Me.btnCapaSimb.BackColor = System.Drawing.SystemColors.ButtonFace
Me.btnCapaSimb.Cursor = System.Windows.Forms.Cursors.Hand
Me.btnCapaSimb.FlatStyle = System.Windows.Forms.FlatStyle.Flat
Me.btnCapaSimb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.btnCapaSimb.Location = New System.Drawing.Point(7, 240)
Me.btnCapaSimb.Margin = New System.Windows.Forms.Padding(2)
Me.btnCapaSimb.Name = "btnCapaSimb"
Me.btnCapaSimb.Size = New System.Drawing.Size(89, 25)
Me.btnCapaSimb.TabIndex = 10
Me.btnCapaSimb.Text = ""
Me.btnCapaSimb.UseVisualStyleBackColor = False
'
'NumericUpDown1
'
Me.NumericUpDown1._ARK_IncrementoSlider = 0.1!
Me.NumericUpDown1._ARK_MaximunValue = 0!
Me.NumericUpDown1._ARK_MinimunValue = 0!
Me.NumericUpDown1._ARK_Numero_Decimales = 2
Me.NumericUpDown1._ARK_Slider = False
Me.NumericUpDown1._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Texto
Me.NumericUpDown1._ARK_Varias_Fuentes = False
Me.NumericUpDown1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.NumericUpDown1.Location = New System.Drawing.Point(336, 245)
Me.NumericUpDown1.Margin = New System.Windows.Forms.Padding(2)
Me.NumericUpDown1.Name = "NumericUpDown1"
Me.NumericUpDown1.Size = New System.Drawing.Size(68, 20)
Me.NumericUpDown1.TabIndex = 8
Me.NumericUpDown1.Text = "0"
'
'PbPlan
'
Me.PbPlan.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.PbPlan.Cursor = System.Windows.Forms.Cursors.Hand
Me.PbPlan.Image = My.Resources.Resources.Tabla_colores1
Me.PbPlan.Location = New System.Drawing.Point(7, 56)
Me.PbPlan.Margin = New System.Windows.Forms.Padding(2)
Me.PbPlan.Name = "PbPlan"
Me.PbPlan.Size = New System.Drawing.Size(397, 180)
Me.PbPlan.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
Me.PbPlan.TabIndex = 0
Me.PbPlan.TabStop = False
'
'PbPerspectivaCoches
'
Me.PbPerspectivaCoches.Cursor = System.Windows.Forms.Cursors.Hand
Me.PbPerspectivaCoches.Image = My.Resources.Resources.Tabla_colores_grises_copia
Me.PbPerspectivaCoches.Location = New System.Drawing.Point(174, 26)
Me.PbPerspectivaCoches.Margin = New System.Windows.Forms.Padding(2)
Me.PbPerspectivaCoches.Name = "PbPerspectivaCoches"
Me.PbPerspectivaCoches.Size = New System.Drawing.Size(115, 21)
Me.PbPerspectivaCoches.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
Me.PbPerspectivaCoches.TabIndex = 2
Me.PbPerspectivaCoches.TabStop = False
'
'PbPerspectiva1
'
Me.PbPerspectiva1.Cursor = System.Windows.Forms.Cursors.Hand
Me.PbPerspectiva1.Image = My.Resources.Resources.Tabla_colores_Logicos_copia
Me.PbPerspectiva1.InitialImage = My.Resources.Resources.Tabla_colores1
Me.PbPerspectiva1.Location = New System.Drawing.Point(7, 26)
Me.PbPerspectiva1.Margin = New System.Windows.Forms.Padding(2)
Me.PbPerspectiva1.Name = "PbPerspectiva1"
Me.PbPerspectiva1.Size = New System.Drawing.Size(152, 21)
Me.PbPerspectiva1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
Me.PbPerspectiva1.TabIndex = 1
Me.PbPerspectiva1.TabStop = False
'
'tbColorLayoutSimb
'
Me.tbColorLayoutSimb.BackColor = System.Drawing.Color.WhiteSmoke
Me.tbColorLayoutSimb.Controls.Add(Me.lmCapasSimb)
Me.tbColorLayoutSimb.Controls.Add(Me.lblCapasSimb)
Me.tbColorLayoutSimb.Controls.Add(Me.lmColorLayoutSimb)
Me.tbColorLayoutSimb.Controls.Add(Me.lblColor3)
Me.tbColorLayoutSimb.Controls.Add(Me.lblColor2)
Me.tbColorLayoutSimb.Controls.Add(Me.lblColor1)
Me.tbColorLayoutSimb.Controls.Add(Me.trbColor1)
Me.tbColorLayoutSimb.Controls.Add(Me.lblValorColor2)
Me.tbColorLayoutSimb.Controls.Add(Me.trbColor2)
Me.tbColorLayoutSimb.Controls.Add(Me.lblValorColor3)
Me.tbColorLayoutSimb.Controls.Add(Me.trbColor3)
Me.tbColorLayoutSimb.Controls.Add(Me.lblValorColor1)
Me.tbColorLayoutSimb.Controls.Add(Me.pbColorMuestra)
Me.tbColorLayoutSimb.Controls.Add(Me.cbCapasSimb)
Me.tbColorLayoutSimb.Location = New System.Drawing.Point(4, 22)
Me.tbColorLayoutSimb.Margin = New System.Windows.Forms.Padding(2)
Me.tbColorLayoutSimb.Name = "tbColorLayoutSimb"
Me.tbColorLayoutSimb.Padding = New System.Windows.Forms.Padding(2)
Me.tbColorLayoutSimb.Size = New System.Drawing.Size(427, 292)
Me.tbColorLayoutSimb.TabIndex = 1
Me.tbColorLayoutSimb.Text = ""
Me.tbColorLayoutSimb.UseVisualStyleBackColor = True
'
'lmCapasSimb
'
Me.lmCapasSimb._ARK_FormaControl = EvteTro.LabelMensaje.Forma.informacion
Me.lmCapasSimb._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Mensaje
Me.lmCapasSimb.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
Me.lmCapasSimb.Cursor = System.Windows.Forms.Cursors.Default
Me.lmCapasSimb.FlatAppearance.BorderSize = 0
Me.lmCapasSimb.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
Me.lmCapasSimb.FlatStyle = System.Windows.Forms.FlatStyle.Flat
Me.lmCapasSimb.Image = CType(resources.GetObject("lmCapasSimb.Image"), System.Drawing.Image)
Me.lmCapasSimb.ImageAlign = System.Drawing.ContentAlignment.TopLeft
Me.lmCapasSimb.Location = New System.Drawing.Point(12, 190)
Me.lmCapasSimb.Name = "lmCapasSimb"
Me.lmCapasSimb.Size = New System.Drawing.Size(410, 38)
Me.lmCapasSimb.TabIndex = 19
Me.lmCapasSimb.Text = ""
Me.lmCapasSimb.TextAlign = System.Drawing.ContentAlignment.TopLeft
Me.lmCapasSimb.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
Me.lmCapasSimb.UseVisualStyleBackColor = True
'
'lblCapasSimb
'
Me.lblCapasSimb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
Me.lblCapasSimb.Location = New System.Drawing.Point(48, 243)
Me.lblCapasSimb.Name = "lblCapasSimb"
Me.lblCapasSimb.Size = New System.Drawing.Size(186, 17)
Me.lblCapasSimb.TabIndex = 18
Me.lblCapasSimb.Text = ""
Me.lblCapasSimb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
'
'lmColorLayoutSimb
'
Me.lmColorLayoutSimb._ARK_FormaControl = EvteTro.LabelMensaje.Forma.informacion
Me.lmColorLayoutSimb._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Mensaje
Me.lmColorLayoutSimb.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
Me.lmColorLayoutSimb.Cursor = System.Windows.Forms.Cursors.Default
Me.lmColorLayoutSimb.FlatAppearance.BorderSize = 0
Me.lmColorLayoutSimb.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
Me.lmColorLayoutSimb.FlatStyle = System.Windows.Forms.FlatStyle.Flat
Me.lmColorLayoutSimb.Image = CType(resources.GetObject("lmColorLayoutSimb.Image"), System.Drawing.Image)
Me.lmColorLayoutSimb.ImageAlign = System.Drawing.ContentAlignment.TopLeft
Me.lmColorLayoutSimb.Location = New System.Drawing.Point(5, 5)
Me.lmColorLayoutSimb.Name = "lmColorLayoutSimb"
Me.lmColorLayoutSimb.Size = New System.Drawing.Size(417, 38)
Me.lmColorLayoutSimb.TabIndex = 2
Me.lmColorLayoutSimb.Text = ""
Me.lmColorLayoutSimb.TextAlign = System.Drawing.ContentAlignment.TopLeft
Me.lmColorLayoutSimb.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
Me.lmColorLayoutSimb.UseVisualStyleBackColor = True
'
'lblColor3
'
Me.lblColor3.Location = New System.Drawing.Point(24, 146)
Me.lblColor3.Name = "lblColor3"
Me.lblColor3.Size = New System.Drawing.Size(110, 13)
Me.lblColor3.TabIndex = 17
Me.lblColor3.Text = ""
Me.lblColor3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
'
'lblColor2
'
Me.lblColor2.Location = New System.Drawing.Point(9, 102)
Me.lblColor2.Name = "lblColor2"
Me.lblColor2.Size = New System.Drawing.Size(126, 13)
Me.lblColor2.TabIndex = 16
Me.lblColor2.Text = ""
Me.lblColor2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
'
'lblColor1
'
Me.lblColor1.Location = New System.Drawing.Point(21, 60)
Me.lblColor1.Name = "lblColor1"
Me.lblColor1.Size = New System.Drawing.Size(113, 17)
Me.lblColor1.TabIndex = 15
Me.lblColor1.Text = ""
Me.lblColor1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
'
'trbColor1
'
Me.trbColor1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.trbColor1.BackColor = System.Drawing.Color.WhiteSmoke
Me.trbColor1.Location = New System.Drawing.Point(142, 55)
Me.trbColor1.Margin = New System.Windows.Forms.Padding(2)
Me.trbColor1.Maximum = 255
Me.trbColor1.Name = "trbColor1"
Me.trbColor1.Size = New System.Drawing.Size(118, 45)
Me.trbColor1.SmallChange = 5
Me.trbColor1.TabIndex = 1
Me.trbColor1.TickFrequency = 10
Me.trbColor1.Value = 1
'
'lblValorColor2
'
Me.lblValorColor2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.lblValorColor2.AutoSize = True
Me.lblValorColor2.Location = New System.Drawing.Point(256, 102)
Me.lblValorColor2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
Me.lblValorColor2.Name = "lblValorColor2"
Me.lblValorColor2.Size = New System.Drawing.Size(13, 13)
Me.lblValorColor2.TabIndex = 14
Me.lblValorColor2.Text = ""
'
'trbColor2
'
Me.trbColor2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.trbColor2.BackColor = System.Drawing.Color.WhiteSmoke
Me.trbColor2.Location = New System.Drawing.Point(142, 98)
Me.trbColor2.Margin = New System.Windows.Forms.Padding(2)
Me.trbColor2.Maximum = 255
Me.trbColor2.Name = "trbColor2"
Me.trbColor2.Size = New System.Drawing.Size(118, 45)
Me.trbColor2.SmallChange = 5
Me.trbColor2.TabIndex = 3
Me.trbColor2.TickFrequency = 10
Me.trbColor2.Value = 1
'
'lblValorColor3
'
Me.lblValorColor3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.lblValorColor3.AutoSize = True
Me.lblValorColor3.Location = New System.Drawing.Point(256, 145)
Me.lblValorColor3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
Me.lblValorColor3.Name = "lblValorColor3"
Me.lblValorColor3.Size = New System.Drawing.Size(13, 13)
Me.lblValorColor3.TabIndex = 13
Me.lblValorColor3.Text = ""
'
'trbColor3
'
Me.trbColor3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.trbColor3.BackColor = System.Drawing.Color.WhiteSmoke
Me.trbColor3.Location = New System.Drawing.Point(142, 140)
Me.trbColor3.Margin = New System.Windows.Forms.Padding(2)
Me.trbColor3.Maximum = 255
Me.trbColor3.Name = "trbColor3"
Me.trbColor3.Size = New System.Drawing.Size(118, 45)
Me.trbColor3.SmallChange = 5
Me.trbColor3.TabIndex = 5
Me.trbColor3.TickFrequency = 10
Me.trbColor3.Value = 1
'
'lblValorColor1
'
Me.lblValorColor1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.lblValorColor1.AutoSize = True
Me.lblValorColor1.Location = New System.Drawing.Point(256, 59)
Me.lblValorColor1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
Me.lblValorColor1.Name = "lblValorColor1"
Me.lblValorColor1.Size = New System.Drawing.Size(13, 13)
Me.lblValorColor1.TabIndex = 12
Me.lblValorColor1.Text = ""
'
'pbColorMuestra
'
Me.pbColorMuestra.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.pbColorMuestra.BackColor = System.Drawing.Color.Black
Me.pbColorMuestra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.pbColorMuestra.Location = New System.Drawing.Point(286, 59)
Me.pbColorMuestra.Margin = New System.Windows.Forms.Padding(2)
Me.pbColorMuestra.Name = "pbColorMuestra"
Me.pbColorMuestra.Size = New System.Drawing.Size(118, 110)
Me.pbColorMuestra.TabIndex = 7
Me.pbColorMuestra.TabStop = False
'
'cbCapasSimb
'
Me.cbCapasSimb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.cbCapasSimb.FormattingEnabled = True
Me.cbCapasSimb.Location = New System.Drawing.Point(239, 242)
Me.cbCapasSimb.Margin = New System.Windows.Forms.Padding(2)
Me.cbCapasSimb.Name = "cbCapasSimb"
Me.cbCapasSimb.Size = New System.Drawing.Size(165, 21)
Me.cbCapasSimb.TabIndex = 10
'
'tcVistas
'
Me.tcVistas.Controls.Add(Me.tbPropiedadesGenerales)
Me.tcVistas.Controls.Add(Me.tbPPropiedadesLayoutSimb)
Me.tcVistas.Controls.Add(Me.tbPosiblesSimbolos)
Me.tcVistas.Controls.Add(Me.tbAcotacion)
Me.tcVistas.Controls.Add(Me.tbVistaAcot)
Me.tcVistas.Controls.Add(Me.tbVistasSimbolos)
Me.tcVistas.Controls.Add(Me.tbArbolProteccion)
Me.tcVistas.Dock = System.Windows.Forms.DockStyle.Fill
Me.tcVistas.Location = New System.Drawing.Point(0, 0)
Me.tcVistas.Margin = New System.Windows.Forms.Padding(2)
Me.tcVistas.Name = "tcVistas"
Me.tcVistas.SelectedIndex = 0
Me.tcVistas.Size = New System.Drawing.Size(879, 528)
Me.tcVistas.TabIndex = 1
Me.tcVistas.Visible = False
'
'tbPropiedadesGenerales
'
Me.tbPropiedadesGenerales.BackColor = System.Drawing.SystemColors.Control
Me.tbPropiedadesGenerales.Controls.Add(Me.pnPropiedadesGenerales)
Me.tbPropiedadesGenerales.Location = New System.Drawing.Point(4, 22)
Me.tbPropiedadesGenerales.Margin = New System.Windows.Forms.Padding(2)
Me.tbPropiedadesGenerales.Name = "tbPropiedadesGenerales"
Me.tbPropiedadesGenerales.Size = New System.Drawing.Size(871, 502)
Me.tbPropiedadesGenerales.TabIndex = 3
Me.tbPropiedadesGenerales.Text = ""
'
'pnPropiedadesGenerales
'
Me.pnPropiedadesGenerales.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.pnPropiedadesGenerales.Controls.Add(Me.bsPropiedadesGenerales)
Me.pnPropiedadesGenerales.Controls.Add(Me.lmPropiedadesGenerales)
Me.pnPropiedadesGenerales.Controls.Add(Me.prGenerales)
Me.pnPropiedadesGenerales.Controls.Add(Me.BarraEstadoPropGenerales)
Me.pnPropiedadesGenerales.Controls.Add(Me.lmPieGenerales)
Me.pnPropiedadesGenerales.Location = New System.Drawing.Point(2, 2)
Me.pnPropiedadesGenerales.Margin = New System.Windows.Forms.Padding(2)
Me.pnPropiedadesGenerales.MinimumSize = New System.Drawing.Size(642, 456)
Me.pnPropiedadesGenerales.Name = "pnPropiedadesGenerales"
Me.pnPropiedadesGenerales.Size = New System.Drawing.Size(642, 456)
Me.pnPropiedadesGenerales.TabIndex = 0
'
'bsPropiedadesGenerales
'
Me.bsPropiedadesGenerales.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
Me.bsPropiedadesGenerales.BackColor2 = System.Drawing.SystemColors.Control
Me.bsPropiedadesGenerales.ColorSubTitulo = System.Drawing.Color.Gray
Me.bsPropiedadesGenerales.ColorTitulo = System.Drawing.Color.LightGray
Me.bsPropiedadesGenerales.Descripcion = ""
Me.bsPropiedadesGenerales.Dock = System.Windows.Forms.DockStyle.Left
Me.bsPropiedadesGenerales.FuenteSubTitulo = New System.Drawing.Font("Segoe UI", 10.0!)
Me.bsPropiedadesGenerales.FuenteTitulo = New System.Drawing.Font("Verdana", 30.0!)
Me.bsPropiedadesGenerales.GradientMode = EvteTro.BandaSuperior.LinearGradientMode.Horizontal
Me.bsPropiedadesGenerales.ImagenLateral = CType(resources.GetObject("bsPropiedadesGenerales.ImagenLateral"), System.Drawing.Image)
Me.bsPropiedadesGenerales.Location = New System.Drawing.Point(0, 0)
Me.bsPropiedadesGenerales.MargenX = 20.0!
Me.bsPropiedadesGenerales.Name = "bsPropiedadesGenerales"
Me.bsPropiedadesGenerales.Orientacion = EvteTro.BandaSuperior.Orientado.Vertical
Me.bsPropiedadesGenerales.SituacionImagenes = New System.Drawing.Point(0, 0)
Me.bsPropiedadesGenerales.Size = New System.Drawing.Size(100, 435)
Me.bsPropiedadesGenerales.TabIndex = 17
Me.bsPropiedadesGenerales.Titulo = ""
'
'lmPropiedadesGenerales
'
Me.lmPropiedadesGenerales._ARK_FormaControl = EvteTro.LabelMensaje.Forma.informacion
Me.lmPropiedadesGenerales._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Mensaje
Me.lmPropiedadesGenerales.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
Me.lmPropiedadesGenerales.Cursor = System.Windows.Forms.Cursors.Default
Me.lmPropiedadesGenerales.FlatAppearance.BorderSize = 0
Me.lmPropiedadesGenerales.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
Me.lmPropiedadesGenerales.FlatStyle = System.Windows.Forms.FlatStyle.Flat
Me.lmPropiedadesGenerales.Image = CType(resources.GetObject("lmPropiedadesGenerales.Image"), System.Drawing.Image)
Me.lmPropiedadesGenerales.ImageAlign = System.Drawing.ContentAlignment.TopLeft
Me.lmPropiedadesGenerales.Location = New System.Drawing.Point(110, 7)
Me.lmPropiedadesGenerales.Name = "lmPropiedadesGenerales"
Me.lmPropiedadesGenerales.Size = New System.Drawing.Size(523, 79)
Me.lmPropiedadesGenerales.TabIndex = 15
Me.lmPropiedadesGenerales.Text = resources.GetString("lmPropiedadesGenerales.Text")
Me.lmPropiedadesGenerales.TextAlign = System.Drawing.ContentAlignment.TopLeft
Me.lmPropiedadesGenerales.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
Me.lmPropiedadesGenerales.UseVisualStyleBackColor = True
'
'prGenerales
'
Me.prGenerales._ARK_GloboGeneral = True
Me.prGenerales._ARK_Ordenar_Columnas = True
Me.prGenerales._Inf_Col = CType(resources.GetObject("prGenerales._Inf_Col"), System.Collections.Generic.Dictionary(Of Integer, String))
Me.prGenerales._titulo_col = Nothing
Me.prGenerales.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.prGenerales.GridLines = True
Me.prGenerales.Location = New System.Drawing.Point(132, 87)
Me.prGenerales.Margin = New System.Windows.Forms.Padding(2)
Me.prGenerales.Name = "prGenerales"
Me.prGenerales.OwnerDraw = True
Me.prGenerales.Size = New System.Drawing.Size(492, 301)
Me.prGenerales.TabIndex = 13
Me.prGenerales.UseCompatibleStateImageBehavior = False
Me.prGenerales.View = System.Windows.Forms.View.Details
'
'BarraEstadoPropGenerales
'
Me.BarraEstadoPropGenerales._ARK_checkProteccion = True
Me.BarraEstadoPropGenerales._ARK_Proteccion = "<ARK_Proteger>"
Me.BarraEstadoPropGenerales.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
Me.BarraEstadoPropGenerales.Dock = System.Windows.Forms.DockStyle.Bottom
Me.BarraEstadoPropGenerales.Location = New System.Drawing.Point(0, 435)
Me.BarraEstadoPropGenerales.Name = "BarraEstadoPropGenerales"
Me.BarraEstadoPropGenerales.Size = New System.Drawing.Size(642, 21)
Me.BarraEstadoPropGenerales.SizingGrip = True
Me.BarraEstadoPropGenerales.TabIndex = 9
'
'lmPieGenerales
'
Me.lmPieGenerales._ARK_FormaControl = EvteTro.LabelMensaje.Forma.SinImagen
Me.lmPieGenerales._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Mensaje
Me.lmPieGenerales.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
Me.lmPieGenerales.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
Me.lmPieGenerales.Cursor = System.Windows.Forms.Cursors.Default
Me.lmPieGenerales.FlatAppearance.BorderSize = 0
Me.lmPieGenerales.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
Me.lmPieGenerales.FlatStyle = System.Windows.Forms.FlatStyle.Flat
Me.lmPieGenerales.ImageAlign = System.Drawing.ContentAlignment.TopLeft
Me.lmPieGenerales.Location = New System.Drawing.Point(124, 391)
Me.lmPieGenerales.Name = "lmPieGenerales"
Me.lmPieGenerales.Size = New System.Drawing.Size(369, 25)
Me.lmPieGenerales.TabIndex = 16
Me.lmPieGenerales.Text = ""
Me.lmPieGenerales.TextAlign = System.Drawing.ContentAlignment.TopLeft
Me.lmPieGenerales.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
Me.lmPieGenerales.UseVisualStyleBackColor = True
'
'tbAcotacion
'
Me.tbAcotacion.BackColor = System.Drawing.SystemColors.Control
Me.tbAcotacion.Controls.Add(Me.pnAcotacion)
Me.tbAcotacion.Location = New System.Drawing.Point(4, 22)
Me.tbAcotacion.Margin = New System.Windows.Forms.Padding(2)
Me.tbAcotacion.Name = "tbAcotacion"
Me.tbAcotacion.Size = New System.Drawing.Size(871, 502)
Me.tbAcotacion.TabIndex = 4
Me.tbAcotacion.Text = "Acotación"
'
'pnAcotacion
'
Me.pnAcotacion.Controls.Add(Me.bsAcotacion)
Me.pnAcotacion.Controls.Add(Me.BarraEstadoAcotacion)
Me.pnAcotacion.Controls.Add(Me.tcPropiedadesAcot)
Me.pnAcotacion.Location = New System.Drawing.Point(0, 0)
Me.pnAcotacion.Margin = New System.Windows.Forms.Padding(2)
Me.pnAcotacion.MinimumSize = New System.Drawing.Size(733, 450)
Me.pnAcotacion.Name = "pnAcotacion"
Me.pnAcotacion.Size = New System.Drawing.Size(733, 450)
Me.pnAcotacion.TabIndex = 0
'
'bsAcotacion
'
Me.bsAcotacion.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
Me.bsAcotacion.BackColor2 = System.Drawing.SystemColors.Control
Me.bsAcotacion.ColorSubTitulo = System.Drawing.Color.Gray
Me.bsAcotacion.ColorTitulo = System.Drawing.Color.LightGray
Me.bsAcotacion.Descripcion = ""
Me.bsAcotacion.Dock = System.Windows.Forms.DockStyle.Left
Me.bsAcotacion.FuenteSubTitulo = New System.Drawing.Font("Segoe UI", 10.0!)
Me.bsAcotacion.FuenteTitulo = New System.Drawing.Font("Verdana", 30.0!)
Me.bsAcotacion.GradientMode = EvteTro.BandaSuperior.LinearGradientMode.Horizontal
Me.bsAcotacion.ImagenLateral = CType(resources.GetObject("bsAcotacion.ImagenLateral"), System.Drawing.Image)
Me.bsAcotacion.Location = New System.Drawing.Point(0, 0)
Me.bsAcotacion.MargenX = 20.0!
Me.bsAcotacion.Name = "bsAcotacion"
Me.bsAcotacion.Orientacion = EvteTro.BandaSuperior.Orientado.Vertical
Me.bsAcotacion.SituacionImagenes = New System.Drawing.Point(0, 0)
Me.bsAcotacion.Size = New System.Drawing.Size(100, 429)
Me.bsAcotacion.TabIndex = 18
Me.bsAcotacion.Titulo = ""
'
'BarraEstadoAcotacion
'
Me.BarraEstadoAcotacion._ARK_checkProteccion = True
Me.BarraEstadoAcotacion._ARK_Proteccion = "<ARK_Proteger>"
Me.BarraEstadoAcotacion.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
Me.BarraEstadoAcotacion.Dock = System.Windows.Forms.DockStyle.Bottom
Me.BarraEstadoAcotacion.Location = New System.Drawing.Point(0, 429)
Me.BarraEstadoAcotacion.Name = "BarraEstadoAcotacion"
Me.BarraEstadoAcotacion.Size = New System.Drawing.Size(733, 21)
Me.BarraEstadoAcotacion.SizingGrip = True
Me.BarraEstadoAcotacion.TabIndex = 7
'
'tcPropiedadesAcot
'
Me.tcPropiedadesAcot.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
Me.tcPropiedadesAcot.Controls.Add(Me.tbAcotacionCom)
Me.tcPropiedadesAcot.Controls.Add(Me.tbAcotacionDimesiones)
Me.tcPropiedadesAcot.Location = New System.Drawing.Point(107, 11)
Me.tcPropiedadesAcot.Margin = New System.Windows.Forms.Padding(2)
Me.tcPropiedadesAcot.Name = "tcPropiedadesAcot"
Me.tcPropiedadesAcot.SelectedIndex = 0
Me.tcPropiedadesAcot.Size = New System.Drawing.Size(623, 409)
Me.tcPropiedadesAcot.TabIndex = 4
'
'tbAcotacionCom
'
Me.tbAcotacionCom.Controls.Add(Me.lmAcotacion)
Me.tbAcotacionCom.Controls.Add(Me.GroupBox4)
Me.tbAcotacionCom.Controls.Add(Me.PictureBox2)
Me.tbAcotacionCom.Controls.Add(Me.lblAcot)
Me.tbAcotacionCom.Controls.Add(Me.txtAcotAnt)
Me.tbAcotacionCom.Location = New System.Drawing.Point(4, 25)
Me.tbAcotacionCom.Margin = New System.Windows.Forms.Padding(2)
Me.tbAcotacionCom.Name = "tbAcotacionCom"
Me.tbAcotacionCom.Padding = New System.Windows.Forms.Padding(2)
Me.tbAcotacionCom.Size = New System.Drawing.Size(615, 380)
Me.tbAcotacionCom.TabIndex = 0
Me.tbAcotacionCom.Text = "Propiedades Acotación"
Me.tbAcotacionCom.UseVisualStyleBackColor = True
'
'lmAcotacion
'
Me.lmAcotacion._ARK_FormaControl = EvteTro.LabelMensaje.Forma.informacion
Me.lmAcotacion._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Mensaje
Me.lmAcotacion.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
Me.lmAcotacion.Cursor = System.Windows.Forms.Cursors.Default
Me.lmAcotacion.FlatAppearance.BorderSize = 0
Me.lmAcotacion.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
Me.lmAcotacion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
Me.lmAcotacion.Image = CType(resources.GetObject("lmAcotacion.Image"), System.Drawing.Image)
Me.lmAcotacion.ImageAlign = System.Drawing.ContentAlignment.TopLeft
Me.lmAcotacion.Location = New System.Drawing.Point(214, 5)
Me.lmAcotacion.Name = "lmAcotacion"
Me.lmAcotacion.Size = New System.Drawing.Size(386, 190)
Me.lmAcotacion.TabIndex = 13
Me.lmAcotacion.Text = resources.GetString("lmAcotacion.Text")
Me.lmAcotacion.TextAlign = System.Drawing.ContentAlignment.TopLeft
Me.lmAcotacion.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
Me.lmAcotacion.UseVisualStyleBackColor = True
'
'GroupBox4
'
Me.GroupBox4.Controls.Add(Me.LabelMensaje7)
Me.GroupBox4.Controls.Add(Me.selColorAcot)
Me.GroupBox4.Controls.Add(Me.chkDesvAcot)
Me.GroupBox4.Location = New System.Drawing.Point(9, 249)
Me.GroupBox4.Margin = New System.Windows.Forms.Padding(2)
Me.GroupBox4.Name = "GroupBox4"
Me.GroupBox4.Padding = New System.Windows.Forms.Padding(2)
Me.GroupBox4.Size = New System.Drawing.Size(591, 121)
Me.GroupBox4.TabIndex = 2
Me.GroupBox4.TabStop = False
Me.GroupBox4.Text = "Acotar con Limite de Desviación"
'
'LabelMensaje7
'
Me.LabelMensaje7._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Advertencia
Me.LabelMensaje7._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Mensaje
Me.LabelMensaje7.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
Me.LabelMensaje7.Cursor = System.Windows.Forms.Cursors.Default
Me.LabelMensaje7.FlatAppearance.BorderSize = 0
Me.LabelMensaje7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
Me.LabelMensaje7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
Me.LabelMensaje7.Image = CType(resources.GetObject("LabelMensaje7.Image"), System.Drawing.Image)
Me.LabelMensaje7.ImageAlign = System.Drawing.ContentAlignment.TopLeft
Me.LabelMensaje7.Location = New System.Drawing.Point(16, 18)
Me.LabelMensaje7.Name = "LabelMensaje7"
Me.LabelMensaje7.Size = New System.Drawing.Size(561, 51)
Me.LabelMensaje7.TabIndex = 17
Me.LabelMensaje7.Text = resources.GetString("LabelMensaje7.Text")
Me.LabelMensaje7.TextAlign = System.Drawing.ContentAlignment.TopLeft
Me.LabelMensaje7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
Me.LabelMensaje7.UseVisualStyleBackColor = True
'
'selColorAcot
'
Me.selColorAcot._ARK_Valor = "25"
Me.selColorAcot.Cursor = System.Windows.Forms.Cursors.Hand
Me.selColorAcot.Location = New System.Drawing.Point(470, 82)
Me.selColorAcot.Margin = New System.Windows.Forms.Padding(2)
Me.selColorAcot.Name = "selColorAcot"
Me.selColorAcot.Size = New System.Drawing.Size(107, 23)
Me.selColorAcot.TabIndex = 15
'
'chkDesvAcot
'
Me.chkDesvAcot.AutoSize = True
Me.chkDesvAcot.Location = New System.Drawing.Point(38, 84)
Me.chkDesvAcot.Margin = New System.Windows.Forms.Padding(2)
Me.chkDesvAcot.Name = "chkDesvAcot"
Me.chkDesvAcot.Size = New System.Drawing.Size(428, 17)
Me.chkDesvAcot.TabIndex = 14
Me.chkDesvAcot.Text = "Acotar con Límite de Desviación (Revisar):  (Umbral De Desviación en aprox. Milím" & _
            "."
Me.chkDesvAcot.UseVisualStyleBackColor = True
'
'PictureBox2
'
Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
Me.PictureBox2.Location = New System.Drawing.Point(9, 4)
Me.PictureBox2.Margin = New System.Windows.Forms.Padding(2)
Me.PictureBox2.Name = "PictureBox2"
Me.PictureBox2.Size = New System.Drawing.Size(200, 228)
Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
Me.PictureBox2.TabIndex = 12
Me.PictureBox2.TabStop = False
'
'lblAcot
'
Me.lblAcot.AutoSize = True
Me.lblAcot.Location = New System.Drawing.Point(223, 195)
Me.lblAcot.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
Me.lblAcot.Name = "lblAcot"
Me.lblAcot.Size = New System.Drawing.Size(161, 13)
Me.lblAcot.TabIndex = 10
Me.lblAcot.Text = "Umbral De Desviación (mm.):"
Me.lblAcot.TextAlign = System.Drawing.ContentAlignment.MiddleRight
'
'txtAcotAnt
'
Me.txtAcotAnt._ARK_IncrementoSlider = 0.1!
Me.txtAcotAnt._ARK_MaximunValue = 0!
Me.txtAcotAnt._ARK_MinimunValue = 0!
Me.txtAcotAnt._ARK_Numero_Decimales = 2
Me.txtAcotAnt._ARK_Slider = False
Me.txtAcotAnt._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Texto
Me.txtAcotAnt._ARK_Varias_Fuentes = False
Me.txtAcotAnt.Location = New System.Drawing.Point(226, 212)
Me.txtAcotAnt.Margin = New System.Windows.Forms.Padding(2)
Me.txtAcotAnt.Name = "txtAcotAnt"
Me.txtAcotAnt.Size = New System.Drawing.Size(360, 20)
Me.txtAcotAnt.TabIndex = 9
Me.txtAcotAnt.Text = ""
'
'tbAcotacionDimesiones
'
Me.tbAcotacionDimesiones.Controls.Add(Me.GroupBox2)
Me.tbAcotacionDimesiones.Controls.Add(Me.GroupBox1)
Me.tbAcotacionDimesiones.Controls.Add(Me.GroupBox3)
Me.tbAcotacionDimesiones.Location = New System.Drawing.Point(4, 25)
Me.tbAcotacionDimesiones.Margin = New System.Windows.Forms.Padding(2)
Me.tbAcotacionDimesiones.Name = "tbAcotacionDimesiones"
Me.tbAcotacionDimesiones.Padding = New System.Windows.Forms.Padding(2)
Me.tbAcotacionDimesiones.Size = New System.Drawing.Size(615, 380)
Me.tbAcotacionDimesiones.TabIndex = 1
Me.tbAcotacionDimesiones.Text = "Propiedades Dimensiones"
Me.tbAcotacionDimesiones.UseVisualStyleBackColor = True
'
'GroupBox2
'
Me.GroupBox2.Controls.Add(Me.chkAbrirDimensiones)
Me.GroupBox2.Location = New System.Drawing.Point(8, 321)
Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2)
Me.GroupBox2.Name = "GroupBox2"
Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2)
Me.GroupBox2.Size = New System.Drawing.Size(597, 58)
Me.GroupBox2.TabIndex = 6
Me.GroupBox2.TabStop = False
Me.GroupBox2.Text = "Propiedades Dimensiones"
'
'chkAbrirDimensiones
'
Me.chkAbrirDimensiones.AutoSize = True
Me.chkAbrirDimensiones.Location = New System.Drawing.Point(44, 23)
Me.chkAbrirDimensiones.Margin = New System.Windows.Forms.Padding(2)
Me.chkAbrirDimensiones.Name = "chkAbrirDimensiones"
Me.chkAbrirDimensiones.Size = New System.Drawing.Size(438, 17)
Me.chkAbrirDimensiones.TabIndex = 14
Me.chkAbrirDimensiones.Text = "Abrir para Editar Shape de Dimensiones al Crear Plano Desde Proyecto Modelado (Re" & _
            "visar) "
Me.chkAbrirDimensiones.UseVisualStyleBackColor = True
'
'GroupBox1
'
Me.GroupBox1.Controls.Add(Me.LabelMensaje6)
Me.GroupBox1.Controls.Add(Me.rb1)
Me.GroupBox1.Location = New System.Drawing.Point(8, 233)
Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
Me.GroupBox1.Name = "GroupBox1"
Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
Me.GroupBox1.Size = New System.Drawing.Size(597, 80)
Me.GroupBox1.TabIndex = 5
Me.GroupBox1.TabStop = False
Me.GroupBox1.Text = "Crear Plano desde Proyecto Modelado"
'
'LabelMensaje6
'
Me.LabelMensaje6._ARK_FormaControl = EvteTro.LabelMensaje.Forma.informacion
Me.LabelMensaje6._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Mensaje
Me.LabelMensaje6.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
Me.LabelMensaje6.Cursor = System.Windows.Forms.Cursors.Default
Me.LabelMensaje6.FlatAppearance.BorderSize = 0
Me.LabelMensaje6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
Me.LabelMensaje6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
Me.LabelMensaje6.Image = CType(resources.GetObject("LabelMensaje6.Image"), System.Drawing.Image)
Me.LabelMensaje6.ImageAlign = System.Drawing.ContentAlignment.TopLeft
Me.LabelMensaje6.Location = New System.Drawing.Point(16, 14)
Me.LabelMensaje6.Name = "LabelMensaje6"
Me.LabelMensaje6.Size = New System.Drawing.Size(571, 36)
Me.LabelMensaje6.TabIndex = 14
Me.LabelMensaje6.Text = resources.GetString("LabelMensaje6.Text")
Me.LabelMensaje6.TextAlign = System.Drawing.ContentAlignment.TopLeft
Me.LabelMensaje6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
Me.LabelMensaje6.UseVisualStyleBackColor = True
'
'rb1
'
Me.rb1.AutoSize = True
Me.rb1.Location = New System.Drawing.Point(44, 55)
Me.rb1.Margin = New System.Windows.Forms.Padding(2)
Me.rb1.Name = "rb1"
Me.rb1.Size = New System.Drawing.Size(398, 17)
Me.rb1.TabIndex = 13
Me.rb1.Text = "Crear Plano desde Proyecto Modelado es Posible (Si Existe Licencia para ello)"
Me.rb1.UseVisualStyleBackColor = True
'
'GroupBox3
'
Me.GroupBox3.Controls.Add(Me.LabelMensaje8)
Me.GroupBox3.Controls.Add(Me.txtNivel)
Me.GroupBox3.Controls.Add(Me.PictureBox3)
Me.GroupBox3.Location = New System.Drawing.Point(8, 10)
Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2)
Me.GroupBox3.Name = "GroupBox3"
Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2)
Me.GroupBox3.Size = New System.Drawing.Size(597, 215)
Me.GroupBox3.TabIndex = 3
Me.GroupBox3.TabStop = False
Me.GroupBox3.Text = "Propiedades Generales"
'
'LabelMensaje8
'
Me.LabelMensaje8._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Advertencia
Me.LabelMensaje8._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Mensaje
Me.LabelMensaje8.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
Me.LabelMensaje8.Cursor = System.Windows.Forms.Cursors.Default
Me.LabelMensaje8.FlatAppearance.BorderSize = 0
Me.LabelMensaje8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
Me.LabelMensaje8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
Me.LabelMensaje8.Image = CType(resources.GetObject("LabelMensaje8.Image"), System.Drawing.Image)
Me.LabelMensaje8.ImageAlign = System.Drawing.ContentAlignment.TopLeft
Me.LabelMensaje8.Location = New System.Drawing.Point(260, 19)
Me.LabelMensaje8.Name = "LabelMensaje8"
Me.LabelMensaje8.Size = New System.Drawing.Size(327, 153)
Me.LabelMensaje8.TabIndex = 12
Me.LabelMensaje8.Text = resources.GetString("LabelMensaje8.Text")
Me.LabelMensaje8.TextAlign = System.Drawing.ContentAlignment.TopLeft
Me.LabelMensaje8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
Me.LabelMensaje8.UseVisualStyleBackColor = True
'
'txtNivel
'
Me.txtNivel._ARK_IncrementoSlider = 0.1!
Me.txtNivel._ARK_MaximunValue = 0!
Me.txtNivel._ARK_MinimunValue = 0!
Me.txtNivel._ARK_Numero_Decimales = 2
Me.txtNivel._ARK_Slider = False
Me.txtNivel._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Real
Me.txtNivel._ARK_Varias_Fuentes = False
Me.txtNivel.Location = New System.Drawing.Point(104, 175)
Me.txtNivel.Margin = New System.Windows.Forms.Padding(2)
Me.txtNivel.Name = "txtNivel"
Me.txtNivel.Size = New System.Drawing.Size(30, 20)
Me.txtNivel.TabIndex = 10
Me.txtNivel.Text = "1"
'
'PictureBox3
'
Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
Me.PictureBox3.Location = New System.Drawing.Point(16, 21)
Me.PictureBox3.Margin = New System.Windows.Forms.Padding(2)
Me.PictureBox3.Name = "PictureBox3"
Me.PictureBox3.Size = New System.Drawing.Size(228, 183)
Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
Me.PictureBox3.TabIndex = 2
Me.PictureBox3.TabStop = False
'
'tbVistaAcot
'
Me.tbVistaAcot.BackColor = System.Drawing.SystemColors.Control
Me.tbVistaAcot.Controls.Add(Me.pnVistaAcot)
Me.tbVistaAcot.Location = New System.Drawing.Point(4, 22)
Me.tbVistaAcot.Margin = New System.Windows.Forms.Padding(2)
Me.tbVistaAcot.Name = "tbVistaAcot"
Me.tbVistaAcot.Size = New System.Drawing.Size(871, 502)
Me.tbVistaAcot.TabIndex = 5
Me.tbVistaAcot.Text = "Vistas Acotación"
'
'pnVistaAcot
'
Me.pnVistaAcot.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.pnVistaAcot.Controls.Add(Me.prAcot)
Me.pnVistaAcot.Controls.Add(Me.LabelMensaje46)
Me.pnVistaAcot.Controls.Add(Me.LabelMensaje11)
Me.pnVistaAcot.Controls.Add(Me.BarraEstadoPropAcot)
Me.pnVistaAcot.Controls.Add(Me.bsPropiedadesAcot)
Me.pnVistaAcot.Location = New System.Drawing.Point(2, 2)
Me.pnVistaAcot.Margin = New System.Windows.Forms.Padding(2)
Me.pnVistaAcot.MinimumSize = New System.Drawing.Size(571, 422)
Me.pnVistaAcot.Name = "pnVistaAcot"
Me.pnVistaAcot.Size = New System.Drawing.Size(579, 422)
Me.pnVistaAcot.TabIndex = 0
'
'prAcot
'
Me.prAcot._ARK_GloboGeneral = True
Me.prAcot._ARK_Ordenar_Columnas = True
Me.prAcot._Inf_Col = CType(resources.GetObject("prAcot._Inf_Col"), System.Collections.Generic.Dictionary(Of Integer, String))
Me.prAcot._titulo_col = Nothing
Me.prAcot.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.prAcot.GridLines = True
Me.prAcot.Location = New System.Drawing.Point(105, 83)
Me.prAcot.Margin = New System.Windows.Forms.Padding(2)
Me.prAcot.Name = "prAcot"
Me.prAcot.OwnerDraw = True
Me.prAcot.Size = New System.Drawing.Size(464, 281)
Me.prAcot.TabIndex = 16
Me.prAcot.UseCompatibleStateImageBehavior = False
Me.prAcot.View = System.Windows.Forms.View.Details
'
'LabelMensaje46
'
Me.LabelMensaje46._ARK_FormaControl = EvteTro.LabelMensaje.Forma.informacion
Me.LabelMensaje46._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Mensaje
Me.LabelMensaje46.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
Me.LabelMensaje46.Cursor = System.Windows.Forms.Cursors.Default
Me.LabelMensaje46.FlatAppearance.BorderSize = 0
Me.LabelMensaje46.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
Me.LabelMensaje46.FlatStyle = System.Windows.Forms.FlatStyle.Flat
Me.LabelMensaje46.Image = CType(resources.GetObject("LabelMensaje46.Image"), System.Drawing.Image)
Me.LabelMensaje46.ImageAlign = System.Drawing.ContentAlignment.TopLeft
Me.LabelMensaje46.Location = New System.Drawing.Point(105, 7)
Me.LabelMensaje46.Name = "LabelMensaje46"
Me.LabelMensaje46.Size = New System.Drawing.Size(461, 78)
Me.LabelMensaje46.TabIndex = 19
Me.LabelMensaje46.Text = resources.GetString("LabelMensaje46.Text")
Me.LabelMensaje46.TextAlign = System.Drawing.ContentAlignment.TopLeft
Me.LabelMensaje46.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
Me.LabelMensaje46.UseVisualStyleBackColor = True
'
'LabelMensaje11
'
Me.LabelMensaje11._ARK_FormaControl = EvteTro.LabelMensaje.Forma.SinImagen
Me.LabelMensaje11._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Mensaje
Me.LabelMensaje11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
Me.LabelMensaje11.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
Me.LabelMensaje11.Cursor = System.Windows.Forms.Cursors.Default
Me.LabelMensaje11.FlatAppearance.BorderSize = 0
Me.LabelMensaje11.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
Me.LabelMensaje11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
Me.LabelMensaje11.ImageAlign = System.Drawing.ContentAlignment.TopLeft
Me.LabelMensaje11.Location = New System.Drawing.Point(101, 366)
Me.LabelMensaje11.Name = "LabelMensaje11"
Me.LabelMensaje11.Size = New System.Drawing.Size(370, 22)
Me.LabelMensaje11.TabIndex = 18
Me.LabelMensaje11.Text = "Dimensionado Automático"
Me.LabelMensaje11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
Me.LabelMensaje11.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
Me.LabelMensaje11.UseVisualStyleBackColor = True
'
'BarraEstadoPropAcot
'
Me.BarraEstadoPropAcot._ARK_checkProteccion = True
Me.BarraEstadoPropAcot._ARK_Proteccion = "<ARK_Proteger>"
Me.BarraEstadoPropAcot.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
Me.BarraEstadoPropAcot.Dock = System.Windows.Forms.DockStyle.Bottom
Me.BarraEstadoPropAcot.Location = New System.Drawing.Point(100, 401)
Me.BarraEstadoPropAcot.Name = "BarraEstadoPropAcot"
Me.BarraEstadoPropAcot.Size = New System.Drawing.Size(479, 21)
Me.BarraEstadoPropAcot.SizingGrip = True
Me.BarraEstadoPropAcot.TabIndex = 11
'
'bsPropiedadesAcot
'
Me.bsPropiedadesAcot.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
Me.bsPropiedadesAcot.BackColor2 = System.Drawing.SystemColors.Control
Me.bsPropiedadesAcot.ColorSubTitulo = System.Drawing.Color.Gray
Me.bsPropiedadesAcot.ColorTitulo = System.Drawing.Color.LightGray
Me.bsPropiedadesAcot.Descripcion = "    ..."
Me.bsPropiedadesAcot.Dock = System.Windows.Forms.DockStyle.Left
Me.bsPropiedadesAcot.FuenteSubTitulo = New System.Drawing.Font("Segoe UI", 10.0!)
Me.bsPropiedadesAcot.FuenteTitulo = New System.Drawing.Font("Verdana", 30.0!)
Me.bsPropiedadesAcot.GradientMode = EvteTro.BandaSuperior.LinearGradientMode.Horizontal
Me.bsPropiedadesAcot.ImagenLateral = CType(resources.GetObject("bsPropiedadesAcot.ImagenLateral"), System.Drawing.Image)
Me.bsPropiedadesAcot.Location = New System.Drawing.Point(0, 0)
Me.bsPropiedadesAcot.MargenX = 20.0!
Me.bsPropiedadesAcot.Name = "bsPropiedadesAcot"
Me.bsPropiedadesAcot.Orientacion = EvteTro.BandaSuperior.Orientado.Vertical
Me.bsPropiedadesAcot.SituacionImagenes = New System.Drawing.Point(0, 0)
Me.bsPropiedadesAcot.Size = New System.Drawing.Size(100, 422)
Me.bsPropiedadesAcot.TabIndex = 10
Me.bsPropiedadesAcot.Titulo = "Propiedades    Acotación"
'
'tbVistasSimbolos
'
Me.tbVistasSimbolos.BackColor = System.Drawing.SystemColors.Control
Me.tbVistasSimbolos.Controls.Add(Me.pnPropiedadesBloques)
Me.tbVistasSimbolos.Location = New System.Drawing.Point(4, 22)
Me.tbVistasSimbolos.Margin = New System.Windows.Forms.Padding(2)
Me.tbVistasSimbolos.Name = "tbVistasSimbolos"
Me.tbVistasSimbolos.Size = New System.Drawing.Size(871, 502)
Me.tbVistasSimbolos.TabIndex = 6
Me.tbVistasSimbolos.Text = "Símbolos"
'
'pnPropiedadesBloques
'
Me.pnPropiedadesBloques.Controls.Add(Me.BarraEstadoPosiblesBloques)
Me.pnPropiedadesBloques.Controls.Add(Me.bsPropiedades)
Me.pnPropiedadesBloques.Controls.Add(Me.SplitContainer1)
Me.pnPropiedadesBloques.Location = New System.Drawing.Point(2, 2)
Me.pnPropiedadesBloques.Margin = New System.Windows.Forms.Padding(2)
Me.pnPropiedadesBloques.MinimumSize = New System.Drawing.Size(589, 386)
Me.pnPropiedadesBloques.Name = "pnPropiedadesBloques"
Me.pnPropiedadesBloques.Size = New System.Drawing.Size(589, 386)
Me.pnPropiedadesBloques.TabIndex = 0
'
'BarraEstadoPosiblesBloques
'
Me.BarraEstadoPosiblesBloques._ARK_checkProteccion = True
Me.BarraEstadoPosiblesBloques._ARK_Proteccion = "<ARK_Proteger>"
Me.BarraEstadoPosiblesBloques.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
Me.BarraEstadoPosiblesBloques.Dock = System.Windows.Forms.DockStyle.Bottom
Me.BarraEstadoPosiblesBloques.Location = New System.Drawing.Point(100, 365)
Me.BarraEstadoPosiblesBloques.Name = "BarraEstadoPosiblesBloques"
Me.BarraEstadoPosiblesBloques.Size = New System.Drawing.Size(489, 21)
Me.BarraEstadoPosiblesBloques.SizingGrip = True
Me.BarraEstadoPosiblesBloques.TabIndex = 19
'
'bsPropiedades
'
Me.bsPropiedades.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
Me.bsPropiedades.BackColor2 = System.Drawing.SystemColors.Control
Me.bsPropiedades.ColorSubTitulo = System.Drawing.Color.Gray
Me.bsPropiedades.ColorTitulo = System.Drawing.Color.LightGray
Me.bsPropiedades.Descripcion = "    ..."
Me.bsPropiedades.Dock = System.Windows.Forms.DockStyle.Left
Me.bsPropiedades.FuenteSubTitulo = New System.Drawing.Font("Segoe UI", 10.0!)
Me.bsPropiedades.FuenteTitulo = New System.Drawing.Font("Verdana", 30.0!)
Me.bsPropiedades.GradientMode = EvteTro.BandaSuperior.LinearGradientMode.Horizontal
Me.bsPropiedades.ImagenLateral = CType(resources.GetObject("bsPropiedades.ImagenLateral"), System.Drawing.Image)
Me.bsPropiedades.Location = New System.Drawing.Point(0, 0)
Me.bsPropiedades.MargenX = 20.0!
Me.bsPropiedades.Name = "bsPropiedades"
Me.bsPropiedades.Orientacion = EvteTro.BandaSuperior.Orientado.Vertical
Me.bsPropiedades.SituacionImagenes = New System.Drawing.Point(0, 0)
Me.bsPropiedades.Size = New System.Drawing.Size(100, 386)
Me.bsPropiedades.TabIndex = 18
Me.bsPropiedades.Titulo = "Símbolos"
'
'SplitContainer1
'
Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.SplitContainer1.BackColor = System.Drawing.Color.DimGray
Me.SplitContainer1.Location = New System.Drawing.Point(105, 5)
Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(2)
Me.SplitContainer1.Name = "SplitContainer1"
'
'SplitContainer1.Panel1
'
Me.SplitContainer1.Panel1.Controls.Add(Me.TreeViewBloques)
'
'SplitContainer1.Panel2
'
Me.SplitContainer1.Panel2.Controls.Add(Me.ListViewBloques)
Me.SplitContainer1.Size = New System.Drawing.Size(477, 355)
Me.SplitContainer1.SplitterDistance = 156
Me.SplitContainer1.SplitterWidth = 1
Me.SplitContainer1.TabIndex = 2
'
'TreeViewBloques
'
Me.TreeViewBloques._ARK_Drag = False
Me.TreeViewBloques._ARK_Drop = False
Me.TreeViewBloques._ARK_DropSelf = False
Me.TreeViewBloques._ARK_Path = Nothing
Me.TreeViewBloques._ARK_soloPrimerNivel = False
Me.TreeViewBloques._ARK_TipoControl = EvteTro.ArbolVista.ArbolVista.TipoControl.VisorArchivos
Me.TreeViewBloques._ARK_Titulo = Nothing
Me.TreeViewBloques._ARK_Valor = Nothing
Me.TreeViewBloques.Dock = System.Windows.Forms.DockStyle.Fill
Me.TreeViewBloques.ImageIndex = 0
Me.TreeViewBloques.ImageList = Me.treeImageList2
Me.TreeViewBloques.Location = New System.Drawing.Point(0, 0)
Me.TreeViewBloques.Margin = New System.Windows.Forms.Padding(2)
Me.TreeViewBloques.Name = "TreeViewBloques"
Me.TreeViewBloques.SelectedImageIndex = 1
Me.TreeViewBloques.Size = New System.Drawing.Size(156, 355)
Me.TreeViewBloques.TabIndex = 0
'
'treeImageList2
'
Me.treeImageList2.ImageStream = CType(resources.GetObject("treeImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
Me.treeImageList2.TransparentColor = System.Drawing.Color.Transparent
Me.treeImageList2.Images.SetKeyName(0, "")
Me.treeImageList2.Images.SetKeyName(1, "")
'
'ListViewBloques
'
Me.ListViewBloques._ARK_AddExtension = Nothing
Me.ListViewBloques._ARK_AddPath = Nothing
Me.ListViewBloques._ARK_Archivo = Nothing
Me.ListViewBloques._ARK_Config_Path = Nothing
Me.ListViewBloques._ARK_DobleClick = False
Me.ListViewBloques._ARK_Drag = False
Me.ListViewBloques._ARK_Drop = False
Me.ListViewBloques._ARK_DropSelf = False
Me.ListViewBloques._ARK_EdicionSimbolos = False
Me.ListViewBloques._ARK_Filtro = Nothing
Me.ListViewBloques._ARK_Ordenacion = "System.String"
Me.ListViewBloques._ARK_OrdenacionTipo = "Name"
Me.ListViewBloques._ARK_Ordenar = False
Me.ListViewBloques._ARK_Origen = EvteTro.ListaVista.ListaVista.Origen.XML
Me.ListViewBloques._ARK_Path = Nothing
Me.ListViewBloques._ARK_ShowGlobo = False
Me.ListViewBloques._ARK_ShowMenuTamaños = True
Me.ListViewBloques._ARK_TipoArrastre = False
Me.ListViewBloques._ARK_TipoControl = EvteTro.ListaVista.ListaVista.TipoControl.VisorArchivos
Me.ListViewBloques._ARk_Valor = Nothing
Me.ListViewBloques._ARK_VistaSimbolos = EvteTro.ListaVista.ListaVista.VistasSimbolos.Planta
Me.ListViewBloques.Dock = System.Windows.Forms.DockStyle.Fill
Me.ListViewBloques.Location = New System.Drawing.Point(0, 0)
Me.ListViewBloques.Margin = New System.Windows.Forms.Padding(2)
Me.ListViewBloques.Name = "ListViewBloques"
Me.ListViewBloques.OwnerDraw = True
Me.ListViewBloques.Size = New System.Drawing.Size(320, 355)
Me.ListViewBloques.TabIndex = 0
Me.ListViewBloques.UseCompatibleStateImageBehavior = False
'
'tbArbolProteccion
'
Me.tbArbolProteccion.BackColor = System.Drawing.SystemColors.Control
Me.tbArbolProteccion.Controls.Add(Me.pnArbolProteccion)
Me.tbArbolProteccion.Location = New System.Drawing.Point(4, 22)
Me.tbArbolProteccion.Margin = New System.Windows.Forms.Padding(2)
Me.tbArbolProteccion.Name = "tbArbolProteccion"
Me.tbArbolProteccion.Padding = New System.Windows.Forms.Padding(2)
Me.tbArbolProteccion.Size = New System.Drawing.Size(871, 502)
Me.tbArbolProteccion.TabIndex = 7
Me.tbArbolProteccion.Text = "Propiedades Protección"
'
'pnArbolProteccion
'
Me.pnArbolProteccion.Controls.Add(Me.BarraEstadoControlProteccion)
Me.pnArbolProteccion.Controls.Add(Me.Label6)
Me.pnArbolProteccion.Controls.Add(Me.LabelMensaje3)
Me.pnArbolProteccion.Controls.Add(Me.txtFiltrosPrieduad)
Me.pnArbolProteccion.Controls.Add(Me.BandaSuperiorArbolProteccion)
Me.pnArbolProteccion.Controls.Add(Me.PictureBox6)
Me.pnArbolProteccion.Controls.Add(Me.txtRutaArbolProteccion)
Me.pnArbolProteccion.Location = New System.Drawing.Point(4, 5)
Me.pnArbolProteccion.Margin = New System.Windows.Forms.Padding(2)
Me.pnArbolProteccion.MinimumSize = New System.Drawing.Size(472, 371)
Me.pnArbolProteccion.Name = "pnArbolProteccion"
Me.pnArbolProteccion.Size = New System.Drawing.Size(472, 371)
Me.pnArbolProteccion.TabIndex = 0
'
'BarraEstadoControlProteccion
'
Me.BarraEstadoControlProteccion._ARK_checkProteccion = True
Me.BarraEstadoControlProteccion._ARK_Proteccion = "<ARK_Proteger>"
Me.BarraEstadoControlProteccion.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
Me.BarraEstadoControlProteccion.Dock = System.Windows.Forms.DockStyle.Bottom
Me.BarraEstadoControlProteccion.Location = New System.Drawing.Point(106, 350)
Me.BarraEstadoControlProteccion.Name = "BarraEstadoControlProteccion"
Me.BarraEstadoControlProteccion.Size = New System.Drawing.Size(366, 21)
Me.BarraEstadoControlProteccion.SizingGrip = False
Me.BarraEstadoControlProteccion.TabIndex = 14
'
'Label6
'
Me.Label6.AutoSize = True
Me.Label6.Location = New System.Drawing.Point(131, 315)
Me.Label6.Name = "Label6"
Me.Label6.Size = New System.Drawing.Size(101, 13)
Me.Label6.TabIndex = 12
Me.Label6.Text = "Selección Objeto:"
Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
'
'LabelMensaje3
'
Me.LabelMensaje3._ARK_FormaControl = EvteTro.LabelMensaje.Forma.informacion
Me.LabelMensaje3._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Mensaje
Me.LabelMensaje3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
Me.LabelMensaje3.Cursor = System.Windows.Forms.Cursors.Default
Me.LabelMensaje3.FlatAppearance.BorderSize = 0
Me.LabelMensaje3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
Me.LabelMensaje3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
Me.LabelMensaje3.Image = CType(resources.GetObject("LabelMensaje3.Image"), System.Drawing.Image)
Me.LabelMensaje3.ImageAlign = System.Drawing.ContentAlignment.TopLeft
Me.LabelMensaje3.Location = New System.Drawing.Point(106, 3)
Me.LabelMensaje3.Name = "LabelMensaje3"
Me.LabelMensaje3.Size = New System.Drawing.Size(327, 93)
Me.LabelMensaje3.TabIndex = 13
Me.LabelMensaje3.Text = resources.GetString("LabelMensaje3.Text")
Me.LabelMensaje3.TextAlign = System.Drawing.ContentAlignment.TopLeft
Me.LabelMensaje3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
Me.LabelMensaje3.UseVisualStyleBackColor = True
'
'txtFiltrosPrieduad
'
Me.txtFiltrosPrieduad._ARK_IncrementoSlider = 0.1!
Me.txtFiltrosPrieduad._ARK_MaximunValue = 0!
Me.txtFiltrosPrieduad._ARK_MinimunValue = 0!
Me.txtFiltrosPrieduad._ARK_Numero_Decimales = 2
Me.txtFiltrosPrieduad._ARK_Slider = False
Me.txtFiltrosPrieduad._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Texto
Me.txtFiltrosPrieduad._ARK_Varias_Fuentes = False
Me.txtFiltrosPrieduad.Location = New System.Drawing.Point(237, 312)
Me.txtFiltrosPrieduad.Margin = New System.Windows.Forms.Padding(2)
Me.txtFiltrosPrieduad.Name = "txtFiltrosPrieduad"
Me.txtFiltrosPrieduad.Size = New System.Drawing.Size(216, 20)
Me.txtFiltrosPrieduad.TabIndex = 11
Me.txtFiltrosPrieduad.Text = ""
'
'BandaSuperiorArbolProteccion
'
Me.BandaSuperiorArbolProteccion.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
Me.BandaSuperiorArbolProteccion.BackColor2 = System.Drawing.SystemColors.Control
Me.BandaSuperiorArbolProteccion.ColorSubTitulo = System.Drawing.Color.Gray
Me.BandaSuperiorArbolProteccion.ColorTitulo = System.Drawing.Color.LightGray
Me.BandaSuperiorArbolProteccion.Descripcion = "    ..."
Me.BandaSuperiorArbolProteccion.Dock = System.Windows.Forms.DockStyle.Left
Me.BandaSuperiorArbolProteccion.FuenteSubTitulo = New System.Drawing.Font("Segoe UI", 10.0!)
Me.BandaSuperiorArbolProteccion.FuenteTitulo = New System.Drawing.Font("Verdana", 30.0!)
Me.BandaSuperiorArbolProteccion.GradientMode = EvteTro.BandaSuperior.LinearGradientMode.Horizontal
Me.BandaSuperiorArbolProteccion.ImagenLateral = CType(resources.GetObject("BandaSuperiorArbolProteccion.ImagenLateral"), System.Drawing.Image)
Me.BandaSuperiorArbolProteccion.Location = New System.Drawing.Point(0, 0)
Me.BandaSuperiorArbolProteccion.MargenX = 20.0!
Me.BandaSuperiorArbolProteccion.Name = "BandaSuperiorArbolProteccion"
Me.BandaSuperiorArbolProteccion.Orientacion = EvteTro.BandaSuperior.Orientado.Vertical
Me.BandaSuperiorArbolProteccion.SituacionImagenes = New System.Drawing.Point(0, 0)
Me.BandaSuperiorArbolProteccion.Size = New System.Drawing.Size(106, 371)
Me.BandaSuperiorArbolProteccion.TabIndex = 11
Me.BandaSuperiorArbolProteccion.Titulo = "Propiedades del Control"
'
'PictureBox6
'
Me.PictureBox6.BackColor = System.Drawing.Color.White
Me.PictureBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.PictureBox6.Location = New System.Drawing.Point(269, 101)
Me.PictureBox6.Margin = New System.Windows.Forms.Padding(2)
Me.PictureBox6.Name = "PictureBox6"
Me.PictureBox6.Size = New System.Drawing.Size(183, 199)
Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
Me.PictureBox6.TabIndex = 9
Me.PictureBox6.TabStop = False
'
'txtRutaArbolProteccion
'
Me.txtRutaArbolProteccion.FormattingEnabled = True
Me.txtRutaArbolProteccion.Location = New System.Drawing.Point(125, 101)
Me.txtRutaArbolProteccion.Margin = New System.Windows.Forms.Padding(2)
Me.txtRutaArbolProteccion.Name = "txtRutaArbolProteccion"
Me.txtRutaArbolProteccion.Size = New System.Drawing.Size(140, 199)
Me.txtRutaArbolProteccion.Sorted = True
Me.txtRutaArbolProteccion.TabIndex = 8
'
'Menu
'
Me.Menu.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Menu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripSeparator1, Me.ToolStripMenuItem1})
Me.Menu.Name = "Menu"
Me.Menu.Size = New System.Drawing.Size(208, 54)
'
'ToolStripMenuItem2
'
Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
Me.ToolStripMenuItem2.Size = New System.Drawing.Size(207, 22)
Me.ToolStripMenuItem2.Text = "Grandes Iconos"
'
'ToolStripSeparator1
'
Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
Me.ToolStripSeparator1.Size = New System.Drawing.Size(204, 6)
'
'ToolStripMenuItem1
'
Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
Me.ToolStripMenuItem1.Size = New System.Drawing.Size(207, 22)
Me.ToolStripMenuItem1.Text = "Listado de objetos"
'
'MenusSeleccion
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.Controls.Add(Me.tcVistas)
Me.Margin = New System.Windows.Forms.Padding(2)
Me.Name = "MenusSeleccion"
Me.Size = New System.Drawing.Size(879, 528)
Me.tbPosiblesSimbolos.ResumeLayout(False)
Me.pnPoisblesSimbolos.ResumeLayout(False)
Me.tcVisoresSimbolo.ResumeLayout(False)
Me.tbPropiedadesSimbolos.ResumeLayout(False)
Me.tbPropiedadesSimbolos.PerformLayout()
CType(Me.pbTipoLinea5, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.pbTipoLinea4, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.pbTipoLinea3, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.pbTipoLinea2, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.pbTipoLinea1, System.ComponentModel.ISupportInitialize).EndInit()
Me.tbVistaSimbolo.ResumeLayout(False)
Me.tbPPropiedadesLayoutSimb.ResumeLayout(False)
Me.pnPPropiedadesLayoutSimb.ResumeLayout(False)
Me.tcLayoutsSimb.ResumeLayout(False)
Me.tbVistasLayoutSimb.ResumeLayout(False)
Me.GroupBox5.ResumeLayout(False)
Me.GroupBox5.PerformLayout()
CType(Me.PbPlan, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.PbPerspectivaCoches, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.PbPerspectiva1, System.ComponentModel.ISupportInitialize).EndInit()
Me.tbColorLayoutSimb.ResumeLayout(False)
Me.tbColorLayoutSimb.PerformLayout()
CType(Me.trbColor1, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.trbColor2, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.trbColor3, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.pbColorMuestra, System.ComponentModel.ISupportInitialize).EndInit()
Me.tcVistas.ResumeLayout(False)
Me.tbPropiedadesGenerales.ResumeLayout(False)
Me.pnPropiedadesGenerales.ResumeLayout(False)
Me.tbAcotacion.ResumeLayout(False)
Me.pnAcotacion.ResumeLayout(False)
Me.tcPropiedadesAcot.ResumeLayout(False)
Me.tbAcotacionCom.ResumeLayout(False)
Me.tbAcotacionCom.PerformLayout()
Me.GroupBox4.ResumeLayout(False)
Me.GroupBox4.PerformLayout()
CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
Me.tbAcotacionDimesiones.ResumeLayout(False)
Me.GroupBox2.ResumeLayout(False)
Me.GroupBox2.PerformLayout()
Me.GroupBox1.ResumeLayout(False)
Me.GroupBox1.PerformLayout()
Me.GroupBox3.ResumeLayout(False)
Me.GroupBox3.PerformLayout()
CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
Me.tbVistaAcot.ResumeLayout(False)
Me.pnVistaAcot.ResumeLayout(False)
Me.tbVistasSimbolos.ResumeLayout(False)
Me.pnPropiedadesBloques.ResumeLayout(False)
Me.SplitContainer1.Panel1.ResumeLayout(False)
Me.SplitContainer1.Panel2.ResumeLayout(False)
Me.SplitContainer1.ResumeLayout(False)
Me.tbArbolProteccion.ResumeLayout(False)
Me.pnArbolProteccion.ResumeLayout(False)
Me.pnArbolProteccion.PerformLayout()
CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
Me.Menu.ResumeLayout(False)
Me.ResumeLayout(False)

End Sub
    Friend WithEvents tbPosiblesSimbolos As System.Windows.Forms.TabPage
    Friend WithEvents pnPoisblesSimbolos As System.Windows.Forms.Panel
    Friend WithEvents BarraEstadoVistaSimbolos As EvteTro.BarraEstado
    Friend WithEvents tcVisoresSimbolo As System.Windows.Forms.TabControl
    Friend WithEvents tbPropiedadesSimbolos As System.Windows.Forms.TabPage
    Friend WithEvents txtEscala As EvteTro.CasillaTexto
    Friend WithEvents pbTipoLinea5 As System.Windows.Forms.PictureBox
    Friend WithEvents pbTipoLinea4 As System.Windows.Forms.PictureBox
    Friend WithEvents pbTipoLinea3 As System.Windows.Forms.PictureBox
    Friend WithEvents pbTipoLinea2 As System.Windows.Forms.PictureBox
    Friend WithEvents pbTipoLinea1 As System.Windows.Forms.PictureBox
    Friend WithEvents tbVistaSimbolo As System.Windows.Forms.TabPage
    Friend WithEvents lmVistaSimbolo As EvteTro.LabelMensaje
    Friend WithEvents lbVistasSimbolos As System.Windows.Forms.ListBox
    Friend WithEvents tbPPropiedadesLayoutSimb As System.Windows.Forms.TabPage
    Friend WithEvents pnPPropiedadesLayoutSimb As System.Windows.Forms.Panel
    Friend WithEvents BarraEstadoLayoutsSimb As EvteTro.BarraEstado
    Friend WithEvents tcLayoutsSimb As System.Windows.Forms.TabControl
    Friend WithEvents tbVistasLayoutSimb As System.Windows.Forms.TabPage
    Friend WithEvents btnAsignarCapaSimbSelecc As System.Windows.Forms.Label
    Friend WithEvents btnAsignarCapaSimbCapa As System.Windows.Forms.Button
    Friend WithEvents btnCapaSimb As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown1 As EvteTro.CasillaTexto
    Friend WithEvents PbPlan As System.Windows.Forms.PictureBox
    Friend WithEvents PbPerspectivaCoches As System.Windows.Forms.PictureBox
    Friend WithEvents PbPerspectiva1 As System.Windows.Forms.PictureBox
    Friend WithEvents tbColorLayoutSimb As System.Windows.Forms.TabPage
    Friend WithEvents lmCapasSimb As EvteTro.LabelMensaje
    Friend WithEvents lblCapasSimb As System.Windows.Forms.Label
    Friend WithEvents lmColorLayoutSimb As EvteTro.LabelMensaje
    Friend WithEvents lblColor3 As System.Windows.Forms.Label
    Friend WithEvents lblColor2 As System.Windows.Forms.Label
    Friend WithEvents lblColor1 As System.Windows.Forms.Label
    Friend WithEvents trbColor1 As System.Windows.Forms.TrackBar
    Friend WithEvents lblValorColor2 As System.Windows.Forms.Label
    Friend WithEvents trbColor2 As System.Windows.Forms.TrackBar
    Friend WithEvents lblValorColor3 As System.Windows.Forms.Label
    Friend WithEvents trbColor3 As System.Windows.Forms.TrackBar
    Friend WithEvents lblValorColor1 As System.Windows.Forms.Label
    Friend WithEvents pbColorMuestra As System.Windows.Forms.PictureBox
    Friend WithEvents cbCapasSimb As System.Windows.Forms.ComboBox
    Friend WithEvents tcVistas As System.Windows.Forms.TabControl
    Friend WithEvents tbPropiedadesGenerales As System.Windows.Forms.TabPage
    Friend WithEvents pnPropiedadesGenerales As System.Windows.Forms.Panel
    Friend WithEvents bsPropiedadesGenerales As EvteTro.BandaSuperior
    Friend WithEvents lmPropiedadesGenerales As EvteTro.LabelMensaje
    Friend WithEvents prGenerales As EvteTro.Propiedades
    Friend WithEvents BarraEstadoPropGenerales As EvteTro.BarraEstado
    Friend WithEvents lmPieGenerales As EvteTro.LabelMensaje
    Friend WithEvents tbAcotacion As System.Windows.Forms.TabPage
    Friend WithEvents pnAcotacion As System.Windows.Forms.Panel
    Friend WithEvents bsAcotacion As EvteTro.BandaSuperior
    Friend WithEvents BarraEstadoAcotacion As EvteTro.BarraEstado
    Friend WithEvents tcPropiedadesAcot As System.Windows.Forms.TabControl
    Friend WithEvents tbAcotacionCom As System.Windows.Forms.TabPage
    Friend WithEvents lmAcotacion As EvteTro.LabelMensaje
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents selColorAcot As EvteTro.SelColor
    Friend WithEvents chkDesvAcot As System.Windows.Forms.CheckBox
    Friend WithEvents lblAcot As System.Windows.Forms.Label
    Friend WithEvents txtAcotAnt As EvteTro.CasillaTexto
    Friend WithEvents tbAcotacionDimesiones As System.Windows.Forms.TabPage
    Friend WithEvents chkAbrirDimensiones As System.Windows.Forms.CheckBox
    Friend WithEvents rb1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtNivel As EvteTro.CasillaTexto
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents tbVistaAcot As System.Windows.Forms.TabPage
    Friend WithEvents pnVistaAcot As System.Windows.Forms.Panel
    Friend WithEvents prAcot As EvteTro.Propiedades
    Friend WithEvents LabelMensaje46 As EvteTro.LabelMensaje
    Friend WithEvents BarraEstadoPropAcot As EvteTro.BarraEstado
    Friend WithEvents bsPropiedadesAcot As EvteTro.BandaSuperior
    Friend WithEvents tbVistasSimbolos As System.Windows.Forms.TabPage
    Friend WithEvents pnPropiedadesBloques As System.Windows.Forms.Panel
    Friend WithEvents BarraEstadoPosiblesBloques As EvteTro.BarraEstado
    Friend WithEvents bsPropiedades As EvteTro.BandaSuperior
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents TreeViewBloques As EvteTro.ArbolVista.ArbolVista
    Friend WithEvents treeImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents ListViewBloques As EvteTro.ListaVista.ListaVista
    Friend WithEvents tbArbolProteccion As System.Windows.Forms.TabPage
    Friend WithEvents pnArbolProteccion As System.Windows.Forms.Panel
    Friend WithEvents BarraEstadoControlProteccion As EvteTro.BarraEstado
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtFiltrosPrieduad As EvteTro.CasillaTexto
    Friend WithEvents BandaSuperiorArbolProteccion As EvteTro.BandaSuperior
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents txtRutaArbolProteccion As System.Windows.Forms.ListBox
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
End Class
