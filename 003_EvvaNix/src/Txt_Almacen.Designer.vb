Partial Class Txt_Almacen
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Txt_Almacen))
        Me._ctlTexto = New System.Windows.Forms.RichTextBox()
        Me._Tabs_Almacenes_Forms = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.CheckBoxCopyRecords = New EvteTro.CtlCheckBox()
        Me.CheckBoxSaveOnExit = New EvteTro.CtlCheckBox()
        Me.MessageLabel = New EvteTro.LabelMensaje()
        Me.FirstCheckBox = New EvteTro.CtlCheckBox()
        Me.OptionsGroup = New System.Windows.Forms.GroupBox()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.panelFuentes = New EvteTro.PanelOpciones()
        Me.ThirdTextBox = New EvteTro.CasillaTexto()
        Me.FourthTextBox = New EvteTro.CasillaTexto()
        Me.OptionsPanel = New EvteTro.PanelOpciones()
        Me.SecondCheckBox = New EvteTro.CtlCheckBox()
        Me.FirstTextBox = New EvteTro.CasillaTexto()
        Me.ThirdCheckBox = New EvteTro.CtlCheckBox()
        Me.FourthCheckBox = New EvteTro.CtlCheckBox()
        Me.FifthCheckBox = New EvteTro.CtlCheckBox()
        Me.SecondTextBox = New EvteTro.CasillaTexto()
        Me.ColorSelector = New EvteTro.SelColor()
        Me.SixthCheckBox = New EvteTro.CtlCheckBox()
        Me.SeventhCheckBox = New EvteTro.CtlCheckBox()
        Me.SecondaryLabel = New System.Windows.Forms.Label()
        Me.ColorComboBox = New System.Windows.Forms.ComboBox()
        Me._pesFonndoImagen = New System.Windows.Forms.TabPage()
        Me.Pro_Informacion = New EvteTro.LabelMensaje()
        Me.pro_Cargar = New EvteTro.LabelMensaje()
        Me.SplitContainer11 = New System.Windows.Forms.TabControl()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.ThirdLabel = New System.Windows.Forms.Label()
        Me.PropertiesPanel = New EvteTro.Propiedades()
        Me.Menu_Seleccion = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.SeleccionarTodosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InvertirSeleccionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InvertirSelecinToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.MarkSeleccionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.pro_MostrarSeleccion = New System.Windows.Forms.ToolStripMenuItem()
        Me.InvertirSeleccionToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThirdButton = New System.Windows.Forms.Button()
        Me.PrimaryLabel = New System.Windows.Forms.Label()
        Me.SecondaryButton = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.ListMessageLabel = New EvteTro.LabelMensaje()
        Me.FourthLabel = New System.Windows.Forms.Label()
        Me.pro_Lista = New System.Windows.Forms.CheckedListBox()
        Me.ClonarArchivos = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.FifthLabel = New System.Windows.Forms.Label()
        Me.PrimaryButton = New System.Windows.Forms.Button()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.pro_ClonarEstructura = New System.Windows.Forms.WebBrowser()
        Me.pro_ArchivosDestino = New System.Windows.Forms.CheckedListBox()
        Me.pro_TxtDestino = New System.Windows.Forms.TextBox()
        Me.ClonarDestino = New System.Windows.Forms.Label()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.SixthLabel = New System.Windows.Forms.Label()
        Me.Btn_AbrirArchivosDestino = New System.Windows.Forms.Button()
        Me.pro_ArchivosOrigen = New System.Windows.Forms.CheckedListBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TabPage15 = New System.Windows.Forms.TabPage()
        Me.FourthButton = New System.Windows.Forms.Button()
        Me.PropertyEditor = New EvteTro.Propiedades()
        Me.SeventhLabel = New System.Windows.Forms.Label()
        Me.FifthTextBox = New EvteTro.CasillaTexto()
        Me.StatusLabel = New EvteTro.LabelMensaje()
        Me.NoticeLabel = New EvteTro.LabelMensaje()
        Me.HelpToolTip = New System.Windows.Forms.ToolTip(Me._components)
        Me.IconList = New System.Windows.Forms.ImageList(Me._components)
        Me.LanguageSource = New EvteTro.Idiomas(Me._components)
        Me.WarehouseControl = New EvteTro.Almacen()
        Me._Tabs_Almacenes_Forms.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.OptionsGroup.SuspendLayout()
        Me._pesFonndoImagen.SuspendLayout()
        Me.SplitContainer11.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.Menu_Seleccion.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.TabPage15.SuspendLayout()
        CType(Me.LanguageSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_ctlTexto
        '
        Me._ctlTexto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._ctlTexto.BackColor = System.Drawing.Color.Azure
        Me._ctlTexto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._ctlTexto.Font = New System.Drawing.Font(f("f914a449115c48efbba35004b7acd9b5"), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctlTexto.Location = New System.Drawing.Point(11, 29)
        Me._ctlTexto.Name = f("e37da1fdaea341fbb8b177e13e2725b4")
        Me._ctlTexto.Size = New System.Drawing.Size(326, 59)
        Me._ctlTexto.TabIndex = 11
        Me._ctlTexto.Text = ""
        '
        '_Tabs_Almacenes_Forms
        '
        Me._Tabs_Almacenes_Forms.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._Tabs_Almacenes_Forms.Controls.Add(Me.TabPage1)
        Me._Tabs_Almacenes_Forms.Controls.Add(Me._pesFonndoImagen)
        Me._Tabs_Almacenes_Forms.Controls.Add(Me.TabPage15)
        Me._Tabs_Almacenes_Forms.Location = New System.Drawing.Point(6, 34)
        Me._Tabs_Almacenes_Forms.Name = f("01e5d6b979f64cb6affc89a430206b62")
        Me._Tabs_Almacenes_Forms.SelectedIndex = 0
        Me._Tabs_Almacenes_Forms.Size = New System.Drawing.Size(356, 395)
        Me._Tabs_Almacenes_Forms.TabIndex = 15
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.CheckBoxCopyRecords)
        Me.TabPage1.Controls.Add(Me.CheckBoxSaveOnExit)
        Me.TabPage1.Controls.Add(Me.MessageLabel)
        Me.TabPage1.Controls.Add(Me.FirstCheckBox)
        Me.TabPage1.Controls.Add(Me.OptionsGroup)
        Me.TabPage1.Controls.Add(Me.SecondaryLabel)
        Me.TabPage1.Controls.Add(Me._ctlTexto)
        Me.TabPage1.Controls.Add(Me.ColorComboBox)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = f("918aeb61f5c34546a5a70e0ef3f43777")
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(8)
        Me.TabPage1.Size = New System.Drawing.Size(348, 369)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = f("e6bc1baa44264cfebf713fa63c776569")
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'CheckBoxCopyRecords
        '
        Me.CheckBoxCopyRecords._ARK_Varias_Fuentes = False
        Me.CheckBoxCopyRecords.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxCopyRecords.AutoSize = True
        Me.CheckBoxCopyRecords.Checked = True
        Me.CheckBoxCopyRecords.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxCopyRecords.Location = New System.Drawing.Point(11, 97)
        Me.CheckBoxCopyRecords.Name = f("b304ebf0ac304d69a87781fad22e250a")
        Me.CheckBoxCopyRecords.Size = New System.Drawing.Size(98, 17)
        Me.CheckBoxCopyRecords.TabIndex = 17
        Me.CheckBoxCopyRecords.Text = f("44a3c283b12d4a91b1f06dff73917edf")
        Me.CheckBoxCopyRecords.UseVisualStyleBackColor = True
        '
        'CheckBoxSaveOnExit
        '
        Me.CheckBoxSaveOnExit._ARK_Varias_Fuentes = False
        Me.CheckBoxSaveOnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxSaveOnExit.AutoSize = True
        Me.CheckBoxSaveOnExit.Location = New System.Drawing.Point(11, 129)
        Me.CheckBoxSaveOnExit.Name = f("4076e6e774124f0ca9a3ec1188dd4022")
        Me.CheckBoxSaveOnExit.Size = New System.Drawing.Size(300, 17)
        Me.CheckBoxSaveOnExit.TabIndex = 16
        Me.CheckBoxSaveOnExit.Text = f("9915616a7b814b82abff3b600f8497f7")
        Me.CheckBoxSaveOnExit.UseVisualStyleBackColor = True
        '
        'MessageLabel
        '
        Me.MessageLabel._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Fecha
        Me.MessageLabel._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.reset
        Me.MessageLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MessageLabel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.MessageLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.MessageLabel.Image = CType(resources.GetObject(f("7f8e50ec22f340f59ffec975a289f044")), System.Drawing.Image)
        Me.MessageLabel.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MessageLabel.Location = New System.Drawing.Point(127, 92)
        Me.MessageLabel.Name = f("a06c5e98fae745d99a66b460f1c3ef8b")
        Me.MessageLabel.Size = New System.Drawing.Size(210, 24)
        Me.MessageLabel.TabIndex = 15
        Me.MessageLabel.Text = f("ddb2cabeea4a4560890d28638ceb84d1")
        Me.MessageLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MessageLabel.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.MessageLabel.UseVisualStyleBackColor = True
        '
        'FirstCheckBox
        '
        Me.FirstCheckBox._ARK_Varias_Fuentes = False
        Me.FirstCheckBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FirstCheckBox.AutoSize = True
        Me.FirstCheckBox.Location = New System.Drawing.Point(11, 152)
        Me.FirstCheckBox.Name = f("dd7084ac5d8742ebade98d636b4ca71d")
        Me.FirstCheckBox.Size = New System.Drawing.Size(267, 17)
        Me.FirstCheckBox.TabIndex = 0
        Me.FirstCheckBox.Text = f("464f31666c374f56b8c991d2015d53d8")
        Me.FirstCheckBox.UseVisualStyleBackColor = True
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OptionsGroup.Controls.Add(Me.TitleLabel)
        Me.OptionsGroup.Controls.Add(Me.panelFuentes)
        Me.OptionsGroup.Controls.Add(Me.ThirdTextBox)
        Me.OptionsGroup.Controls.Add(Me.FourthTextBox)
        Me.OptionsGroup.Controls.Add(Me.OptionsPanel)
        Me.OptionsGroup.Controls.Add(Me.SecondCheckBox)
        Me.OptionsGroup.Controls.Add(Me.FirstTextBox)
        Me.OptionsGroup.Controls.Add(Me.ThirdCheckBox)
        Me.OptionsGroup.Controls.Add(Me.FourthCheckBox)
        Me.OptionsGroup.Controls.Add(Me.FifthCheckBox)
        Me.OptionsGroup.Controls.Add(Me.SecondTextBox)
        Me.OptionsGroup.Controls.Add(Me.ColorSelector)
        Me.OptionsGroup.Controls.Add(Me.SixthCheckBox)
        Me.OptionsGroup.Controls.Add(Me.SeventhCheckBox)
        Me.OptionsGroup.Location = New System.Drawing.Point(28, 172)
        Me.OptionsGroup.Name = f("6de0f3f9871749128741da85c1b6d0fc")
        Me.OptionsGroup.Size = New System.Drawing.Size(309, 191)
        Me.OptionsGroup.TabIndex = 14
        Me.OptionsGroup.TabStop = False
        Me.OptionsGroup.Text = f("6774488a32cc4f8eaac1ee8079c1b449")
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Location = New System.Drawing.Point(15, 24)
        Me.TitleLabel.Name = f("eb339de790514567ab2bd4740d92ac70")
        Me.TitleLabel.Size = New System.Drawing.Size(122, 13)
        Me.TitleLabel.TabIndex = 14
        Me.TitleLabel.Text = f("2444ba3cfd5646698ce702f16d399690")
        '
        'panelFuentes
        '
        Me.panelFuentes._ARK_MultiSelect = False
        Me.panelFuentes._ARK_Ordenar = False
        Me.panelFuentes._ARK_Origen = EvteTro.PanelOpciones.Origen.FuteDatosCSV
        Me.panelFuentes._ARK_padding = New System.Windows.Forms.Padding(0)
        Me.panelFuentes._ARK_Path = f("ce0a38b2d4524fc88a88aff2dfe77479")
        Me.panelFuentes._ARK_PuedoBorrar = False
        Me.panelFuentes._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.ListaCompatibleAlmacenPalabras
        Me.panelFuentes._ARK_UsarClavesRegistro = False
        Me.panelFuentes._ARK_Varias_Fuentes = False
        Me.panelFuentes.Location = New System.Drawing.Point(143, 19)
        Me.panelFuentes.Name = f("94c8f16b768e4a838205a9d6e5f02cd1")
        Me.panelFuentes.Size = New System.Drawing.Size(154, 24)
        Me.panelFuentes.TabIndex = 13
        Me.panelFuentes.Tag = ""
        '
        'ThirdTextBox
        '
        Me.ThirdTextBox._ARK_IncrementoSlider = 0.1!
        Me.ThirdTextBox._ARK_MaximunValue = 0.0!
        Me.ThirdTextBox._ARK_MinimunValue = 0.0!
        Me.ThirdTextBox._ARK_Numero_Decimales = 2
        Me.ThirdTextBox._ARK_Slider = False
        Me.ThirdTextBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Decimales
        Me.ThirdTextBox._ARK_Varias_Fuentes = False
        Me.ThirdTextBox.Location = New System.Drawing.Point(96, 128)
        Me.ThirdTextBox.Name = f("5703babc38d0492db7dfea3edec5c33c")
        Me.ThirdTextBox.Size = New System.Drawing.Size(36, 20)
        Me.ThirdTextBox.TabIndex = 11
        Me.ThirdTextBox.Text = ""
        '
        'FourthTextBox
        '
        Me.FourthTextBox._ARK_IncrementoSlider = 0.1!
        Me.FourthTextBox._ARK_MaximunValue = 0.0!
        Me.FourthTextBox._ARK_MinimunValue = 0.0!
        Me.FourthTextBox._ARK_Numero_Decimales = 2
        Me.FourthTextBox._ARK_Slider = False
        Me.FourthTextBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Decimales
        Me.FourthTextBox._ARK_Varias_Fuentes = False
        Me.FourthTextBox.Location = New System.Drawing.Point(261, 128)
        Me.FourthTextBox.Name = f("9bef92ef069340f891bf6e6fa0a168d8")
        Me.FourthTextBox.Size = New System.Drawing.Size(36, 20)
        Me.FourthTextBox.TabIndex = 10
        Me.FourthTextBox.Text = ""
        '
        'OptionsPanel
        '
        Me.OptionsPanel._ARK_MultiSelect = False
        Me.OptionsPanel._ARK_Ordenar = False
        Me.OptionsPanel._ARK_Origen = EvteTro.PanelOpciones.Origen.FuteDatosCSV
        Me.OptionsPanel._ARK_padding = New System.Windows.Forms.Padding(0)
        Me.OptionsPanel._ARK_Path = f("64a4368f009647d5a9cf6d7c72bd6cc4")
        Me.OptionsPanel._ARK_PuedoBorrar = False
        Me.OptionsPanel._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.ListaCompatibleAlmacenPalabras
        Me.OptionsPanel._ARK_UsarClavesRegistro = False
        Me.OptionsPanel._ARK_Varias_Fuentes = False
        Me.OptionsPanel.Location = New System.Drawing.Point(137, 154)
        Me.OptionsPanel.Name = f("ab20803f5322436eae46f2a6790fa3cd")
        Me.OptionsPanel.Size = New System.Drawing.Size(160, 24)
        Me.OptionsPanel.TabIndex = 9
        Me.OptionsPanel.Tag = ""
        '
        'SecondCheckBox
        '
        Me.SecondCheckBox._ARK_Varias_Fuentes = False
        Me.SecondCheckBox.AutoSize = True
        Me.SecondCheckBox.Location = New System.Drawing.Point(18, 158)
        Me.SecondCheckBox.Name = f("c1fcda5b564c423ca7ea6a2808266b69")
        Me.SecondCheckBox.Size = New System.Drawing.Size(113, 17)
        Me.SecondCheckBox.TabIndex = 8
        Me.SecondCheckBox.Text = f("9bb4def57e38412e8ce0ee897fa73ed1")
        Me.SecondCheckBox.UseVisualStyleBackColor = True
        '
        'FirstTextBox
        '
        Me.FirstTextBox._ARK_IncrementoSlider = 0.1!
        Me.FirstTextBox._ARK_MaximunValue = 0.0!
        Me.FirstTextBox._ARK_MinimunValue = 0.0!
        Me.FirstTextBox._ARK_Numero_Decimales = 2
        Me.FirstTextBox._ARK_Slider = False
        Me.FirstTextBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Decimales
        Me.FirstTextBox._ARK_Varias_Fuentes = False
        Me.FirstTextBox.Location = New System.Drawing.Point(99, 102)
        Me.FirstTextBox.Name = f("dd5d047a161f428eae9bc235bd8e7d66")
        Me.FirstTextBox.Size = New System.Drawing.Size(198, 20)
        Me.FirstTextBox.TabIndex = 7
        Me.FirstTextBox.Text = ""
        '
        'ThirdCheckBox
        '
        Me.ThirdCheckBox._ARK_Varias_Fuentes = False
        Me.ThirdCheckBox.AutoSize = True
        Me.ThirdCheckBox.Location = New System.Drawing.Point(18, 104)
        Me.ThirdCheckBox.Name = f("7109a748e024427fbc3c20f4fccb9f86")
        Me.ThirdCheckBox.Size = New System.Drawing.Size(80, 17)
        Me.ThirdCheckBox.TabIndex = 6
        Me.ThirdCheckBox.Text = f("4bef82cf2eb646a78ab349aafe152016")
        Me.ThirdCheckBox.UseVisualStyleBackColor = True
        '
        'FourthCheckBox
        '
        Me.FourthCheckBox._ARK_Varias_Fuentes = False
        Me.FourthCheckBox.AutoSize = True
        Me.FourthCheckBox.Location = New System.Drawing.Point(199, 130)
        Me.FourthCheckBox.Name = f("ba30de2962a54910a8c7bc8799d9f8ff")
        Me.FourthCheckBox.Size = New System.Drawing.Size(56, 17)
        Me.FourthCheckBox.TabIndex = 5
        Me.FourthCheckBox.Text = f("257632ef553b4ddd93bfc7cbf8f3709f")
        Me.FourthCheckBox.UseVisualStyleBackColor = True
        '
        'FifthCheckBox
        '
        Me.FifthCheckBox._ARK_Varias_Fuentes = False
        Me.FifthCheckBox.AutoSize = True
        Me.FifthCheckBox.Location = New System.Drawing.Point(18, 130)
        Me.FifthCheckBox.Name = f("e7da9ac32bb84abfbc85b08ac8b8cff4")
        Me.FifthCheckBox.Size = New System.Drawing.Size(72, 17)
        Me.FifthCheckBox.TabIndex = 4
        Me.FifthCheckBox.Text = f("e3734869d6c34400a4ac3f6434f4162d")
        Me.FifthCheckBox.UseVisualStyleBackColor = True
        '
        'SecondTextBox
        '
        Me.SecondTextBox._ARK_IncrementoSlider = 0.1!
        Me.SecondTextBox._ARK_MaximunValue = 0.0!
        Me.SecondTextBox._ARK_MinimunValue = 0.0!
        Me.SecondTextBox._ARK_Numero_Decimales = 2
        Me.SecondTextBox._ARK_Slider = False
        Me.SecondTextBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Decimales
        Me.SecondTextBox._ARK_Varias_Fuentes = False
        Me.SecondTextBox.Location = New System.Drawing.Point(76, 76)
        Me.SecondTextBox.Name = f("c8286e44786d4aecaee9745d57d91661")
        Me.SecondTextBox.Size = New System.Drawing.Size(221, 20)
        Me.SecondTextBox.TabIndex = 3
        Me.SecondTextBox.Text = ""
        '
        'ColorSelector
        '
        Me.ColorSelector._ARK_NoMostrarSeleccion = False
        Me.ColorSelector._ARK_Valor = f("90bf7f926208408289cedd5f682e61ec")
        Me.ColorSelector.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ColorSelector.Location = New System.Drawing.Point(76, 49)
        Me.ColorSelector.Name = f("efcfaf206faf4dcfb24cca7457c7ce2a")
        Me.ColorSelector.Size = New System.Drawing.Size(221, 21)
        Me.ColorSelector.TabIndex = 2
        '
        'SixthCheckBox
        '
        Me.SixthCheckBox._ARK_Varias_Fuentes = False
        Me.SixthCheckBox.AutoSize = True
        Me.SixthCheckBox.Location = New System.Drawing.Point(18, 77)
        Me.SixthCheckBox.Name = f("9e6d0aae83484aad9bfbd626552baa6b")
        Me.SixthCheckBox.Size = New System.Drawing.Size(54, 17)
        Me.SixthCheckBox.TabIndex = 1
        Me.SixthCheckBox.Text = f("860cb11efa2d4d18b5b7d4b66ed85214")
        Me.SixthCheckBox.UseVisualStyleBackColor = True
        '
        'SeventhCheckBox
        '
        Me.SeventhCheckBox._ARK_Varias_Fuentes = False
        Me.SeventhCheckBox.AutoSize = True
        Me.SeventhCheckBox.Location = New System.Drawing.Point(18, 50)
        Me.SeventhCheckBox.Name = f("1cd4a20d893a4b78907f01366ac3b2f6")
        Me.SeventhCheckBox.Size = New System.Drawing.Size(53, 17)
        Me.SeventhCheckBox.TabIndex = 0
        Me.SeventhCheckBox.Text = f("4aac8137e9b54ce0a168401b9e8737cf")
        Me.SeventhCheckBox.UseVisualStyleBackColor = True
        '
        'SecondaryLabel
        '
        Me.SecondaryLabel.AutoSize = True
        Me.SecondaryLabel.Location = New System.Drawing.Point(11, 10)
        Me.SecondaryLabel.Name = f("1f919722a12144eb92eb483f701bd043")
        Me.SecondaryLabel.Size = New System.Drawing.Size(149, 13)
        Me.SecondaryLabel.TabIndex = 13
        Me.SecondaryLabel.Text = f("fa0086f32dfd42f99a6264b79b292b31")
        '
        'ColorComboBox
        '
        Me.ColorComboBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ColorComboBox.BackColor = System.Drawing.SystemColors.Window
        Me.ColorComboBox.FormattingEnabled = True
        Me.ColorComboBox.Location = New System.Drawing.Point(166, 6)
        Me.ColorComboBox.Name = f("3f36dbfb9c664dd9bc74cb69302e3110")
        Me.ColorComboBox.Size = New System.Drawing.Size(171, 21)
        Me.ColorComboBox.TabIndex = 18
        '
        '_pesFonndoImagen
        '
        Me._pesFonndoImagen.Controls.Add(Me.Pro_Informacion)
        Me._pesFonndoImagen.Controls.Add(Me.pro_Cargar)
        Me._pesFonndoImagen.Controls.Add(Me.SplitContainer11)
        Me._pesFonndoImagen.Location = New System.Drawing.Point(4, 22)
        Me._pesFonndoImagen.Name = f("ef7bbadb7b254e7285656ff15cf2cd7a")
        Me._pesFonndoImagen.Padding = New System.Windows.Forms.Padding(5)
        Me._pesFonndoImagen.Size = New System.Drawing.Size(348, 369)
        Me._pesFonndoImagen.TabIndex = 1
        Me._pesFonndoImagen.Text = f("cff44bdfb3804a71bfc05192cdf4f9eb")
        Me._pesFonndoImagen.UseVisualStyleBackColor = True
        '
        'Pro_Informacion
        '
        Me.Pro_Informacion._ARK_FormaControl = EvteTro.LabelMensaje.Forma.InterrogacionCirculo
        Me.Pro_Informacion._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.reset
        Me.Pro_Informacion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Pro_Informacion.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Pro_Informacion.Cursor = System.Windows.Forms.Cursors.Default
        Me.Pro_Informacion.Image = CType(resources.GetObject(f("b5d57d5bb0524c9ea2b5d61436921516")), System.Drawing.Image)
        Me.Pro_Informacion.Location = New System.Drawing.Point(8, 333)
        Me.Pro_Informacion.Name = f("5eeb800debf94be9b934dd7f14ba66d8")
        Me.Pro_Informacion.Size = New System.Drawing.Size(294, 28)
        Me.Pro_Informacion.TabIndex = 1
        Me.Pro_Informacion.Text = f("3c154134956d48edaa01ab7d1283b943")
        Me.Pro_Informacion.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Pro_Informacion.UseVisualStyleBackColor = True
        '
        'pro_Cargar
        '
        Me.pro_Cargar._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Ajustes
        Me.pro_Cargar._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.reset
        Me.pro_Cargar.AutoSize = True
        Me.pro_Cargar.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pro_Cargar.Cursor = System.Windows.Forms.Cursors.Default
        Me.pro_Cargar.FlatAppearance.BorderSize = 0
        Me.pro_Cargar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.pro_Cargar.Image = CType(resources.GetObject(f("c3f1eedcd113470c8fe4f496ca891f9c")), System.Drawing.Image)
        Me.pro_Cargar.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.pro_Cargar.Location = New System.Drawing.Point(4, 7)
        Me.pro_Cargar.Name = f("acdfc120bd734f40a7138f93cfdaff79")
        Me.pro_Cargar.Size = New System.Drawing.Size(281, 23)
        Me.pro_Cargar.TabIndex = 32
        Me.pro_Cargar.Text = f("11d1240d6f1c47918f84432931a08bda")
        Me.pro_Cargar.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.pro_Cargar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.pro_Cargar.UseVisualStyleBackColor = True
        '
        'SplitContainer11
        '
        Me.SplitContainer11.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer11.Controls.Add(Me.TabPage9)
        Me.SplitContainer11.Controls.Add(Me.TabPage2)
        Me.SplitContainer11.Controls.Add(Me.TabPage3)
        Me.SplitContainer11.Controls.Add(Me.TabPage11)
        Me.SplitContainer11.Controls.Add(Me.TabPage12)
        Me.SplitContainer11.Location = New System.Drawing.Point(8, 37)
        Me.SplitContainer11.Name = f("906c045fad2449af8be50a299cf104d5")
        Me.SplitContainer11.SelectedIndex = 0
        Me.SplitContainer11.Size = New System.Drawing.Size(334, 290)
        Me.SplitContainer11.TabIndex = 11
        Me.HelpToolTip.SetToolTip(Me.SplitContainer11, f("f02fd34b7a9b40f98389a3b1b7ee5f30"))
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.ThirdLabel)
        Me.TabPage9.Controls.Add(Me.PropertiesPanel)
        Me.TabPage9.Controls.Add(Me.ThirdButton)
        Me.TabPage9.Controls.Add(Me.PrimaryLabel)
        Me.TabPage9.Controls.Add(Me.SecondaryButton)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = f("7f50ef1d8cce4102890d26d2dc806371")
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(8)
        Me.TabPage9.Size = New System.Drawing.Size(326, 264)
        Me.TabPage9.TabIndex = 0
        Me.TabPage9.Text = f("e4060862351c42059a80dc7be89662d8")
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'ThirdLabel
        '
        Me.ThirdLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ThirdLabel.AutoSize = True
        Me.ThirdLabel.Font = New System.Drawing.Font(f("36e06ac318b84c20a744eb48321fa6c1"), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThirdLabel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.ThirdLabel.Location = New System.Drawing.Point(11, 243)
        Me.ThirdLabel.Name = f("793c38ce82fe45a88028aa39370fac16")
        Me.ThirdLabel.Size = New System.Drawing.Size(232, 13)
        Me.ThirdLabel.TabIndex = 17
        Me.ThirdLabel.Text = f("e51b662243184acb89048a6a765b3ae7")
        '
        'PropertiesPanel
        '
        Me.PropertiesPanel._ARK_GloboGeneral = True
        Me.PropertiesPanel._ARK_Ordenar_Columnas = True
        Me.PropertiesPanel._Inf_Col = CType(resources.GetObject(f("2f2bcb7e5d0a4fe49e3917cdd3b36b29")), System.Collections.Generic.Dictionary(Of Integer, String))
        Me.PropertiesPanel._titulo_col = Nothing
        Me.PropertiesPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PropertiesPanel.CheckBoxes = True
        Me.PropertiesPanel.ContextMenuStrip = Me.Menu_Seleccion
        Me.PropertiesPanel.GridLines = True
        Me.PropertiesPanel.IsDrag = False
        Me.PropertiesPanel.IsDrop = False
        Me.PropertiesPanel.isDropSelf = False
        Me.PropertiesPanel.Location = New System.Drawing.Point(13, 59)
        Me.PropertiesPanel.Name = f("3eecb7c1c1bf45f1adac2655fb0de24d")
        Me.PropertiesPanel.OwnerDraw = True
        Me.PropertiesPanel.Size = New System.Drawing.Size(303, 181)
        Me.PropertiesPanel.TabIndex = 16
        Me.PropertiesPanel.UseCompatibleStateImageBehavior = False
        Me.PropertiesPanel.View = System.Windows.Forms.View.Details
        '
        'Menu_Seleccion
        '
        Me.Menu_Seleccion.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeleccionarTodosToolStripMenuItem, Me.InvertirSeleccionToolStripMenuItem, Me.InvertirSelecinToolStripMenuItem, Me.ToolStripSeparator5, Me.MarkSeleccionToolStripMenuItem, Me.pro_MostrarSeleccion, Me.InvertirSeleccionToolStripMenuItem1, Me.MenuSeparator, Me.MenuDelete})
        Me.Menu_Seleccion.Name = f("4f255b80e65e4f27a72bfe9a6c2e72c4")
        Me.Menu_Seleccion.ShowImageMargin = False
        Me.Menu_Seleccion.Size = New System.Drawing.Size(155, 170)
        '
        'SeleccionarTodosToolStripMenuItem
        '
        Me.SeleccionarTodosToolStripMenuItem.Name = f("6a973d4615364137b9c369c00ce830bf")
        Me.SeleccionarTodosToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.SeleccionarTodosToolStripMenuItem.Text = f("0eb42225fde54f2cbe7b51996a5518c4")
        '
        'InvertirSeleccionToolStripMenuItem
        '
        Me.InvertirSeleccionToolStripMenuItem.Name = f("1ab48b6902a44151a3bf3d61256cbba5")
        Me.InvertirSeleccionToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.InvertirSeleccionToolStripMenuItem.Text = f("ee4ac477cf334e73a48153205450fce4")
        '
        'InvertirSelecinToolStripMenuItem
        '
        Me.InvertirSelecinToolStripMenuItem.Name = f("4933e5ee80074f57a42b191957c7215f")
        Me.InvertirSelecinToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.InvertirSelecinToolStripMenuItem.Text = f("f33c9d586aad469f8b15925cef2bc9ef")
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = f("d91b212ef3f44d33867ee32492722f83")
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(151, 6)
        '
        'MarkSeleccionToolStripMenuItem
        '
        Me.MarkSeleccionToolStripMenuItem.Name = f("3dc55941ab774bac9b783b2d9cf4aab0")
        Me.MarkSeleccionToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.MarkSeleccionToolStripMenuItem.Text = f("e146dc2621ab4be3a1da8222f4332fdd")
        '
        'pro_MostrarSeleccion
        '
        Me.pro_MostrarSeleccion.Name = f("0956e17f2e6a4e26ab25af42bef85d83")
        Me.pro_MostrarSeleccion.Size = New System.Drawing.Size(154, 22)
        Me.pro_MostrarSeleccion.Text = f("078fdf22ff5742a49a876d8c040bd44b")
        '
        'InvertirSeleccionToolStripMenuItem1
        '
        Me.InvertirSeleccionToolStripMenuItem1.Name = f("03ab76a0644c4fb9a5e4b692f8bac6dc")
        Me.InvertirSeleccionToolStripMenuItem1.Size = New System.Drawing.Size(154, 22)
        Me.InvertirSeleccionToolStripMenuItem1.Text = f("e1eb31e8cffd469793eb28d65ba451e3")
        '
        'MenuSeparator
        '
        Me.MenuSeparator.Name = f("6b897bc704ed4fef996bb1b7d2b06d9f")
        Me.MenuSeparator.Size = New System.Drawing.Size(151, 6)
        '
        'MenuDelete
        '
        Me.MenuDelete.Name = f("ea88ada620924cf3bd23dde6dd26f023")
        Me.MenuDelete.Size = New System.Drawing.Size(154, 22)
        Me.MenuDelete.Text = f("97a2ec9fa09f40cab593464360e0cea7")
        '
        'ThirdButton
        '
        Me.ThirdButton.Image = CType(resources.GetObject(f("7fc10893aa564daca04a434c75bd88b4")), System.Drawing.Image)
        Me.ThirdButton.Location = New System.Drawing.Point(120, 11)
        Me.ThirdButton.Name = f("36fee26fc08c42288bf1b85ad38fcd77")
        Me.ThirdButton.Size = New System.Drawing.Size(195, 23)
        Me.ThirdButton.TabIndex = 15
        Me.ThirdButton.Text = f("10a060388c184ea391d9ba866908fc37")
        Me.ThirdButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ThirdButton.UseVisualStyleBackColor = True
        '
        'PrimaryLabel
        '
        Me.PrimaryLabel.AutoSize = True
        Me.PrimaryLabel.Location = New System.Drawing.Point(8, 41)
        Me.PrimaryLabel.Name = f("b1fa86d2587c486f9db62eeba49319fc")
        Me.PrimaryLabel.Size = New System.Drawing.Size(193, 13)
        Me.PrimaryLabel.TabIndex = 13
        Me.PrimaryLabel.Text = f("7eb2c901f2b84b52a683a2d69fbf347a")
        '
        'SecondaryButton
        '
        Me.SecondaryButton.Image = CType(resources.GetObject(f("ef632f77acea49cdba8e73b3b7b03cc9")), System.Drawing.Image)
        Me.SecondaryButton.Location = New System.Drawing.Point(11, 11)
        Me.SecondaryButton.Name = f("986d06c275854b3c91ea973cce318ec9")
        Me.SecondaryButton.Size = New System.Drawing.Size(103, 23)
        Me.SecondaryButton.TabIndex = 12
        Me.SecondaryButton.Text = f("25b1bc1d36484dd188bcb76077e78464")
        Me.SecondaryButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.SecondaryButton.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.ListMessageLabel)
        Me.TabPage2.Controls.Add(Me.FourthLabel)
        Me.TabPage2.Controls.Add(Me.pro_Lista)
        Me.TabPage2.Controls.Add(Me.ClonarArchivos)
        Me.TabPage2.Controls.Add(Me.TextBox8)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = f("61380d24d20c495a9b4ab84f4b3ea4da")
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(8)
        Me.TabPage2.Size = New System.Drawing.Size(326, 264)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = f("ee9507a1a6404eefb2468869e3d7b9ee")
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'ListMessageLabel
        '
        Me.ListMessageLabel._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Buscar
        Me.ListMessageLabel._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.reset
        Me.ListMessageLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListMessageLabel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ListMessageLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListMessageLabel.Image = CType(resources.GetObject(StringLookup.StringDecoder.A3Dy8sYmvU(54488)), System.Drawing.Image)
        Me.ListMessageLabel.Location = New System.Drawing.Point(288, 15)
        Me.ListMessageLabel.Name = StringLookup.StringDecoder.A3Dy8sYmvU(54524)
        Me.ListMessageLabel.Size = New System.Drawing.Size(28, 23)
        Me.ListMessageLabel.TabIndex = 19
        Me.ListMessageLabel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ListMessageLabel.UseVisualStyleBackColor = True
        '
        'FourthLabel
        '
        Me.FourthLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FourthLabel.AutoSize = True
        Me.FourthLabel.Font = New System.Drawing.Font(f("73b9d62c47a447f69d662fc02b4795f2"), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FourthLabel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.FourthLabel.Location = New System.Drawing.Point(11, 244)
        Me.FourthLabel.Name = f("7f4a019c929c4dab98fdb786cade0be4")
        Me.FourthLabel.Size = New System.Drawing.Size(201, 13)
        Me.FourthLabel.TabIndex = 18
        Me.FourthLabel.Text = f("e160848bdddf4b148cdfdfc36c0bb6f5")
        '
        'pro_Lista
        '
        Me.pro_Lista.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pro_Lista.CheckOnClick = True
        Me.pro_Lista.ContextMenuStrip = Me.Menu_Seleccion
        Me.pro_Lista.FormattingEnabled = True
        Me.pro_Lista.IntegralHeight = False
        Me.pro_Lista.Location = New System.Drawing.Point(11, 43)
        Me.pro_Lista.Name = f("ea18e074c4bf4a83ad7ea663c70073d4")
        Me.pro_Lista.Size = New System.Drawing.Size(304, 198)
        Me.pro_Lista.TabIndex = 8
        Me.HelpToolTip.SetToolTip(Me.pro_Lista, f("99169dc33aab4f4b8338c1f17d106938"))
        '
        'ClonarArchivos
        '
        Me.ClonarArchivos.AutoSize = True
        Me.ClonarArchivos.Location = New System.Drawing.Point(11, 19)
        Me.ClonarArchivos.Name = f("5ee21a2507a04d64b6aa3416f515b6aa")
        Me.ClonarArchivos.Size = New System.Drawing.Size(46, 13)
        Me.ClonarArchivos.TabIndex = 6
        Me.ClonarArchivos.Text = f("457293dcc86d44feae49bdb3d16c44ff")
        '
        'TextBox8
        '
        Me.TextBox8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox8.Location = New System.Drawing.Point(63, 17)
        Me.TextBox8.Name = f("3715a59dfea84e279f3cd22aae5e90e3")
        Me.TextBox8.Size = New System.Drawing.Size(219, 20)
        Me.TextBox8.TabIndex = 5
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.FifthLabel)
        Me.TabPage3.Controls.Add(Me.PrimaryButton)
        Me.TabPage3.Controls.Add(Me.SplitContainer2)
        Me.TabPage3.Controls.Add(Me.pro_TxtDestino)
        Me.TabPage3.Controls.Add(Me.ClonarDestino)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = f("42e5b0e4925d4e348d31c5dc9906245b")
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(8)
        Me.TabPage3.Size = New System.Drawing.Size(326, 264)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = f("e1e0cd653f9c480ab9bd463f2716a0ff")
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'FifthLabel
        '
        Me.FifthLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FifthLabel.AutoSize = True
        Me.FifthLabel.Font = New System.Drawing.Font(f("3a113424fdd0461fb963674405dbdad7"), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FifthLabel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.FifthLabel.Location = New System.Drawing.Point(11, 244)
        Me.FifthLabel.Name = f("5beedb42722c4ac6bc6c3092d4e8cb47")
        Me.FifthLabel.Size = New System.Drawing.Size(182, 13)
        Me.FifthLabel.TabIndex = 19
        Me.FifthLabel.Text = f("f69da15fcdea4db9bfeb47bf6c6b1896")
        '
        'PrimaryButton
        '
        Me.PrimaryButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PrimaryButton.Image = CType(resources.GetObject(StringLookup.StringDecoder.A3Dy8sYmvU(55006)), System.Drawing.Image)
        Me.PrimaryButton.Location = New System.Drawing.Point(293, 15)
        Me.PrimaryButton.Name = StringLookup.StringDecoder.A3Dy8sYmvU(55034)
        Me.PrimaryButton.Size = New System.Drawing.Size(22, 22)
        Me.PrimaryButton.TabIndex = 11
        Me.PrimaryButton.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.PrimaryButton.UseVisualStyleBackColor = True
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer2.BackColor = System.Drawing.Color.Silver
        Me.SplitContainer2.Location = New System.Drawing.Point(14, 43)
        Me.SplitContainer2.Name = f("9c859306e754469693b4e46f1f79eb33")
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainer2.Panel1.Controls.Add(Me.pro_ClonarEstructura)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainer2.Panel2.Controls.Add(Me.pro_ArchivosDestino)
        Me.SplitContainer2.Size = New System.Drawing.Size(301, 196)
        Me.SplitContainer2.SplitterDistance = 119
        Me.SplitContainer2.SplitterWidth = 2
        Me.SplitContainer2.TabIndex = 4
        '
        'pro_ClonarEstructura
        '
        Me.pro_ClonarEstructura.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pro_ClonarEstructura.Location = New System.Drawing.Point(3, 3)
        Me.pro_ClonarEstructura.MinimumSize = New System.Drawing.Size(20, 20)
        Me.pro_ClonarEstructura.Name = f("6b998b34b2e1479fb947d64c8e7e420d")
        Me.pro_ClonarEstructura.Size = New System.Drawing.Size(113, 190)
        Me.pro_ClonarEstructura.TabIndex = 2
        '
        'pro_ArchivosDestino
        '
        Me.pro_ArchivosDestino.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pro_ArchivosDestino.CheckOnClick = True
        Me.pro_ArchivosDestino.ContextMenuStrip = Me.Menu_Seleccion
        Me.pro_ArchivosDestino.FormattingEnabled = True
        Me.pro_ArchivosDestino.HorizontalExtent = 150
        Me.pro_ArchivosDestino.IntegralHeight = False
        Me.pro_ArchivosDestino.Location = New System.Drawing.Point(3, 3)
        Me.pro_ArchivosDestino.Name = f("7c23bb2ee9a34ac394a0877b71cb06d4")
        Me.pro_ArchivosDestino.Size = New System.Drawing.Size(174, 190)
        Me.pro_ArchivosDestino.TabIndex = 9
        Me.HelpToolTip.SetToolTip(Me.pro_ArchivosDestino, f("482611e72daa418e95d22be8dae4214d"))
        '
        'pro_TxtDestino
        '
        Me.pro_TxtDestino.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pro_TxtDestino.Location = New System.Drawing.Point(83, 16)
        Me.pro_TxtDestino.Name = f("21e00812d3ac469b8863ef5055b16dcc")
        Me.pro_TxtDestino.Size = New System.Drawing.Size(206, 20)
        Me.pro_TxtDestino.TabIndex = 1
        '
        'ClonarDestino
        '
        Me.ClonarDestino.AutoSize = True
        Me.ClonarDestino.Location = New System.Drawing.Point(11, 19)
        Me.ClonarDestino.Name = f("bb4a525a496a46768b2bbca5fe42a471")
        Me.ClonarDestino.Size = New System.Drawing.Size(66, 13)
        Me.ClonarDestino.TabIndex = 0
        Me.ClonarDestino.Text = f("a782752ff5e041c396d16149b3e2b3a6")
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.SixthLabel)
        Me.TabPage11.Controls.Add(Me.Btn_AbrirArchivosDestino)
        Me.TabPage11.Controls.Add(Me.pro_ArchivosOrigen)
        Me.TabPage11.Controls.Add(Me.Label4)
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = f("8d7291a5d9ee4b1ab0d8e3121e9b23c5")
        Me.TabPage11.Padding = New System.Windows.Forms.Padding(8)
        Me.TabPage11.Size = New System.Drawing.Size(326, 264)
        Me.TabPage11.TabIndex = 3
        Me.TabPage11.Text = f("3ffedbbc30b949019f1c8e380ae1731a")
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'SixthLabel
        '
        Me.SixthLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SixthLabel.AutoSize = True
        Me.SixthLabel.Font = New System.Drawing.Font(f("c1e89970172447a68789889ef7e52e77"), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SixthLabel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.SixthLabel.Location = New System.Drawing.Point(11, 243)
        Me.SixthLabel.Name = f("7fa7b0d0cb7446d2b21eb40c89d9bd47")
        Me.SixthLabel.Size = New System.Drawing.Size(236, 13)
        Me.SixthLabel.TabIndex = 20
        Me.SixthLabel.Text = f("e908888137254aff9dc292c657ae421c")
        '
        'Btn_AbrirArchivosDestino
        '
        Me.Btn_AbrirArchivosDestino.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_AbrirArchivosDestino.Image = CType(resources.GetObject(f("bfe65e0f57414637bd43811fe17d39a3")), System.Drawing.Image)
        Me.Btn_AbrirArchivosDestino.Location = New System.Drawing.Point(293, 12)
        Me.Btn_AbrirArchivosDestino.Name = f("1d323acdaf94474d825dc80d51640951")
        Me.Btn_AbrirArchivosDestino.Size = New System.Drawing.Size(22, 22)
        Me.Btn_AbrirArchivosDestino.TabIndex = 10
        Me.Btn_AbrirArchivosDestino.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Btn_AbrirArchivosDestino.UseVisualStyleBackColor = True
        '
        'pro_ArchivosOrigen
        '
        Me.pro_ArchivosOrigen.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pro_ArchivosOrigen.CheckOnClick = True
        Me.pro_ArchivosOrigen.ContextMenuStrip = Me.Menu_Seleccion
        Me.pro_ArchivosOrigen.FormattingEnabled = True
        Me.pro_ArchivosOrigen.IntegralHeight = False
        Me.pro_ArchivosOrigen.Location = New System.Drawing.Point(11, 34)
        Me.pro_ArchivosOrigen.Name = StringLookup.StringDecoder.A3Dy8sYmvU(55536)
        Me.pro_ArchivosOrigen.Size = New System.Drawing.Size(304, 202)
        Me.pro_ArchivosOrigen.TabIndex = 9
        Me.HelpToolTip.SetToolTip(Me.pro_ArchivosOrigen, StringLookup.StringDecoder.A3Dy8sYmvU(55564))
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(11, 16)
        Me.Label4.Name = StringLookup.StringDecoder.A3Dy8sYmvU(55618)
        Me.Label4.Size = New System.Drawing.Size(204, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = StringLookup.StringDecoder.A3Dy8sYmvU(55634)
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.Label1)
        Me.TabPage12.Controls.Add(Me.TextBox9)
        Me.TabPage12.Location = New System.Drawing.Point(4, 22)
        Me.TabPage12.Name = StringLookup.StringDecoder.A3Dy8sYmvU(55716)
        Me.TabPage12.Padding = New System.Windows.Forms.Padding(8)
        Me.TabPage12.Size = New System.Drawing.Size(326, 264)
        Me.TabPage12.TabIndex = 4
        Me.TabPage12.Text = StringLookup.StringDecoder.A3Dy8sYmvU(55740)
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 16)
        Me.Label1.Name = StringLookup.StringDecoder.A3Dy8sYmvU(55768)
        Me.Label1.Size = New System.Drawing.Size(243, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = StringLookup.StringDecoder.A3Dy8sYmvU(55784)
        '
        'TextBox9
        '
        Me.TextBox9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox9.Location = New System.Drawing.Point(11, 33)
        Me.TextBox9.Multiline = True
        Me.TextBox9.Name = StringLookup.StringDecoder.A3Dy8sYmvU(55888)
        Me.TextBox9.Size = New System.Drawing.Size(304, 220)
        Me.TextBox9.TabIndex = 2
        '
        'TabPage15
        '
        Me.TabPage15.Controls.Add(Me.FourthButton)
        Me.TabPage15.Controls.Add(Me.PropertyEditor)
        Me.TabPage15.Controls.Add(Me.SeventhLabel)
        Me.TabPage15.Controls.Add(Me.FifthTextBox)
        Me.TabPage15.Controls.Add(Me.StatusLabel)
        Me.TabPage15.Controls.Add(Me.NoticeLabel)
        Me.TabPage15.Location = New System.Drawing.Point(4, 22)
        Me.TabPage15.Name = StringLookup.StringDecoder.A3Dy8sYmvU(55924)
        Me.TabPage15.Padding = New System.Windows.Forms.Padding(8)
        Me.TabPage15.Size = New System.Drawing.Size(348, 369)
        Me.TabPage15.TabIndex = 2
        Me.TabPage15.Text = StringLookup.StringDecoder.A3Dy8sYmvU(55942)
        Me.TabPage15.UseVisualStyleBackColor = True
        '
        'FourthButton
        '
        Me.FourthButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FourthButton.Image = CType(resources.GetObject(f("46e19d1fcd5240048e37d105b57ddbfc")), System.Drawing.Image)
        Me.FourthButton.Location = New System.Drawing.Point(316, 61)
        Me.FourthButton.Name = f("c62276af115d4368adfd30df3f2d58a9")
        Me.FourthButton.Size = New System.Drawing.Size(22, 22)
        Me.FourthButton.TabIndex = 12
        Me.FourthButton.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.HelpToolTip.SetToolTip(Me.FourthButton, f("224d36ddb8dc41c2a4308057f54f4dc5"))
        Me.FourthButton.UseVisualStyleBackColor = True
        '
        'PropertyEditor
        '
        Me.PropertyEditor._ARK_GloboGeneral = True
        Me.PropertyEditor._ARK_Ordenar_Columnas = True
        Me.PropertyEditor._Inf_Col = CType(resources.GetObject(f("e4c0009218a045ada60245ea803b2216")), System.Collections.Generic.Dictionary(Of Integer, String))
        Me.PropertyEditor._titulo_col = Nothing
        Me.PropertyEditor.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PropertyEditor.CheckBoxes = True
        Me.PropertyEditor.ContextMenuStrip = Me.Menu_Seleccion
        Me.PropertyEditor.GridLines = True
        Me.PropertyEditor.IsDrag = False
        Me.PropertyEditor.IsDrop = False
        Me.PropertyEditor.isDropSelf = False
        Me.PropertyEditor.Location = New System.Drawing.Point(11, 88)
        Me.PropertyEditor.Name = f("54545c73b72b434ea094a8074b1aa1bf")
        Me.PropertyEditor.OwnerDraw = True
        Me.PropertyEditor.Size = New System.Drawing.Size(326, 244)
        Me.PropertyEditor.TabIndex = 5
        Me.PropertyEditor.UseCompatibleStateImageBehavior = False
        Me.PropertyEditor.View = System.Windows.Forms.View.Details
        '
        'SeventhLabel
        '
        Me.SeventhLabel.AutoSize = True
        Me.SeventhLabel.Location = New System.Drawing.Point(12, 65)
        Me.SeventhLabel.Name = f("100190d011984045b9c02ed8338aaf8d")
        Me.SeventhLabel.Size = New System.Drawing.Size(76, 13)
        Me.SeventhLabel.TabIndex = 4
        Me.SeventhLabel.Text = f("b8ebebcd524c46b9a2bc262f7c81b423")
        '
        'FifthTextBox
        '
        Me.FifthTextBox._ARK_IncrementoSlider = 0.1!
        Me.FifthTextBox._ARK_MaximunValue = 0.0!
        Me.FifthTextBox._ARK_MinimunValue = 0.0!
        Me.FifthTextBox._ARK_Numero_Decimales = 2
        Me.FifthTextBox._ARK_Slider = False
        Me.FifthTextBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Decimales
        Me.FifthTextBox._ARK_Varias_Fuentes = False
        Me.FifthTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FifthTextBox.Location = New System.Drawing.Point(99, 62)
        Me.FifthTextBox.Name = StringLookup.StringDecoder.A3Dy8sYmvU(56272)
        Me.FifthTextBox.Size = New System.Drawing.Size(213, 20)
        Me.FifthTextBox.TabIndex = 3
        Me.FifthTextBox.Text = ""
        '
        'StatusLabel
        '
        Me.StatusLabel._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Interjección
        Me.StatusLabel._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.reset
        Me.StatusLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.StatusLabel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.StatusLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.StatusLabel.Image = CType(resources.GetObject(f("b7dfdfc313c04ad9a2533f0a8c528b65")), System.Drawing.Image)
        Me.StatusLabel.Location = New System.Drawing.Point(11, 337)
        Me.StatusLabel.Name = f("141c47eb14da4760bd9d332969cf7086")
        Me.StatusLabel.Size = New System.Drawing.Size(213, 28)
        Me.StatusLabel.TabIndex = 2
        Me.StatusLabel.Text = f("887b7d157de3454f8822686e21e4a46d")
        Me.StatusLabel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.StatusLabel.UseVisualStyleBackColor = True
        '
        'NoticeLabel
        '
        Me.NoticeLabel._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Ajustes
        Me.NoticeLabel._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.reset
        Me.NoticeLabel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.NoticeLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.NoticeLabel.FlatAppearance.BorderSize = 0
        Me.NoticeLabel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.NoticeLabel.Image = CType(resources.GetObject(f("40ea6c42a0d046e7b36c16735a927e15")), System.Drawing.Image)
        Me.NoticeLabel.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.NoticeLabel.Location = New System.Drawing.Point(14, 9)
        Me.NoticeLabel.Name = f("d0eb4256ce0f49d8b4a1a3b687c67f6b")
        Me.NoticeLabel.Size = New System.Drawing.Size(322, 47)
        Me.NoticeLabel.TabIndex = 33
        Me.NoticeLabel.Text = f("f34d5dab7dc94b9a9b2b3b32ed692fe7")
        Me.NoticeLabel.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.NoticeLabel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.NoticeLabel.UseVisualStyleBackColor = True
        '
        'IconList
        '
        Me.IconList.ImageStream = CType(resources.GetObject(f("1b6e3a8e9be74c3f9cf16b1e05a47dec")), System.Windows.Forms.ImageListStreamer)
        Me.IconList.TransparentColor = System.Drawing.Color.Transparent
        Me.IconList.Images.SetKeyName(0, f("8f1c0daf7d0e45999f4a035c83d27ef9"))
        '
        'LanguageSource
        '
        Me.LanguageSource.BackgroundImage = CType(resources.GetObject(f("f4da3ea656ec4e6f9bdad8298ff01d60")), System.Drawing.Image)
        Me.LanguageSource.Location = New System.Drawing.Point(4, 2)
        Me.LanguageSource.Name = f("2da8fe7f3c4d483cb9c220056be67655")
        Me.LanguageSource.Size = New System.Drawing.Size(20, 14)
        Me.LanguageSource.TabIndex = 16
        Me.LanguageSource.TabStop = False
        '
        'WarehouseControl
        '
        Me.WarehouseControl._ARK_Almacen = f("89cb8101a1714445a3dd4604d1535e88")
        Me.WarehouseControl._ARK_AlmacenGeneral = Nothing
        Me.WarehouseControl._ARK_Automatico = False
        Me.WarehouseControl._ARK_BotonBorrar = True
        Me.WarehouseControl._ARK_BotonBorrarGeneral = False
        Me.WarehouseControl._ARK_BotonExportar = False
        Me.WarehouseControl._ARK_BotonGuardar = True
        Me.WarehouseControl._ARK_BotonImportar = False
        Me.WarehouseControl._ARK_BotonResetear = True
        Me.WarehouseControl._ARK_DirRegistro = f("277117d2212d4eeea3fe7ea9e4323f19")
        Me.WarehouseControl._ARK_DirRegistroGeneral = f("936bbd4bb47e43ac9126ff83723e32ae")
        Me.WarehouseControl._ARK_GuardarAutomatico = False
        Me.WarehouseControl._ARK_MensajeActualizar = False
        Me.WarehouseControl._ARK_ModoListBox = False
        Me.WarehouseControl._ARK_Titular = f("6140a5b61b0e4479afb6f0bd45d8c377")
        Me.WarehouseControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WarehouseControl.AutoSize = True
        Me.WarehouseControl.Location = New System.Drawing.Point(12, 4)
        Me.WarehouseControl.Margin = New System.Windows.Forms.Padding(2)
        Me.WarehouseControl.Name = f("80af7db57b60493aa9e557d123a6cd6b")
        Me.WarehouseControl.Size = New System.Drawing.Size(353, 27)
        Me.WarehouseControl.TabIndex = 17
        '
        'Txt_Almacen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(368, 433)
        Me.Controls.Add(Me.WarehouseControl)
        Me.Controls.Add(Me.LanguageSource)
        Me.Controls.Add(Me._Tabs_Almacenes_Forms)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(384, 471)
        Me.Name = f("ba9e793ef43f4f028481fa058767c89b")
        Me.Text = f("80fe9b68d7e24ccbb18bee050093d104")
        Me._Tabs_Almacenes_Forms.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        Me._pesFonndoImagen.ResumeLayout(False)
        Me._pesFonndoImagen.PerformLayout()
        Me.SplitContainer11.ResumeLayout(False)
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.Menu_Seleccion.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage12.PerformLayout()
        Me.TabPage15.ResumeLayout(False)
        Me.TabPage15.PerformLayout()
        CType(Me.LanguageSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
