<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTooltipAcad
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTooltipAcad))
        Me.TabControlMain = New System.Windows.Forms.TabControl()
        Me.TabPageBasic = New System.Windows.Forms.TabPage()
        Me.StairsTabControl = New System.Windows.Forms.TabControl()
        Me.TabPageDirection = New System.Windows.Forms.TabPage()
        Me.StairsPanel = New System.Windows.Forms.Panel()
        Me.DirectionCheckBox = New EvteTro.CtlCheckBox()
        Me.PictureBox = New System.Windows.Forms.PictureBox()
        Me.MessageLabel = New EvteTro.LabelMensaje()
        Me.TabicasCheckBox = New EvteTro.CtlCheckBox()
        Me.LastCheckBox = New EvteTro.CtlCheckBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.CHuellaTextBox = New EvteTro.CasillaTexto()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.HuellaTextBox = New EvteTro.CasillaTexto()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.UnevennessTextBox = New EvteTro.CasillaTexto()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.WidthTextBox = New EvteTro.CasillaTexto()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.FirstCheckBox = New EvteTro.CtlCheckBox()
        Me.TabPageFourth = New System.Windows.Forms.TabPage()
        Me.UnevennessFingerprintButton = New EvteTro.LabelMensaje()
        Me.StepsFingerprintButton = New EvteTro.LabelMensaje()
        Me.UnevennessStepsButton = New EvteTro.LabelMensaje()
        Me.LabelMensaje2 = New EvteTro.LabelMensaje()
        Me.NTabicasTextBox = New EvteTro.CasillaTexto()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TabPageFifth = New System.Windows.Forms.TabPage()
        Me.TabPageAdvanced = New System.Windows.Forms.TabPage()
        Me.HeaderLabel = New System.Windows.Forms.Label()
        Me.DistancesPanel = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TabControlMain.SuspendLayout()
        Me.TabPageBasic.SuspendLayout()
        Me.StairsTabControl.SuspendLayout()
        Me.TabPageDirection.SuspendLayout()
        Me.StairsPanel.SuspendLayout()
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageFourth.SuspendLayout()
        Me.TabPageAdvanced.SuspendLayout()
        Me.DistancesPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControlMain
        '
        Me.TabControlMain.Controls.Add(Me.TabPageBasic)
        Me.TabControlMain.Controls.Add(Me.TabPageAdvanced)
        Me.TabControlMain.Location = New System.Drawing.Point(12, 26)
        Me.TabControlMain.Name = "TabControl1"
        Me.TabControlMain.SelectedIndex = 0
        Me.TabControlMain.Size = New System.Drawing.Size(1027, 515)
        Me.TabControlMain.TabIndex = 0
        Me.TabControlMain.Visible = False
        '
        'TabPageBasic
        '
        Me.TabPageBasic.Controls.Add(Me.StairsTabControl)
        Me.TabPageBasic.Location = New System.Drawing.Point(4, 22)
        Me.TabPageBasic.Name = "TabPage1"
        Me.TabPageBasic.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageBasic.Size = New System.Drawing.Size(1019, 489)
        Me.TabPageBasic.TabIndex = 0
        Me.TabPageBasic.Text = "Escaleras"
        Me.TabPageBasic.UseVisualStyleBackColor = True
        '
        'StairsTabControl
        '
        Me.StairsTabControl.Controls.Add(Me.TabPageDirection)
        Me.StairsTabControl.Controls.Add(Me.TabPageFourth)
        Me.StairsTabControl.Controls.Add(Me.TabPageFifth)
        Me.StairsTabControl.Location = New System.Drawing.Point(40, 30)
        Me.StairsTabControl.Name = "ControlEscaleras"
        Me.StairsTabControl.SelectedIndex = 0
        Me.StairsTabControl.Size = New System.Drawing.Size(248, 280)
        Me.StairsTabControl.TabIndex = 26
        '
        'TabPageDirection
        '
        Me.TabPageDirection.Controls.Add(Me.StairsPanel)
        Me.TabPageDirection.Location = New System.Drawing.Point(4, 22)
        Me.TabPageDirection.Name = "TabPage3"
        Me.TabPageDirection.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageDirection.Size = New System.Drawing.Size(240, 254)
        Me.TabPageDirection.TabIndex = 0
        Me.TabPageDirection.Text = "Manual"
        Me.TabPageDirection.UseVisualStyleBackColor = True
        '
        'StairsPanel
        '
        Me.StairsPanel.BackColor = System.Drawing.SystemColors.Info
        Me.StairsPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StairsPanel.Controls.Add(Me.DirectionCheckBox)
        Me.StairsPanel.Controls.Add(Me.PictureBox)
        Me.StairsPanel.Controls.Add(Me.MessageLabel)
        Me.StairsPanel.Controls.Add(Me.TabicasCheckBox)
        Me.StairsPanel.Controls.Add(Me.LastCheckBox)
        Me.StairsPanel.Controls.Add(Me.Label79)
        Me.StairsPanel.Controls.Add(Me.CHuellaTextBox)
        Me.StairsPanel.Controls.Add(Me.Label75)
        Me.StairsPanel.Controls.Add(Me.HuellaTextBox)
        Me.StairsPanel.Controls.Add(Me.Label71)
        Me.StairsPanel.Controls.Add(Me.UnevennessTextBox)
        Me.StairsPanel.Controls.Add(Me.Label66)
        Me.StairsPanel.Controls.Add(Me.WidthTextBox)
        Me.StairsPanel.Controls.Add(Me.Label58)
        Me.StairsPanel.Controls.Add(Me.Label60)
        Me.StairsPanel.Controls.Add(Me.LinkLabel2)
        Me.StairsPanel.Controls.Add(Me.FirstCheckBox)
        Me.StairsPanel.Location = New System.Drawing.Point(6, 6)
        Me.StairsPanel.Name = "PanelEscaleras"
        Me.StairsPanel.Size = New System.Drawing.Size(228, 243)
        Me.StairsPanel.TabIndex = 24
        '
        'DirectionCheckBox
        '
        Me.DirectionCheckBox._ARK_Varias_Fuentes = False
        Me.DirectionCheckBox.AutoSize = True
        Me.DirectionCheckBox.Location = New System.Drawing.Point(20, 101)
        Me.DirectionCheckBox.Name = "SENTIDO"
        Me.DirectionCheckBox.Size = New System.Drawing.Size(183, 17)
        Me.DirectionCheckBox.TabIndex = 37
        Me.DirectionCheckBox.Text = "Ubicar la primera huella a la izquierda"
        Me.DirectionCheckBox.UseVisualStyleBackColor = True
        '
        'PictureBox
        '
        Me.PictureBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox.Location = New System.Drawing.Point(9, 126)
        Me.PictureBox.Name = "PictureBox1"
        Me.PictureBox.Size = New System.Drawing.Size(210, 1)
        Me.PictureBox.TabIndex = 36
        Me.PictureBox.TabStop = False
        '
        'MessageLabel
        '
        Me.MessageLabel._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Normal
        Me.MessageLabel._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Local
        Me.MessageLabel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.MessageLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.MessageLabel.FlatAppearance.BorderSize = 0
        Me.MessageLabel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MessageLabel.Image = CType(resources.GetObject("LabelMensaje1.Image"), System.Drawing.Image)
        Me.MessageLabel.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.MessageLabel.Location = New System.Drawing.Point(8, 196)
        Me.MessageLabel.Name = "LabelMensaje1"
        Me.MessageLabel.Size = New System.Drawing.Size(211, 48)
        Me.MessageLabel.TabIndex = 24
        Me.MessageLabel.Text = "D > (1 + 2 x CH) +/- 20 mm                                                          C" & _
            "H < 20 cm    CH > 14 cm"
        Me.MessageLabel.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.MessageLabel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.MessageLabel.UseVisualStyleBackColor = True
        '
        'TabicasCheckBox
        '
        Me.TabicasCheckBox._ARK_Varias_Fuentes = False
        Me.TabicasCheckBox.AutoSize = True
        Me.TabicasCheckBox.Location = New System.Drawing.Point(18, 173)
        Me.TabicasCheckBox.Name = "Tabicas"
        Me.TabicasCheckBox.Size = New System.Drawing.Size(145, 17)
        Me.TabicasCheckBox.TabIndex = 35
        Me.TabicasCheckBox.Text = "Empezar con contrahuella"
        Me.TabicasCheckBox.UseVisualStyleBackColor = True
        '
        'LastCheckBox
        '
        Me.LastCheckBox._ARK_Varias_Fuentes = False
        Me.LastCheckBox.AutoSize = True
        Me.LastCheckBox.Location = New System.Drawing.Point(120, 150)
        Me.LastCheckBox.Name = "Ultima"
        Me.LastCheckBox.Size = New System.Drawing.Size(90, 17)
        Me.LastCheckBox.TabIndex = 34
        Me.LastCheckBox.Text = "última conjunto"
        Me.LastCheckBox.UseVisualStyleBackColor = True
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label79.Location = New System.Drawing.Point(53, 130)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(139, 13)
        Me.Label79.TabIndex = 33
        Me.Label79.Text = "Num. Contrahuellas total"
        '
        'CHuellaTextBox
        '
        Me.CHuellaTextBox._ARK_IncrementoSlider = CType(0.1!, Single)
        Me.CHuellaTextBox._ARK_MaximunValue = CType(0, Single)
        Me.CHuellaTextBox._ARK_MinimunValue = CType(0, Single)
        Me.CHuellaTextBox._ARK_Numero_Decimales = CType(2, Short)
        Me.CHuellaTextBox._ARK_Slider = CType(False, Boolean)
        Me.CHuellaTextBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Numerico
        Me.CHuellaTextBox._ARK_Varias_Fuentes = CType(False, Boolean)
        Me.CHuellaTextBox.Location = New System.Drawing.Point(178, 25)
        Me.CHuellaTextBox.Name = "C_Huella"
        Me.CHuellaTextBox.Size = New System.Drawing.Size(29, 20)
        Me.CHuellaTextBox.TabIndex = 31
        Me.CHuellaTextBox.Text = ""
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(100, 28)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(74, 13)
        Me.Label75.TabIndex = 30
        Me.Label75.Text = "Contrahuella"
        '
        'HuellaTextBox
        '
        Me.HuellaTextBox._ARK_IncrementoSlider = CType(0.1!, Single)
        Me.HuellaTextBox._ARK_MaximunValue = CType(0, Single)
        Me.HuellaTextBox._ARK_MinimunValue = CType(0, Single)
        Me.HuellaTextBox._ARK_Numero_Decimales = CType(2, Short)
        Me.HuellaTextBox._ARK_Slider = CType(False, Boolean)
        Me.HuellaTextBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Numerico
        Me.HuellaTextBox._ARK_Varias_Fuentes = CType(False, Boolean)
        Me.HuellaTextBox.Location = New System.Drawing.Point(63, 48)
        Me.HuellaTextBox.Name = "Huella"
        Me.HuellaTextBox.Size = New System.Drawing.Size(31, 20)
        Me.HuellaTextBox.TabIndex = 29
        Me.HuellaTextBox.Text = ""
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(17, 51)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(40, 13)
        Me.Label71.TabIndex = 28
        Me.Label71.Text = "Huella"
        '
        'UnevennessTextBox
        '
        Me.UnevennessTextBox._ARK_IncrementoSlider = CType(0.1!, Single)
        Me.UnevennessTextBox._ARK_MaximunValue = CType(0, Single)
        Me.UnevennessTextBox._ARK_MinimunValue = CType(0, Single)
        Me.UnevennessTextBox._ARK_Numero_Decimales = CType(2, Short)
        Me.UnevennessTextBox._ARK_Slider = CType(False, Boolean)
        Me.UnevennessTextBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Numerico
        Me.UnevennessTextBox._ARK_Varias_Fuentes = CType(False, Boolean)
        Me.UnevennessTextBox.Location = New System.Drawing.Point(63, 25)
        Me.UnevennessTextBox.Name = "Desnivel"
        Me.UnevennessTextBox.Size = New System.Drawing.Size(31, 20)
        Me.UnevennessTextBox.TabIndex = 27
        Me.UnevennessTextBox.Text = ""
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(6, 28)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(51, 13)
        Me.Label66.TabIndex = 26
        Me.Label66.Text = "Desnivel"
        '
        'WidthTextBox
        '
        Me.WidthTextBox._ARK_IncrementoSlider = CType(0.1!, Single)
        Me.WidthTextBox._ARK_MaximunValue = CType(0, Single)
        Me.WidthTextBox._ARK_MinimunValue = CType(0, Single)
        Me.WidthTextBox._ARK_Numero_Decimales = CType(2, Short)
        Me.WidthTextBox._ARK_Slider = CType(False, Boolean)
        Me.WidthTextBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Numerico
        Me.WidthTextBox._ARK_Varias_Fuentes = CType(False, Boolean)
        Me.WidthTextBox.Location = New System.Drawing.Point(63, 72)
        Me.WidthTextBox.Name = "Ancho"
        Me.WidthTextBox.Size = New System.Drawing.Size(31, 20)
        Me.WidthTextBox.TabIndex = 25
        Me.WidthTextBox.Text = ""
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(16, 75)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(41, 13)
        Me.Label58.TabIndex = 23
        Me.Label58.Text = "Ancho"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label60.Location = New System.Drawing.Point(54, 5)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(128, 13)
        Me.Label60.TabIndex = 24
        Me.Label60.Text = "Escalones del recorrido"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.LinkColor = System.Drawing.Color.RoyalBlue
        Me.LinkLabel2.Location = New System.Drawing.Point(101, 51)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(109, 41)
        Me.LinkLabel2.TabIndex = 22
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Regla CTE DB-SUA 9-2:"
        Me.LinkLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FirstCheckBox
        '
        Me.FirstCheckBox._ARK_Varias_Fuentes = False
        Me.FirstCheckBox.AutoSize = True
        Me.FirstCheckBox.Location = New System.Drawing.Point(18, 150)
        Me.FirstCheckBox.Name = "Primera"
        Me.FirstCheckBox.Size = New System.Drawing.Size(96, 17)
        Me.FirstCheckBox.TabIndex = 21
        Me.FirstCheckBox.Text = "3º delantera"
        Me.FirstCheckBox.UseVisualStyleBackColor = True
        '
        'TabPageFourth
        '
        Me.TabPageFourth.Controls.Add(Me.UnevennessFingerprintButton)
        Me.TabPageFourth.Controls.Add(Me.StepsFingerprintButton)
        Me.TabPageFourth.Controls.Add(Me.UnevennessStepsButton)
        Me.TabPageFourth.Controls.Add(Me.LabelMensaje2)
        Me.TabPageFourth.Controls.Add(Me.NTabicasTextBox)
        Me.TabPageFourth.Controls.Add(Me.Label2)
        Me.TabPageFourth.Location = New System.Drawing.Point(4, 22)
        Me.TabPageFourth.Name = "TabPage4"
        Me.TabPageFourth.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageFourth.Size = New System.Drawing.Size(240, 254)
        Me.TabPageFourth.TabIndex = 1
        Me.TabPageFourth.Text = "Automática"
        Me.TabPageFourth.UseVisualStyleBackColor = True
        '
        'UnevennessFingerprintButton
        '
        Me.UnevennessFingerprintButton._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Rounded
        Me.UnevennessFingerprintButton._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.ExtraLocal
        Me.UnevennessFingerprintButton.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.UnevennessFingerprintButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.UnevennessFingerprintButton.FlatAppearance.BorderSize = 0
        Me.UnevennessFingerprintButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGray
        Me.UnevennessFingerprintButton.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.UnevennessFingerprintButton.Location = New System.Drawing.Point(23, 165)
        Me.UnevennessFingerprintButton.Name = "Btn_Desnivel_CHuella"
        Me.UnevennessFingerprintButton.Size = New System.Drawing.Size(188, 25)
        Me.UnevennessFingerprintButton.TabIndex = 22
        Me.UnevennessFingerprintButton.Text = "Intro por Desnivel y Contrahuella"
        Me.UnevennessFingerprintButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UnevennessFingerprintButton.UseVisualStyleBackColor = True
        '
        'StepsFingerprintButton
        '
        Me.StepsFingerprintButton._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Rounded
        Me.StepsFingerprintButton._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.ExtraLocal
        Me.StepsFingerprintButton.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.StepsFingerprintButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.StepsFingerprintButton.FlatAppearance.BorderSize = 0
        Me.StepsFingerprintButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGray
        Me.StepsFingerprintButton.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.StepsFingerprintButton.Location = New System.Drawing.Point(23, 132)
        Me.StepsFingerprintButton.Name = "Btn_Escalones_Chuella"
        Me.StepsFingerprintButton.Size = New System.Drawing.Size(188, 25)
        Me.StepsFingerprintButton.TabIndex = 21
        Me.StepsFingerprintButton.Text = "Intro por Nº escalones y Contrahuella"
        Me.StepsFingerprintButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.StepsFingerprintButton.UseVisualStyleBackColor = True
        '
        'UnevennessStepsButton
        '
        Me.UnevennessStepsButton._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Rounded
        Me.UnevennessStepsButton._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.ExtraLocal
        Me.UnevennessStepsButton.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.UnevennessStepsButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.UnevennessStepsButton.FlatAppearance.BorderSize = 0
        Me.UnevennessStepsButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGray
        Me.UnevennessStepsButton.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.UnevennessStepsButton.Location = New System.Drawing.Point(23, 100)
        Me.UnevennessStepsButton.Name = "Btn_Desnivel_Escalones"
        Me.UnevennessStepsButton.Size = New System.Drawing.Size(188, 25)
        Me.UnevennessStepsButton.TabIndex = 20
        Me.UnevennessStepsButton.Text = "Intro por Desnivel y Nº de escalones"
        Me.UnevennessStepsButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UnevennessStepsButton.UseVisualStyleBackColor = True
        '
        'LabelMensaje2
        '
        Me.LabelMensaje2._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Slider
        Me.LabelMensaje2._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Local
        Me.LabelMensaje2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje2.FlatAppearance.BorderSize = 0
        Me.LabelMensaje2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.LabelMensaje2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje2.Image = CType(resources.GetObject("LabelMensaje2.Image"), System.Drawing.Image)
        Me.LabelMensaje2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje2.Location = New System.Drawing.Point(8, 6)
        Me.LabelMensaje2.Name = "LabelMensaje2"
        Me.LabelMensaje2.Size = New System.Drawing.Size(226, 88)
        Me.LabelMensaje2.TabIndex = 19
        Me.LabelMensaje2.Text = "CH = (H + 2 * C)         2 * CH + H = 64 -  67 cm"
        Me.LabelMensaje2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LabelMensaje2.UseVisualStyleBackColor = True
        '
        'NTabicasTextBox
        '
        Me.NTabicasTextBox._ARK_IncrementoSlider = CType(0.1!, Single)
        Me.NTabicasTextBox._ARK_MaximunValue = CType(0, Single)
        Me.NTabicasTextBox._ARK_MinimunValue = CType(0, Single)
        Me.NTabicasTextBox._ARK_Numero_Decimales = CType(2, Short)
        Me.NTabicasTextBox._ARK_Slider = CType(False, Boolean)
        Me.NTabicasTextBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Texto
        Me.NTabicasTextBox._ARK_Varias_Fuentes = CType(False, Boolean)
        Me.NTabicasTextBox.Location = New System.Drawing.Point(167, 205)
        Me.NTabicasTextBox.Name = "N_Tabicas"
        Me.NTabicasTextBox.Size = New System.Drawing.Size(31, 20)
        Me.NTabicasTextBox.TabIndex = 17
        Me.NTabicasTextBox.Text = "8"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(35, 208)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(126, 13)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Número total de tabicas"
        '
        'TabPageFifth
        '
        Me.TabPageFifth.Location = New System.Drawing.Point(4, 22)
        Me.TabPageFifth.Name = "TabPage5"
        Me.TabPageFifth.Size = New System.Drawing.Size(240, 254)
        Me.TabPageFifth.TabIndex = 2
        Me.TabPageFifth.Text = "Recorrido"
        Me.TabPageFifth.UseVisualStyleBackColor = True
        '
        'TabPageAdvanced
        '
        Me.TabPageAdvanced.Controls.Add(Me.DistancesPanel)
        Me.TabPageAdvanced.Location = New System.Drawing.Point(4, 22)
        Me.TabPageAdvanced.Name = "TabPage2"
        Me.TabPageAdvanced.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageAdvanced.Size = New System.Drawing.Size(1019, 489)
        Me.TabPageAdvanced.TabIndex = 1
        Me.TabPageAdvanced.Text = "TabPage2"
        Me.TabPageAdvanced.UseVisualStyleBackColor = True
        '
        'HeaderLabel
        '
        Me.HeaderLabel.AutoSize = True
        Me.HeaderLabel.Location = New System.Drawing.Point(186, 10)
        Me.HeaderLabel.Name = "Label1"
        Me.HeaderLabel.Size = New System.Drawing.Size(431, 13)
        Me.HeaderLabel.TabIndex = 1
        Me.HeaderLabel.Text = "Label1"
        Me.HeaderLabel.Visible = False
        '
        'DistancesPanel
        '
        Me.DistancesPanel.BackColor = System.Drawing.SystemColors.Info
        Me.DistancesPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DistancesPanel.Controls.Add(Me.Label3)
        Me.DistancesPanel.Location = New System.Drawing.Point(95, 58)
        Me.DistancesPanel.Name = "ControlDistancias"
        Me.DistancesPanel.Size = New System.Drawing.Size(185, 43)
        Me.DistancesPanel.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(151, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "10 alignment -> start position"
        '
        'FormTooltipAcad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1051, 567)
        Me.Controls.Add(Me.HeaderLabel)
        Me.Controls.Add(Me.TabControlMain)
        Me.Name = "FormTooltipAcad"
        Me.Text = "FormTooltipAcad"
        Me.TabControlMain.ResumeLayout(False)
        Me.TabPageBasic.ResumeLayout(False)
        Me.StairsTabControl.ResumeLayout(False)
        Me.TabPageDirection.ResumeLayout(False)
        Me.StairsPanel.ResumeLayout(False)
        Me.StairsPanel.PerformLayout()
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageFourth.ResumeLayout(False)
        Me.TabPageFourth.PerformLayout()
        Me.TabPageAdvanced.ResumeLayout(False)
        Me.DistancesPanel.ResumeLayout(False)
        Me.DistancesPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControlMain As System.Windows.Forms.TabControl
    Friend WithEvents TabPageBasic As System.Windows.Forms.TabPage
    Friend WithEvents TabPageAdvanced As System.Windows.Forms.TabPage
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents StairsTabControl As System.Windows.Forms.TabControl
    Friend WithEvents TabPageDirection As System.Windows.Forms.TabPage
    Friend WithEvents StairsPanel As System.Windows.Forms.Panel
    Friend WithEvents DirectionCheckBox As EvteTro.CtlCheckBox
    Friend WithEvents PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents MessageLabel As EvteTro.LabelMensaje
    Friend WithEvents TabicasCheckBox As EvteTro.CtlCheckBox
    Friend WithEvents LastCheckBox As EvteTro.CtlCheckBox
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents CHuellaTextBox As EvteTro.CasillaTexto
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents HuellaTextBox As EvteTro.CasillaTexto
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents UnevennessTextBox As EvteTro.CasillaTexto
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents WidthTextBox As EvteTro.CasillaTexto
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents FirstCheckBox As EvteTro.CtlCheckBox
    Friend WithEvents TabPageFourth As System.Windows.Forms.TabPage
    Friend WithEvents UnevennessFingerprintButton As EvteTro.LabelMensaje
    Friend WithEvents StepsFingerprintButton As EvteTro.LabelMensaje
    Friend WithEvents UnevennessStepsButton As EvteTro.LabelMensaje
    Friend WithEvents LabelMensaje2 As EvteTro.LabelMensaje
    Friend WithEvents NTabicasTextBox As EvteTro.CasillaTexto
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TabPageFifth As System.Windows.Forms.TabPage
    Friend WithEvents DistancesPanel As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
