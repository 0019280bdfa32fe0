<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Top_interpolar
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Top_interpolar))
        Me.QuantityGroup = New System.Windows.Forms.GroupBox()
        Me.QuantityLabel = New System.Windows.Forms.Label()
        Me.QuantityBox = New EvteTro.CasillaTexto()
        Me.QuantityMessage = New EvteTro.LabelMensaje()
        Me.EntitiesGroup = New System.Windows.Forms.GroupBox()
        Me.EntitiesPanel = New EvteTro.PanelOpciones()
        Me.EntitiesMessage = New EvteTro.LabelMensaje()
        Me.PrecisionGroup = New System.Windows.Forms.GroupBox()
        Me.EntitiesLabel = New System.Windows.Forms.Label()
        Me.PrecisionBox = New EvteTro.CasillaTexto()
        Me.PrecisionUnitLabel = New System.Windows.Forms.Label()
        Me.PrecisionMinLabel = New System.Windows.Forms.Label()
        Me.PrecisionSlider = New System.Windows.Forms.TrackBar()
        Me.AngleMessage = New EvteTro.LabelMensaje()
        Me.ResetMessage = New EvteTro.LabelMensaje()
        Me.SmoothingGroup = New System.Windows.Forms.GroupBox()
        Me.SmoothingAngleBox = New EvteTro.CasillaTexto()
        Me.SmoothingMessage = New EvteTro.LabelMensaje()
        Me.SmoothingCheckBox = New EvteTro.CtlCheckBox()
        Me.PreviewPicture = New System.Windows.Forms.PictureBox()
        Me.StatusBar = New EvteTro.BarraEstado()
        Me.SideBand = New EvteTro.BandaSuperior()
        Me.LanguageSelector = New EvteTro.Idiomas(Me.components)
        Me.OptionsGroup = New System.Windows.Forms.GroupBox()
        Me.VerifyCheckBox = New EvteTro.CtlCheckBox()
        Me.OptionsMessage = New EvteTro.LabelMensaje()
        Me.StoragePanel = New EvteTro.Almacen()
        Me.QuantityGroup.SuspendLayout()
        Me.EntitiesGroup.SuspendLayout()
        Me.PrecisionGroup.SuspendLayout()
        CType(Me.PrecisionSlider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SmoothingGroup.SuspendLayout()
        CType(Me.PreviewPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SideBand.SuspendLayout()
        CType(Me.LanguageSelector, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'QuantityGroup
        '
        Me.QuantityGroup.Controls.Add(Me.QuantityLabel)
        Me.QuantityGroup.Controls.Add(Me.QuantityBox)
        Me.QuantityGroup.Controls.Add(Me.QuantityMessage)
        Me.QuantityGroup.Location = New System.Drawing.Point(108, 38)
        Me.QuantityGroup.Name = "GroupBox1"
        Me.QuantityGroup.Size = New System.Drawing.Size(326, 94)
        Me.QuantityGroup.TabIndex = 8
        Me.QuantityGroup.TabStop = False
        Me.QuantityGroup.Text = "Secuencia numérica"
        '
        'QuantityLabel
        '
        Me.QuantityLabel.AutoSize = True
        Me.QuantityLabel.Location = New System.Drawing.Point(43, 65)
        Me.QuantityLabel.Name = "Label3"
        Me.QuantityLabel.Size = New System.Drawing.Size(158, 13)
        Me.QuantityLabel.TabIndex = 31
        Me.QuantityLabel.Text = "¿Cuantas Entidades vas a crear?"
        '
        'QuantityBox
        '
        Me.QuantityBox._ARK_IncrementoSlider = 0.1!
        Me.QuantityBox._ARK_MaximunValue = 0!
        Me.QuantityBox._ARK_MinimunValue = 0!
        Me.QuantityBox._ARK_Numero_Decimales = 2
        Me.QuantityBox._ARK_Slider = False
        Me.QuantityBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Numerico
        Me.QuantityBox._ARK_Varias_Fuentes = False
        Me.QuantityBox.Location = New System.Drawing.Point(207, 61)
        Me.QuantityBox.Name = "Cantidad"
        Me.QuantityBox.Size = New System.Drawing.Size(37, 20)
        Me.QuantityBox.TabIndex = 22
        Me.QuantityBox.Text = "1"
        '
        'QuantityMessage
        '
        Me.QuantityMessage._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Normal
        Me.QuantityMessage._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.IconoActivacion
        Me.QuantityMessage.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.QuantityMessage.Cursor = System.Windows.Forms.Cursors.Default
        Me.QuantityMessage.FlatAppearance.BorderSize = 0
        Me.QuantityMessage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.QuantityMessage.Image = CType(resources.GetObject("LabelMensaje4.Image"), System.Drawing.Image)
        Me.QuantityMessage.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.QuantityMessage.Location = New System.Drawing.Point(15, 19)
        Me.QuantityMessage.Name = "LabelMensaje4"
        Me.QuantityMessage.Size = New System.Drawing.Size(300, 45)
        Me.QuantityMessage.TabIndex = 30
        Me.QuantityMessage.Text = "Para numerar los elementos en el momento de su creación selecciona el ´patrón en " & _
            "la tabla."
        Me.QuantityMessage.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.QuantityMessage.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.QuantityMessage.UseVisualStyleBackColor = True
        '
        'EntitiesGroup
        '
        Me.EntitiesGroup.Controls.Add(Me.EntitiesPanel)
        Me.EntitiesGroup.Controls.Add(Me.EntitiesMessage)
        Me.EntitiesGroup.Location = New System.Drawing.Point(449, 38)
        Me.EntitiesGroup.Name = "GroupBox2"
        Me.EntitiesGroup.Size = New System.Drawing.Size(326, 109)
        Me.EntitiesGroup.TabIndex = 9
        Me.EntitiesGroup.TabStop = False
        Me.EntitiesGroup.Text = "Extraer una entidad"
        '
        'EntitiesPanel
        '
        Me.EntitiesPanel._ARK_AnchoControles = 200
        Me.EntitiesPanel._ARK_MultiSelect = False
        Me.EntitiesPanel._ARK_Ordenar = False
        Me.EntitiesPanel._ARK_Origen = EvteTro.PanelOpciones.Origen.Errores
        Me.EntitiesPanel._ARK_padding = New System.Windows.Forms.Padding(0, 0, 50, 3)
        Me.EntitiesPanel._ARK_Path = "Estado" & Global.Microsoft.VisualBasic.ChrW(10) & "Editar"
        Me.EntitiesPanel._ARK_PuedoBorrar = False
        Me.EntitiesPanel._ARK_UsarClavesRegistro = False
        Me.EntitiesPanel._ARK_Varias_Fuentes = False
        Me.EntitiesPanel.AutoScroll = True
        Me.EntitiesPanel.Location = New System.Drawing.Point(43, 77)
        Me.EntitiesPanel.Margin = New System.Windows.Forms.Padding(2)
        Me.EntitiesPanel.Name = "Entidades"
        Me.EntitiesPanel.Size = New System.Drawing.Size(256, 24)
        Me.EntitiesPanel.TabIndex = 32
        Me.EntitiesPanel.Tag = ""
        '
        'EntitiesMessage
        '
        Me.EntitiesMessage._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Normal
        Me.EntitiesMessage._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.IconoActivacion
        Me.EntitiesMessage.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.EntitiesMessage.Cursor = System.Windows.Forms.Cursors.Default
        Me.EntitiesMessage.FlatAppearance.BorderSize = 0
        Me.EntitiesMessage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EntitiesMessage.Image = CType(resources.GetObject("LabelMensaje1.Image"), System.Drawing.Image)
        Me.EntitiesMessage.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.EntitiesMessage.Location = New System.Drawing.Point(18, 19)
        Me.EntitiesMessage.Name = "LabelMensaje1"
        Me.EntitiesMessage.Size = New System.Drawing.Size(300, 53)
        Me.EntitiesMessage.TabIndex = 31
        Me.EntitiesMessage.Text = "Selecciona una entidad en el dibujo y pulsa sobre su nombre en la tabla."
        Me.EntitiesMessage.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.EntitiesMessage.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.EntitiesMessage.UseVisualStyleBackColor = True
        '
        'PrecisionGroup
        '
        Me.PrecisionGroup.Controls.Add(Me.EntitiesLabel)
        Me.PrecisionGroup.Controls.Add(Me.PrecisionBox)
        Me.PrecisionGroup.Controls.Add(Me.PrecisionUnitLabel)
        Me.PrecisionGroup.Controls.Add(Me.PrecisionMinLabel)
        Me.PrecisionGroup.Controls.Add(Me.PrecisionSlider)
        Me.PrecisionGroup.Controls.Add(Me.AngleMessage)
        Me.PrecisionGroup.Controls.Add(Me.ResetMessage)
        Me.PrecisionGroup.Location = New System.Drawing.Point(108, 142)
        Me.PrecisionGroup.Name = "GroupBox3"
        Me.PrecisionGroup.Size = New System.Drawing.Size(326, 223)
        Me.PrecisionGroup.TabIndex = 10
        Me.PrecisionGroup.TabStop = False
        Me.PrecisionGroup.Text = "Campana de Gauss"
        '
        'EntitiesLabel
        '
        Me.EntitiesLabel.AutoSize = True
        Me.EntitiesLabel.Location = New System.Drawing.Point(43, 89)
        Me.EntitiesLabel.Name = "Label2"
        Me.EntitiesLabel.Size = New System.Drawing.Size(195, 13)
        Me.EntitiesLabel.TabIndex = 33
        Me.EntitiesLabel.Text = "Incrementa las densidad a los extremos"
        '
        'PrecisionBox
        '
        Me.PrecisionBox._ARK_IncrementoSlider = 0.1!
        Me.PrecisionBox._ARK_MaximunValue = 0!
        Me.PrecisionBox._ARK_MinimunValue = 0!
        Me.PrecisionBox._ARK_Numero_Decimales = 2
        Me.PrecisionBox._ARK_Slider = False
        Me.PrecisionBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Cadena
        Me.PrecisionBox._ARK_Varias_Fuentes = False
        Me.PrecisionBox.Location = New System.Drawing.Point(266, 114)
        Me.PrecisionBox.Name = "Precision"
        Me.PrecisionBox.Size = New System.Drawing.Size(38, 20)
        Me.PrecisionBox.TabIndex = 27
        Me.PrecisionBox.Text = "25"
        '
        'PrecisionUnitLabel
        '
        Me.PrecisionUnitLabel.AutoSize = True
        Me.PrecisionUnitLabel.Location = New System.Drawing.Point(237, 146)
        Me.PrecisionUnitLabel.Name = "Label1"
        Me.PrecisionUnitLabel.Size = New System.Drawing.Size(19, 13)
        Me.PrecisionUnitLabel.TabIndex = 26
        Me.PrecisionUnitLabel.Text = "Alta"
        '
        'PrecisionMinLabel
        '
        Me.PrecisionMinLabel.AutoSize = True
        Me.PrecisionMinLabel.Location = New System.Drawing.Point(54, 146)
        Me.PrecisionMinLabel.Name = "Label4"
        Me.PrecisionMinLabel.Size = New System.Drawing.Size(13, 13)
        Me.PrecisionMinLabel.TabIndex = 25
        Me.PrecisionMinLabel.Text = "0"
        '
        'PrecisionSlider
        '
        Me.PrecisionSlider.Location = New System.Drawing.Point(46, 114)
        Me.PrecisionSlider.Minimum = 1
        Me.PrecisionSlider.Name = "Barra"
        Me.PrecisionSlider.Size = New System.Drawing.Size(214, 45)
        Me.PrecisionSlider.TabIndex = 0
        Me.PrecisionSlider.Value = 1
        '
        'AngleMessage
        '
        Me.AngleMessage._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Normal
        Me.AngleMessage._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.IconoActivacion
        Me.AngleMessage.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.AngleMessage.Cursor = System.Windows.Forms.Cursors.Default
        Me.AngleMessage.FlatAppearance.BorderSize = 0
        Me.AngleMessage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AngleMessage.Image = CType(resources.GetObject("LabelMensaje2.Image"), System.Drawing.Image)
        Me.AngleMessage.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.AngleMessage.Location = New System.Drawing.Point(20, 19)
        Me.AngleMessage.Name = "LabelMensaje2"
        Me.AngleMessage.Size = New System.Drawing.Size(300, 67)
        Me.AngleMessage.TabIndex = 32
        Me.AngleMessage.Text = "Al tratarse de multiples fuentes de datos es conveniente alisar el coeficiente de " & _
            "calidad para"
        Me.AngleMessage.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.AngleMessage.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.AngleMessage.UseVisualStyleBackColor = True
        '
        'ResetMessage
        '
        Me.ResetMessage._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Cuadrada
        Me.ResetMessage._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.IconoActivacion
        Me.ResetMessage.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ResetMessage.Cursor = System.Windows.Forms.Cursors.Default
        Me.ResetMessage.FlatAppearance.BorderSize = 0
        Me.ResetMessage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ResetMessage.Image = CType(resources.GetObject("LabelMensaje3.Image"), System.Drawing.Image)
        Me.ResetMessage.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ResetMessage.Location = New System.Drawing.Point(57, 173)
        Me.ResetMessage.Name = "LabelMensaje3"
        Me.ResetMessage.Size = New System.Drawing.Size(258, 44)
        Me.ResetMessage.TabIndex = 34
        Me.ResetMessage.Text = "Atención! Si no se selecciona esta opción se generan resultados copiados del pool" & _
            " de entre los aportados"
        Me.ResetMessage.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ResetMessage.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ResetMessage.UseVisualStyleBackColor = True
        '
        'SmoothingGroup
        '
        Me.SmoothingGroup.Controls.Add(Me.SmoothingAngleBox)
        Me.SmoothingGroup.Controls.Add(Me.SmoothingMessage)
        Me.SmoothingGroup.Controls.Add(Me.SmoothingCheckBox)
        Me.SmoothingGroup.Controls.Add(Me.PreviewPicture)
        Me.SmoothingGroup.Location = New System.Drawing.Point(449, 153)
        Me.SmoothingGroup.Name = "GroupBox4"
        Me.SmoothingGroup.Size = New System.Drawing.Size(326, 212)
        Me.SmoothingGroup.TabIndex = 11
        Me.SmoothingGroup.TabStop = False
        Me.SmoothingGroup.Text = "Coeficiente de calidad"
        '
        'SmoothingAngleBox
        '
        Me.SmoothingAngleBox._ARK_IncrementoSlider = 0.1!
        Me.SmoothingAngleBox._ARK_MaximunValue = 0!
        Me.SmoothingAngleBox._ARK_MinimunValue = 0!
        Me.SmoothingAngleBox._ARK_Numero_Decimales = 2
        Me.SmoothingAngleBox._ARK_Slider = False
        Me.SmoothingAngleBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Cadena
        Me.SmoothingAngleBox._ARK_Varias_Fuentes = False
        Me.SmoothingAngleBox.Location = New System.Drawing.Point(161, 152)
        Me.SmoothingAngleBox.Name = "AnguloAlisar"
        Me.SmoothingAngleBox.Size = New System.Drawing.Size(37, 20)
        Me.SmoothingAngleBox.TabIndex = 34
        Me.SmoothingAngleBox.Text = "50"
        '
        'SmoothingMessage
        '
        Me.SmoothingMessage._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Cuadrada
        Me.SmoothingMessage._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.IconoActivacion
        Me.SmoothingMessage.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.SmoothingMessage.Cursor = System.Windows.Forms.Cursors.Default
        Me.SmoothingMessage.FlatAppearance.BorderSize = 0
        Me.SmoothingMessage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SmoothingMessage.Image = CType(resources.GetObject("LabelMensaje5.Image"), System.Drawing.Image)
        Me.SmoothingMessage.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.SmoothingMessage.Location = New System.Drawing.Point(18, 20)
        Me.SmoothingMessage.Name = "LabelMensaje5"
        Me.SmoothingMessage.Size = New System.Drawing.Size(300, 66)
        Me.SmoothingMessage.TabIndex = 32
        Me.SmoothingMessage.Text = "Selecciona esta opción para que moldee la circunferencia con los resultados iniciá" & _
            "les del punto analizado."
        Me.SmoothingMessage.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.SmoothingMessage.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.SmoothingMessage.UseVisualStyleBackColor = True
        '
        'SmoothingCheckBox
        '
        Me.SmoothingCheckBox._ARK_Varias_Fuentes = False
        Me.SmoothingCheckBox.Location = New System.Drawing.Point(44, 92)
        Me.SmoothingCheckBox.Name = "Alisar"
        Me.SmoothingCheckBox.Size = New System.Drawing.Size(262, 34)
        Me.SmoothingCheckBox.TabIndex = 0
        Me.SmoothingCheckBox.Text = "Alisar la propagación del error"
        Me.SmoothingCheckBox.UseVisualStyleBackColor = True
        '
        'PreviewPicture
        '
        Me.PreviewPicture.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PreviewPicture.Location = New System.Drawing.Point(43, 132)
        Me.PreviewPicture.Name = "PictureBox1"
        Me.PreviewPicture.Size = New System.Drawing.Size(263, 65)
        Me.PreviewPicture.TabIndex = 33
        Me.PreviewPicture.TabStop = False
        '
        'StatusBar
        '
        Me.StatusBar._ARK_checkProteccion = False
        Me.StatusBar._ARK_Proteccion = ""
        Me.StatusBar._ARK_ShowNameProgram = False
        Me.StatusBar.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.StatusBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.StatusBar.Location = New System.Drawing.Point(100, 503)
        Me.StatusBar.Name = "BarraEstado1"
        Me.StatusBar.Size = New System.Drawing.Size(684, 21)
        Me.StatusBar.SizingGrip = True
        Me.StatusBar.TabIndex = 7
        '
        'SideBand
        '
        Me.SideBand.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.SideBand.BackColor2 = System.Drawing.SystemColors.Control
        Me.SideBand.ColorSubTitulo = System.Drawing.Color.Gray
        Me.SideBand.ColorTitulo = System.Drawing.Color.LightGray
        Me.SideBand.Controls.Add(Me.LanguageSelector)
        Me.SideBand.Descripcion = "Interpolar"
        Me.SideBand.Dock = System.Windows.Forms.DockStyle.Left
        Me.SideBand.FuenteSubTitulo = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.SideBand.FuenteTitulo = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SideBand.GradientMode = EvteTro.BandaSuperior.LinearGradientMode.Horizontal
        Me.SideBand.ImagenLateral = CType(resources.GetObject("BandaSuperior1.ImagenLateral"), System.Drawing.Image)
        Me.SideBand.Location = New System.Drawing.Point(0, 0)
        Me.SideBand.MargenX = 20.0!
        Me.SideBand.Margin = New System.Windows.Forms.Padding(0)
        Me.SideBand.Name = "BandaSuperior1"
        Me.SideBand.Orientacion = EvteTro.BandaSuperior.Orientado.Vertical
        Me.SideBand.SituacionImagenes = New System.Drawing.Point(0, 0)
        Me.SideBand.Size = New System.Drawing.Size(100, 524)
        Me.SideBand.TabIndex = 6
        Me.SideBand.Titulo = "CALDATO | 1"
        '
        'LanguageSelector
        '
        Me.LanguageSelector.BackgroundImage = CType(resources.GetObject("Idiomas1.BackgroundImage"), System.Drawing.Image)
        Me.LanguageSelector.Location = New System.Drawing.Point(9, 8)
        Me.LanguageSelector.Name = "Idiomas1"
        Me.LanguageSelector.Size = New System.Drawing.Size(20, 14)
        Me.LanguageSelector.TabIndex = 0
        Me.LanguageSelector.TabStop = False
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.VerifyCheckBox)
        Me.OptionsGroup.Controls.Add(Me.OptionsMessage)
        Me.OptionsGroup.Location = New System.Drawing.Point(109, 379)
        Me.OptionsGroup.Name = "GroupBox5"
        Me.OptionsGroup.Size = New System.Drawing.Size(666, 115)
        Me.OptionsGroup.TabIndex = 12
        Me.OptionsGroup.TabStop = False
        Me.OptionsGroup.Text = "Saneamiento de datos"
        '
        'VerifyCheckBox
        '
        Me.VerifyCheckBox._ARK_Varias_Fuentes = False
        Me.VerifyCheckBox.AutoSize = True
        Me.VerifyCheckBox.Location = New System.Drawing.Point(45, 84)
        Me.VerifyCheckBox.Name = "Chequear"
        Me.VerifyCheckBox.Size = New System.Drawing.Size(465, 17)
        Me.VerifyCheckBox.TabIndex = 34
        Me.VerifyCheckBox.Text = "Chequear posiciones y alturas iguales antes de crear el modelo triangular"
        Me.VerifyCheckBox.UseVisualStyleBackColor = True
        '
        'OptionsMessage
        '
        Me.OptionsMessage._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Normal
        Me.OptionsMessage._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.IconoActivacion
        Me.OptionsMessage.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.OptionsMessage.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptionsMessage.FlatAppearance.BorderSize = 0
        Me.OptionsMessage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OptionsMessage.Image = CType(resources.GetObject("LabelMensaje6.Image"), System.Drawing.Image)
        Me.OptionsMessage.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.OptionsMessage.Location = New System.Drawing.Point(19, 22)
        Me.OptionsMessage.Name = "LabelMensaje6"
        Me.OptionsMessage.Size = New System.Drawing.Size(627, 56)
        Me.OptionsMessage.TabIndex = 33
        Me.OptionsMessage.Text = resources.GetString("LabelMensaje6.Text")
        Me.OptionsMessage.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.OptionsMessage.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.OptionsMessage.UseVisualStyleBackColor = True
        '
        'StoragePanel
        '
        Me.StoragePanel._ARK_Almacen = "Interpolar.ini"
        Me.StoragePanel._ARK_AlmacenGeneral = Nothing
        Me.StoragePanel._ARK_Automatico = True
        Me.StoragePanel._ARK_BotonBorrar = True
        Me.StoragePanel._ARK_BotonBorrarGeneral = False
        Me.StoragePanel._ARK_BotonExportar = False
        Me.StoragePanel._ARK_BotonGuardar = True
        Me.StoragePanel._ARK_BotonImportar = False
        Me.StoragePanel._ARK_BotonResetear = True
        Me.StoragePanel._ARK_DirRegistro = "Software\OBRETROS\INTERPOLAR"
        Me.StoragePanel._ARK_DirRegistroGeneral = "Software\OBRETROS\GENERAL"
        Me.StoragePanel._ARK_GuardarAutomatico = True
        Me.StoragePanel._ARK_MensajeActualizar = True
        Me.StoragePanel._ARK_ModoListBox = False
        Me.StoragePanel._ARK_Titular = "Opciones"
        Me.StoragePanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StoragePanel.AutoSize = True
        Me.StoragePanel.Location = New System.Drawing.Point(264, 6)
        Me.StoragePanel.Margin = New System.Windows.Forms.Padding(2)
        Me.StoragePanel.Name = "Almacen1"
        Me.StoragePanel.Size = New System.Drawing.Size(510, 30)
        Me.StoragePanel.TabIndex = 13
        '
        'Top_interpolar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 524)
        Me.Controls.Add(Me.StoragePanel)
        Me.Controls.Add(Me.OptionsGroup)
        Me.Controls.Add(Me.SmoothingGroup)
        Me.Controls.Add(Me.PrecisionGroup)
        Me.Controls.Add(Me.EntitiesGroup)
        Me.Controls.Add(Me.QuantityGroup)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.SideBand)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MinimumSize = New System.Drawing.Size(800, 558)
        Me.Name = "Top_interpolar"
        Me.Text = "Parámetros de I N T E R P O L A C I Ó N"
        Me.QuantityGroup.ResumeLayout(False)
        Me.QuantityGroup.PerformLayout()
        Me.EntitiesGroup.ResumeLayout(False)
        Me.PrecisionGroup.ResumeLayout(False)
        Me.PrecisionGroup.PerformLayout()
        CType(Me.PrecisionSlider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SmoothingGroup.ResumeLayout(False)
        Me.SmoothingGroup.PerformLayout()
        CType(Me.PreviewPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SideBand.ResumeLayout(False)
        CType(Me.LanguageSelector, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusBar As EvteTro.BarraEstado
    Friend WithEvents SideBand As EvteTro.BandaSuperior
    Friend WithEvents QuantityGroup As System.Windows.Forms.GroupBox
    Friend WithEvents QuantityBox As EvteTro.CasillaTexto
    Friend WithEvents QuantityMessage As EvteTro.LabelMensaje
    Friend WithEvents EntitiesGroup As System.Windows.Forms.GroupBox
    Friend WithEvents EntitiesMessage As EvteTro.LabelMensaje
    Friend WithEvents EntitiesPanel As EvteTro.PanelOpciones
    Friend WithEvents PrecisionGroup As System.Windows.Forms.GroupBox
    Friend WithEvents PrecisionUnitLabel As System.Windows.Forms.Label
    Friend WithEvents PrecisionMinLabel As System.Windows.Forms.Label
    Friend WithEvents PrecisionSlider As System.Windows.Forms.TrackBar
    Friend WithEvents PrecisionBox As EvteTro.CasillaTexto
    Friend WithEvents SmoothingGroup As System.Windows.Forms.GroupBox
    Friend WithEvents SmoothingMessage As EvteTro.LabelMensaje
    Friend WithEvents SmoothingCheckBox As EvteTro.CtlCheckBox
    Friend WithEvents AngleMessage As EvteTro.LabelMensaje
    Friend WithEvents SmoothingAngleBox As EvteTro.CasillaTexto
    Friend WithEvents PreviewPicture As System.Windows.Forms.PictureBox
    Friend WithEvents QuantityLabel As System.Windows.Forms.Label
    Friend WithEvents EntitiesLabel As System.Windows.Forms.Label
    Friend WithEvents ResetMessage As EvteTro.LabelMensaje
    Friend WithEvents OptionsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents OptionsMessage As EvteTro.LabelMensaje
    Friend WithEvents VerifyCheckBox As EvteTro.CtlCheckBox
    Friend WithEvents LanguageSelector As EvteTro.Idiomas
    Friend WithEvents StoragePanel As EvteTro.Almacen
End Class
