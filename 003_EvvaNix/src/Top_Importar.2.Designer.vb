Partial Class Top_Importar
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Top_Importar))
        Me.MainLabel = New System.Windows.Forms.Label
        Me.ActionButton = New System.Windows.Forms.Button
        Me.FormatGroup = New System.Windows.Forms.GroupBox
        Me.ContentPanel = New System.Windows.Forms.Panel
        Me.SummaryLabel = New System.Windows.Forms.Label
        Me.StatusLabel = New System.Windows.Forms.Label
        Me.BottomPanel = New System.Windows.Forms.Panel
        Me.FileListBox = New System.Windows.Forms.ListBox
        Me.ListPanel = New System.Windows.Forms.Panel
        Me.DescriptionLabel = New System.Windows.Forms.Label
        Me.HintLabel = New System.Windows.Forms.Label
        Me.SettingsGroup = New System.Windows.Forms.GroupBox
        Me.ActionGroup = New System.Windows.Forms.GroupBox
        Me.MainTabs2 = New System.Windows.Forms.TabControl
        Me.FirstTab = New System.Windows.Forms.TabPage
        Me.DetailsGroup = New System.Windows.Forms.GroupBox
        Me.HeaderLabel = New System.Windows.Forms.Label
        Me.ContentList = New System.Windows.Forms.ListBox
        Me.LinesLabel = New System.Windows.Forms.Label
        Me.SecondTab = New System.Windows.Forms.TabPage
        Me.OptionsGroup = New System.Windows.Forms.GroupBox
        Me.ToleranceLabel = New System.Windows.Forms.Label
        Me.LayerLabel = New System.Windows.Forms.Label
        Me.ThirdTab = New System.Windows.Forms.TabPage
        Me.TabControlMain = New System.Windows.Forms.TabControl
        Me.TabPageFirst = New System.Windows.Forms.TabPage
        Me.DetailGroup = New System.Windows.Forms.GroupBox
        Me.ScaleLabel = New System.Windows.Forms.Label
        Me.LabelStatus = New System.Windows.Forms.Label
        Me.LabelTitle = New System.Windows.Forms.Label
        Me.LabelHint = New System.Windows.Forms.Label
        Me.GroupBox = New System.Windows.Forms.GroupBox
        Me.TabPageSecond = New System.Windows.Forms.TabPage
        Me.LabelDescription = New System.Windows.Forms.Label
        Me.LabelFooter = New System.Windows.Forms.Label
        Me.ImportTab = New System.Windows.Forms.TabPage
        Me.ZoomGroup = New System.Windows.Forms.GroupBox
        Me.StoreControl = New EvteTro.Almacen
        Me.InputBox = New EvteTro.CasillaTexto
        Me.TertiaryOptionsPanel = New EvteTro.PanelOpciones
        Me.QuaternaryOptionsPanel = New EvteTro.PanelOpciones
        Me.QuinaryOptionsPanel = New EvteTro.PanelOpciones
        Me.SenaryOptionsPanel = New EvteTro.PanelOpciones
        Me.SecondaryOptionsPanel = New EvteTro.PanelOpciones
        Me.MessageLabel2 = New EvteTro.LabelMensaje
        Me.OptionsPanel = New EvteTro.PanelOpciones
        Me.SeptenaryOptionsPanel = New EvteTro.PanelOpciones
        Me.SecondaryMessageLabel = New EvteTro.LabelMensaje
        Me.PrecisionBox = New EvteTro.CasillaTexto
        Me.NonaryOptionsPanel = New EvteTro.PanelOpciones
        Me.FooterMessageLabel = New EvteTro.LabelMensaje
        Me.SecondaryInputBox = New EvteTro.CasillaTexto
        Me.PathInputBox = New EvteTro.CasillaTexto
        Me.TitleMessageLabel = New EvteTro.LabelMensaje
        Me.OctonaryOptionsPanel = New EvteTro.PanelOpciones
        Me.LayerPointsBox = New EvteTro.CasillaTexto
        Me.TextBoxInput = New EvteTro.CasillaTexto
        Me.OptionsPanel2 = New EvteTro.PanelFijoOpciones
        Me.RadioButtonOptionK = New System.Windows.Forms.RadioButton
        Me.RadioButtonOptionL = New System.Windows.Forms.RadioButton
        Me.RadioButtonOptionM = New System.Windows.Forms.RadioButton
        Me.RadioButtonOptionN = New System.Windows.Forms.RadioButton
        Me.RadioButtonOptionO = New System.Windows.Forms.RadioButton
        Me.RadioButtonOptionP = New System.Windows.Forms.RadioButton
        Me.RadioButtonOptionQ = New System.Windows.Forms.RadioButton
        Me.RadioButtonOptionR = New System.Windows.Forms.RadioButton
        Me.RadioButtonOptionS = New System.Windows.Forms.RadioButton
        Me.RadioButtonOptionT = New System.Windows.Forms.RadioButton
        Me.RadioButtonOptionE = New System.Windows.Forms.RadioButton
        Me.RadioButtonOptionF = New System.Windows.Forms.RadioButton
        Me.RadioButtonOptionG = New System.Windows.Forms.RadioButton
        Me.RadioButtonOptionH = New System.Windows.Forms.RadioButton
        Me.RadioButtonOptionI = New System.Windows.Forms.RadioButton
        Me.RadioButtonOptionJ = New System.Windows.Forms.RadioButton
        Me.RadioButtonOptionB = New System.Windows.Forms.RadioButton
        Me.RadioButtonOptionC = New System.Windows.Forms.RadioButton
        Me.RadioButtonOptionD = New System.Windows.Forms.RadioButton
        Me.RadioButtonOptionA = New System.Windows.Forms.RadioButton
        Me.ColorSelector = New EvteTro.SelColor
        Me.CheckBoxEnable = New EvteTro.CtlCheckBox
        Me.SecondaryProperties = New EvteTro.Propiedades
        Me.MessageLabel3 = New EvteTro.LabelMensaje
        Me.PropertiesStore = New EvteTro.Propiedades
        Me.ZoomCheck = New EvteTro.CtlCheckBox
        Me.MessageLabel = New EvteTro.LabelMensaje
        Me.StatusBar = New EvteTro.BarraEstado
        Me.TopBand = New EvteTro.BandaSuperior
        Me.LanguageSelector = New EvteTro.Idiomas(Me._components)
        Me.LineCountBox = New EvteTro.CasillaTexto
        Me.TextBoxSearch = New EvteTro.CasillaTexto
        Me.ElevationBox = New EvteTro.CasillaTexto
        Me.CodeBox = New EvteTro.CasillaTexto
        Me.MainTabs = New System.Windows.Forms.TabControl
        Me.SecondTab2 = New System.Windows.Forms.TabPage
        Me.LastTab = New System.Windows.Forms.TabPage
        Me.FormatGroup.SuspendLayout()
        Me.ContentPanel.SuspendLayout()
        Me.BottomPanel.SuspendLayout()
        Me.ListPanel.SuspendLayout()
        Me.SettingsGroup.SuspendLayout()
        Me.ActionGroup.SuspendLayout()
        Me.MainTabs2.SuspendLayout()
        Me.FirstTab.SuspendLayout()
        Me.DetailsGroup.SuspendLayout()
        Me.SecondTab.SuspendLayout()
        Me.OptionsGroup.SuspendLayout()
        Me.ThirdTab.SuspendLayout()
        Me.TabControlMain.SuspendLayout()
        Me.TabPageFirst.SuspendLayout()
        Me.DetailGroup.SuspendLayout()
        Me.GroupBox.SuspendLayout()
        Me.TabPageSecond.SuspendLayout()
        Me.ImportTab.SuspendLayout()
        Me.ZoomGroup.SuspendLayout()
        Me.OptionsPanel2.SuspendLayout()
        Me.TopBand.SuspendLayout()
        CType(Me.LanguageSelector, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabs.SuspendLayout()
        Me.SecondTab2.SuspendLayout()
        Me.LastTab.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainLabel
        '
        Me.MainLabel.AutoSize = True
        Me.MainLabel.Location = New System.Drawing.Point(19, 27)
        Me.MainLabel.Name = "lblArchivoOrigen"
        Me.MainLabel.Size = New System.Drawing.Size(95, 13)
        Me.MainLabel.TabIndex = 7
        Me.MainLabel.Text = "Archivo de origen:"
        '
        'ActionButton
        '
        Me.ActionButton.Location = New System.Drawing.Point(391, 24)
        Me.ActionButton.Name = "btnImportar"
        Me.ActionButton.Size = New System.Drawing.Size(27, 21)
        Me.ActionButton.TabIndex = 23
        Me.ActionButton.Text = "..."
        Me.ActionButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ActionButton.UseVisualStyleBackColor = True
        '
        'FormatGroup
        '
        Me.FormatGroup.Controls.Add(Me.ContentPanel)
        Me.FormatGroup.Controls.Add(Me.StatusLabel)
        Me.FormatGroup.Controls.Add(Me.SeptenaryOptionsPanel)
        Me.FormatGroup.Controls.Add(Me.BottomPanel)
        Me.FormatGroup.Location = New System.Drawing.Point(9, 142)
        Me.FormatGroup.Name = "opgBusqueda"
        Me.FormatGroup.Size = New System.Drawing.Size(434, 211)
        Me.FormatGroup.TabIndex = 10
        Me.FormatGroup.TabStop = False
        Me.FormatGroup.Text = "Búsqueda"
        '
        'ContentPanel
        '
        Me.ContentPanel.Controls.Add(Me.SummaryLabel)
        Me.ContentPanel.Controls.Add(Me.TertiaryOptionsPanel)
        Me.ContentPanel.Controls.Add(Me.QuaternaryOptionsPanel)
        Me.ContentPanel.Controls.Add(Me.QuinaryOptionsPanel)
        Me.ContentPanel.Controls.Add(Me.SenaryOptionsPanel)
        Me.ContentPanel.Controls.Add(Me.SecondaryOptionsPanel)
        Me.ContentPanel.Controls.Add(Me.MessageLabel2)
        Me.ContentPanel.Controls.Add(Me.OptionsPanel)
        Me.ContentPanel.Location = New System.Drawing.Point(23, 74)
        Me.ContentPanel.Name = "pnlOmito"
        Me.ContentPanel.Size = New System.Drawing.Size(401, 127)
        Me.ContentPanel.TabIndex = 43
        '
        'SummaryLabel
        '
        Me.SummaryLabel.Location = New System.Drawing.Point(8, 81)
        Me.SummaryLabel.Name = "lblBusco"
        Me.SummaryLabel.Size = New System.Drawing.Size(186, 32)
        Me.SummaryLabel.TabIndex = 40
        Me.SummaryLabel.Text = "Busco en ... identificadores de bloque"
        Me.SummaryLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSize = True
        Me.StatusLabel.Location = New System.Drawing.Point(17, 20)
        Me.StatusLabel.Name = "lblRecuadrar"
        Me.StatusLabel.Size = New System.Drawing.Size(265, 13)
        Me.StatusLabel.TabIndex = 42
        Me.StatusLabel.Text = "Cuando se exporten o importen los bloques por defecto"
        Me.StatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BottomPanel
        '
        Me.BottomPanel.Controls.Add(Me.FileListBox)
        Me.BottomPanel.Controls.Add(Me.SecondaryMessageLabel)
        Me.BottomPanel.Location = New System.Drawing.Point(22, 73)
        Me.BottomPanel.Name = "Panel4"
        Me.BottomPanel.Size = New System.Drawing.Size(402, 128)
        Me.BottomPanel.TabIndex = 44
        '
        'FileListBox
        '
        Me.FileListBox.FormattingEnabled = True
        Me.FileListBox.Location = New System.Drawing.Point(11, 36)
        Me.FileListBox.Name = "chklEspacioBloqueExportar"
        Me.FileListBox.Size = New System.Drawing.Size(383, 82)
        Me.FileListBox.TabIndex = 0
        '
        'ListPanel
        '
        Me.ListPanel.Controls.Add(Me.SecondaryInputBox)
        Me.ListPanel.Controls.Add(Me.DescriptionLabel)
        Me.ListPanel.Controls.Add(Me.PathInputBox)
        Me.ListPanel.Controls.Add(Me.HintLabel)
        Me.ListPanel.Location = New System.Drawing.Point(26, 95)
        Me.ListPanel.Name = "pnlNoSalvar"
        Me.ListPanel.Size = New System.Drawing.Size(390, 27)
        Me.ListPanel.TabIndex = 1
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.AutoSize = True
        Me.DescriptionLabel.Location = New System.Drawing.Point(213, 4)
        Me.DescriptionLabel.Name = "Label14"
        Me.DescriptionLabel.Size = New System.Drawing.Size(143, 13)
        Me.DescriptionLabel.TabIndex = 45
        Me.DescriptionLabel.Text = "los focos de búsqueda de:"
        Me.DescriptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HintLabel
        '
        Me.HintLabel.AutoSize = True
        Me.HintLabel.Location = New System.Drawing.Point(32, 4)
        Me.HintLabel.Name = "Label13"
        Me.HintLabel.Size = New System.Drawing.Size(135, 13)
        Me.HintLabel.TabIndex = 43
        Me.HintLabel.Text = "Excluye al poner "
        Me.HintLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SettingsGroup
        '
        Me.SettingsGroup.Controls.Add(Me.ListPanel)
        Me.SettingsGroup.Controls.Add(Me.TitleMessageLabel)
        Me.SettingsGroup.Controls.Add(Me.OctonaryOptionsPanel)
        Me.SettingsGroup.Location = New System.Drawing.Point(9, 12)
        Me.SettingsGroup.Name = "opgFiltro"
        Me.SettingsGroup.Size = New System.Drawing.Size(434, 129)
        Me.SettingsGroup.TabIndex = 26
        Me.SettingsGroup.TabStop = False
        Me.SettingsGroup.Text = "Filtro por bloque"
        '
        'ActionGroup
        '
        Me.ActionGroup.Controls.Add(Me.NonaryOptionsPanel)
        Me.ActionGroup.Controls.Add(Me.FooterMessageLabel)
        Me.ActionGroup.Location = New System.Drawing.Point(5, 144)
        Me.ActionGroup.Name = "opgIdentificador"
        Me.ActionGroup.Size = New System.Drawing.Size(415, 134)
        Me.ActionGroup.TabIndex = 27
        Me.ActionGroup.TabStop = False
        Me.ActionGroup.Text = "Identificador"
        '
        'MainTabs2
        '
        Me.MainTabs2.Controls.Add(Me.FirstTab)
        Me.MainTabs2.Controls.Add(Me.SecondTab)
        Me.MainTabs2.Controls.Add(Me.ThirdTab)
        Me.MainTabs2.Controls.Add(Me.ImportTab)
        Me.MainTabs2.Location = New System.Drawing.Point(104, 39)
        Me.MainTabs2.Name = "tabImportacionWord"
        Me.MainTabs2.SelectedIndex = 0
        Me.MainTabs2.Size = New System.Drawing.Size(463, 385)
        Me.MainTabs2.TabIndex = 28
        '
        'FirstTab
        '
        Me.FirstTab.Controls.Add(Me.DetailsGroup)
        Me.FirstTab.Controls.Add(Me.FormatGroup)
        Me.FirstTab.Location = New System.Drawing.Point(4, 22)
        Me.FirstTab.Name = "pnlAlternar"
        Me.FirstTab.Padding = New System.Windows.Forms.Padding(3)
        Me.FirstTab.Size = New System.Drawing.Size(455, 359)
        Me.FirstTab.TabIndex = 0
        Me.FirstTab.Text = "Exportación de la Web"
        Me.FirstTab.UseVisualStyleBackColor = True
        '
        'DetailsGroup
        '
        Me.DetailsGroup.Controls.Add(Me.HeaderLabel)
        Me.DetailsGroup.Controls.Add(Me.ContentList)
        Me.DetailsGroup.Controls.Add(Me.MainLabel)
        Me.DetailsGroup.Controls.Add(Me.ActionButton)
        Me.DetailsGroup.Controls.Add(Me.InputBox)
        Me.DetailsGroup.Controls.Add(Me.LinesLabel)
        Me.DetailsGroup.Location = New System.Drawing.Point(10, 10)
        Me.DetailsGroup.Name = "opgFormatoBusqueda"
        Me.DetailsGroup.Size = New System.Drawing.Size(433, 125)
        Me.DetailsGroup.TabIndex = 27
        Me.DetailsGroup.TabStop = False
        Me.DetailsGroup.Text = "Búsqueda"
        '
        'HeaderLabel
        '
        Me.HeaderLabel.AutoSize = True
        Me.HeaderLabel.Location = New System.Drawing.Point(19, 52)
        Me.HeaderLabel.Name = "lblBusqueda"
        Me.HeaderLabel.Size = New System.Drawing.Size(58, 13)
        Me.HeaderLabel.TabIndex = 25
        Me.HeaderLabel.Text = "Búsqueda:"
        '
        'ContentList
        '
        Me.ContentList.FormattingEnabled = True
        Me.ContentList.IntegralHeight = False
        Me.ContentList.Location = New System.Drawing.Point(85, 52)
        Me.ContentList.Name = "chklFormatoBusqueda"
        Me.ContentList.Size = New System.Drawing.Size(332, 62)
        Me.ContentList.TabIndex = 24
        '
        'LinesLabel
        '
        Me.LinesLabel.AutoSize = True
        Me.LinesLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinesLabel.Location = New System.Drawing.Point(106, 74)
        Me.LinesLabel.Name = "lblFormatos"
        Me.LinesLabel.Size = New System.Drawing.Size(287, 20)
        Me.LinesLabel.TabIndex = 26
        Me.LinesLabel.Text = "lblFormatos"
        '
        'SecondTab
        '
        Me.SecondTab.Controls.Add(Me.OptionsGroup)
        Me.SecondTab.Controls.Add(Me.SettingsGroup)
        Me.SecondTab.Location = New System.Drawing.Point(4, 22)
        Me.SecondTab.Name = "tbpTraduccion"
        Me.SecondTab.Padding = New System.Windows.Forms.Padding(3)
        Me.SecondTab.Size = New System.Drawing.Size(455, 359)
        Me.SecondTab.TabIndex = 1
        Me.SecondTab.Text = "Importación de la traducción"
        Me.SecondTab.UseVisualStyleBackColor = True
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.ToleranceLabel)
        Me.OptionsGroup.Controls.Add(Me.PrecisionBox)
        Me.OptionsGroup.Controls.Add(Me.LayerLabel)
        Me.OptionsGroup.Location = New System.Drawing.Point(10, 148)
        Me.OptionsGroup.Name = "opgTodasTraducciones"
        Me.OptionsGroup.Size = New System.Drawing.Size(432, 65)
        Me.OptionsGroup.TabIndex = 28
        Me.OptionsGroup.TabStop = False
        Me.OptionsGroup.Text = "Se traducirán todas estas lenguas:"
        '
        'ToleranceLabel
        '
        Me.ToleranceLabel.AutoSize = True
        Me.ToleranceLabel.Location = New System.Drawing.Point(400, 28)
        Me.ToleranceLabel.Name = "ToleranceLabel"
        Me.ToleranceLabel.Size = New System.Drawing.Size(18, 13)
        Me.ToleranceLabel.TabIndex = 2
        Me.ToleranceLabel.Text = ""
        '
        'LayerLabel
        '
        Me.LayerLabel.AutoSize = True
        Me.LayerLabel.Location = New System.Drawing.Point(22, 28)
        Me.LayerLabel.Name = "lblListaTraduccionesDisponibles"
        Me.LayerLabel.Size = New System.Drawing.Size(327, 13)
        Me.LayerLabel.TabIndex = 0
        Me.LayerLabel.Text = "Esta es la lista de las diferentes traducciones que contiene este fichero, active " & _
            ":"
        '
        'ThirdTab
        '
        Me.ThirdTab.Controls.Add(Me.TabControlMain)
        Me.ThirdTab.Location = New System.Drawing.Point(4, 22)
        Me.ThirdTab.Name = "ThirdTab"
        Me.ThirdTab.Padding = New System.Windows.Forms.Padding(5)
        Me.ThirdTab.Size = New System.Drawing.Size(455, 359)
        Me.ThirdTab.TabIndex = 2
        Me.ThirdTab.Text = ""
        Me.ThirdTab.UseVisualStyleBackColor = True
        '
        'TabControlMain
        '
        Me.TabControlMain.Controls.Add(Me.TabPageFirst)
        Me.TabControlMain.Controls.Add(Me.TabPageSecond)
        Me.TabControlMain.Location = New System.Drawing.Point(11, 8)
        Me.TabControlMain.Name = "TabControlMain"
        Me.TabControlMain.SelectedIndex = 0
        Me.TabControlMain.Size = New System.Drawing.Size(436, 343)
        Me.TabControlMain.TabIndex = 0
        '
        'TabPageFirst
        '
        Me.TabPageFirst.Controls.Add(Me.DetailGroup)
        Me.TabPageFirst.Controls.Add(Me.GroupBox)
        Me.TabPageFirst.Location = New System.Drawing.Point(4, 22)
        Me.TabPageFirst.Name = "tbpExportacionWord"
        Me.TabPageFirst.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageFirst.Size = New System.Drawing.Size(428, 317)
        Me.TabPageFirst.TabIndex = 0
        Me.TabPageFirst.Text = "Importación Ó exportación Web"
        Me.TabPageFirst.UseVisualStyleBackColor = True
        '
        'DetailGroup
        '
        Me.DetailGroup.Controls.Add(Me.LayerPointsBox)
        Me.DetailGroup.Controls.Add(Me.TextBoxInput)
        Me.DetailGroup.Controls.Add(Me.ScaleLabel)
        Me.DetailGroup.Controls.Add(Me.OptionsPanel2)
        Me.DetailGroup.Controls.Add(Me.ColorSelector)
        Me.DetailGroup.Controls.Add(Me.LabelStatus)
        Me.DetailGroup.Controls.Add(Me.LabelTitle)
        Me.DetailGroup.Controls.Add(Me.LabelHint)
        Me.DetailGroup.Location = New System.Drawing.Point(8, 63)
        Me.DetailGroup.Name = "GroupBox2"
        Me.DetailGroup.Size = New System.Drawing.Size(412, 250)
        Me.DetailGroup.TabIndex = 1
        Me.DetailGroup.TabStop = False
        Me.DetailGroup.Text = "Permisos Generales"
        '
        'ScaleLabel
        '
        Me.ScaleLabel.Location = New System.Drawing.Point(9, 19)
        Me.ScaleLabel.Name = "lblAplicaTraduccion"
        Me.ScaleLabel.Size = New System.Drawing.Size(138, 168)
        Me.ScaleLabel.TabIndex = 29
        Me.ScaleLabel.Text = "Todas las siguientes directrices o permisos se obedecerá a no ser que posteriormen" & _
            "te se modifique en la traducción"
        Me.ScaleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelStatus
        '
        Me.LabelStatus.AutoSize = True
        Me.LabelStatus.Location = New System.Drawing.Point(31, 190)
        Me.LabelStatus.Name = "LabelStatus"
        Me.LabelStatus.Size = New System.Drawing.Size(35, 13)
        Me.LabelStatus.TabIndex = 9
        Me.LabelStatus.Text = ""
        '
        'LabelTitle
        '
        Me.LabelTitle.AutoSize = True
        Me.LabelTitle.Location = New System.Drawing.Point(250, 225)
        Me.LabelTitle.Name = "LabelTitle"
        Me.LabelTitle.Size = New System.Drawing.Size(34, 13)
        Me.LabelTitle.TabIndex = 11
        Me.LabelTitle.Text = ""
        '
        'LabelHint
        '
        Me.LabelHint.AutoSize = True
        Me.LabelHint.Location = New System.Drawing.Point(301, 192)
        Me.LabelHint.Name = "LabelHint"
        Me.LabelHint.Size = New System.Drawing.Size(49, 13)
        Me.LabelHint.TabIndex = 17
        Me.LabelHint.Text = ""
        '
        'GroupBox
        '
        Me.GroupBox.Controls.Add(Me.CheckBoxEnable)
        Me.GroupBox.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox.Name = "GroupBox1"
        Me.GroupBox.Size = New System.Drawing.Size(413, 54)
        Me.GroupBox.TabIndex = 0
        Me.GroupBox.TabStop = False
        Me.GroupBox.Text = "Archivo Web de Origen"
        '
        'TabPageSecond
        '
        Me.TabPageSecond.Controls.Add(Me.LabelDescription)
        Me.TabPageSecond.Controls.Add(Me.SecondaryProperties)
        Me.TabPageSecond.Location = New System.Drawing.Point(4, 22)
        Me.TabPageSecond.Name = "TabPageSecond"
        Me.TabPageSecond.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageSecond.Size = New System.Drawing.Size(428, 317)
        Me.TabPageSecond.TabIndex = 1
        Me.TabPageSecond.Text = ""
        Me.TabPageSecond.UseVisualStyleBackColor = True
        '
        'LabelDescription
        '
        Me.LabelDescription.AutoSize = True
        Me.LabelDescription.Location = New System.Drawing.Point(8, 10)
        Me.LabelDescription.Name = "lblTraduccio"
        Me.LabelDescription.Size = New System.Drawing.Size(325, 13)
        Me.LabelDescription.TabIndex = 46
        Me.LabelDescription.Text = "Si no quiere traducirlo no lo seleccione de esta lista"
        Me.LabelDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelFooter
        '
        Me.LabelFooter.AutoSize = True
        Me.LabelFooter.Location = New System.Drawing.Point(11, 15)
        Me.LabelFooter.Name = "LabelFooter"
        Me.LabelFooter.Size = New System.Drawing.Size(329, 13)
        Me.LabelFooter.TabIndex = 45
        Me.LabelFooter.Text = ""
        Me.LabelFooter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ImportTab
        '
        Me.ImportTab.Controls.Add(Me.MainTabs)
        Me.ImportTab.Location = New System.Drawing.Point(4, 22)
        Me.ImportTab.Name = "ImportTab"
        Me.ImportTab.Padding = New System.Windows.Forms.Padding(5)
        Me.ImportTab.Size = New System.Drawing.Size(455, 359)
        Me.ImportTab.TabIndex = 3
        Me.ImportTab.Text = ""
        Me.ImportTab.UseVisualStyleBackColor = True
        '
        'ZoomGroup
        '
        Me.ZoomGroup.Controls.Add(Me.ZoomCheck)
        Me.ZoomGroup.Controls.Add(Me.MessageLabel)
        Me.ZoomGroup.Location = New System.Drawing.Point(6, 6)
        Me.ZoomGroup.Name = "ZoomGroup"
        Me.ZoomGroup.Size = New System.Drawing.Size(416, 132)
        Me.ZoomGroup.TabIndex = 0
        Me.ZoomGroup.TabStop = False
        Me.ZoomGroup.Text = ""
        '
        'StoreControl
        '
        Me.StoreControl._ARK_Almacen = ""
        Me.StoreControl._ARK_AlmacenGeneral = Nothing
        Me.StoreControl._ARK_Automatico = True
        Me.StoreControl._ARK_BotonBorrar = True
        Me.StoreControl._ARK_BotonBorrarGeneral = False
        Me.StoreControl._ARK_BotonExportar = False
        Me.StoreControl._ARK_BotonGuardar = True
        Me.StoreControl._ARK_BotonImportar = False
        Me.StoreControl._ARK_BotonResetear = True
        Me.StoreControl._ARK_DirRegistro = ""
        Me.StoreControl._ARK_DirRegistroGeneral = ""
        Me.StoreControl._ARK_GuardarAutomatico = True
        Me.StoreControl._ARK_MensajeActualizar = True
        Me.StoreControl._ARK_ModoListBox = False
        Me.StoreControl._ARK_Titular = ""
        Me.StoreControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StoreControl.AutoSize = True
        Me.StoreControl.Location = New System.Drawing.Point(151, 6)
        Me.StoreControl.Margin = New System.Windows.Forms.Padding(2)
        Me.StoreControl.Name = "Almacen1"
        Me.StoreControl.Size = New System.Drawing.Size(418, 23)
        Me.StoreControl.TabIndex = 29
        '
        'InputBox
        '
        Me.InputBox._ARK_IncrementoSlider = CType(0.1, Single)
        Me.InputBox._ARK_MaximunValue = 0.0!
        Me.InputBox._ARK_MinimunValue = 0.0!
        Me.InputBox._ARK_Numero_Decimales = 2
        Me.InputBox._ARK_Slider = False
        Me.InputBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Texto
        Me.InputBox._ARK_Varias_Fuentes = False
        Me.InputBox.Location = New System.Drawing.Point(118, 25)
        Me.InputBox.Name = "txtArchOrigen"
        Me.InputBox.Size = New System.Drawing.Size(267, 20)
        Me.InputBox.TabIndex = 6
        Me.InputBox.Text = ""
        '
        'TertiaryOptionsPanel
        '
        Me.TertiaryOptionsPanel._ARK_MultiSelect = False
        Me.TertiaryOptionsPanel._ARK_Ordenar = False
        Me.TertiaryOptionsPanel._ARK_Origen = EvteTro.PanelOpciones.Origen.ArchivoXML
        Me.TertiaryOptionsPanel._ARK_padding = New System.Windows.Forms.Padding(0, 0, 20, 0)
        Me.TertiaryOptionsPanel._ARK_Path = "\Tools\Importar-Exportar\Perso.ConfImportacion.full"
        Me.TertiaryOptionsPanel._ARK_PuedoBorrar = False
        Me.TertiaryOptionsPanel._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.Importaciones
        Me.TertiaryOptionsPanel._ARK_UsarClavesRegistro = False
        Me.TertiaryOptionsPanel._ARK_Varias_Fuentes = False
        Me.TertiaryOptionsPanel.Location = New System.Drawing.Point(321, 39)
        Me.TertiaryOptionsPanel.Margin = New System.Windows.Forms.Padding(2)
        Me.TertiaryOptionsPanel.Name = "panOpciones"
        Me.TertiaryOptionsPanel.Size = New System.Drawing.Size(73, 32)
        Me.TertiaryOptionsPanel.TabIndex = 26
        Me.TertiaryOptionsPanel.Tag = ""
        '
        'QuaternaryOptionsPanel
        '
        Me.QuaternaryOptionsPanel._ARK_MultiSelect = False
        Me.QuaternaryOptionsPanel._ARK_Ordenar = False
        Me.QuaternaryOptionsPanel._ARK_Origen = EvteTro.PanelOpciones.Origen.ArchivoXML
        Me.QuaternaryOptionsPanel._ARK_padding = New System.Windows.Forms.Padding(0, 0, 20, 0)
        Me.QuaternaryOptionsPanel._ARK_Path = ""
        Me.QuaternaryOptionsPanel._ARK_PuedoBorrar = False
        Me.QuaternaryOptionsPanel._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.Importaciones
        Me.QuaternaryOptionsPanel._ARK_UsarClavesRegistro = False
        Me.QuaternaryOptionsPanel._ARK_Varias_Fuentes = False
        Me.QuaternaryOptionsPanel.Location = New System.Drawing.Point(243, 39)
        Me.QuaternaryOptionsPanel.Margin = New System.Windows.Forms.Padding(2)
        Me.QuaternaryOptionsPanel.Name = "QuaternaryOptionsPanel"
        Me.QuaternaryOptionsPanel.Size = New System.Drawing.Size(73, 32)
        Me.QuaternaryOptionsPanel.TabIndex = 25
        Me.QuaternaryOptionsPanel.Tag = ""
        '
        'QuinaryOptionsPanel
        '
        Me.QuinaryOptionsPanel._ARK_MultiSelect = False
        Me.QuinaryOptionsPanel._ARK_Ordenar = False
        Me.QuinaryOptionsPanel._ARK_Origen = EvteTro.PanelOpciones.Origen.ArchivoXML
        Me.QuinaryOptionsPanel._ARK_padding = New System.Windows.Forms.Padding(0, 0, 20, 0)
        Me.QuinaryOptionsPanel._ARK_Path = ""
        Me.QuinaryOptionsPanel._ARK_PuedoBorrar = False
        Me.QuinaryOptionsPanel._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.Importaciones
        Me.QuinaryOptionsPanel._ARK_UsarClavesRegistro = False
        Me.QuinaryOptionsPanel._ARK_Varias_Fuentes = False
        Me.QuinaryOptionsPanel.Location = New System.Drawing.Point(165, 39)
        Me.QuinaryOptionsPanel.Margin = New System.Windows.Forms.Padding(2)
        Me.QuinaryOptionsPanel.Name = "QuinaryOptionsPanel"
        Me.QuinaryOptionsPanel.Size = New System.Drawing.Size(73, 32)
        Me.QuinaryOptionsPanel.TabIndex = 24
        Me.QuinaryOptionsPanel.Tag = ""
        '
        'SenaryOptionsPanel
        '
        Me.SenaryOptionsPanel._ARK_MultiSelect = False
        Me.SenaryOptionsPanel._ARK_Ordenar = False
        Me.SenaryOptionsPanel._ARK_Origen = EvteTro.PanelOpciones.Origen.ArchivoXML
        Me.SenaryOptionsPanel._ARK_padding = New System.Windows.Forms.Padding(0, 0, 20, 0)
        Me.SenaryOptionsPanel._ARK_Path = ""
        Me.SenaryOptionsPanel._ARK_PuedoBorrar = False
        Me.SenaryOptionsPanel._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.Importaciones
        Me.SenaryOptionsPanel._ARK_UsarClavesRegistro = False
        Me.SenaryOptionsPanel._ARK_Varias_Fuentes = False
        Me.SenaryOptionsPanel.Location = New System.Drawing.Point(88, 39)
        Me.SenaryOptionsPanel.Margin = New System.Windows.Forms.Padding(2)
        Me.SenaryOptionsPanel.Name = "SenaryOptionsPanel"
        Me.SenaryOptionsPanel.Size = New System.Drawing.Size(73, 32)
        Me.SenaryOptionsPanel.TabIndex = 23
        Me.SenaryOptionsPanel.Tag = ""
        '
        'SecondaryOptionsPanel
        '
        Me.SecondaryOptionsPanel._ARK_MultiSelect = False
        Me.SecondaryOptionsPanel._ARK_Ordenar = False
        Me.SecondaryOptionsPanel._ARK_Origen = EvteTro.PanelOpciones.Origen.ArchivoXML
        Me.SecondaryOptionsPanel._ARK_padding = New System.Windows.Forms.Padding(0, 0, 20, 0)
        Me.SecondaryOptionsPanel._ARK_Path = ""
        Me.SecondaryOptionsPanel._ARK_PuedoBorrar = False
        Me.SecondaryOptionsPanel._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.Importaciones
        Me.SecondaryOptionsPanel._ARK_UsarClavesRegistro = False
        Me.SecondaryOptionsPanel._ARK_Varias_Fuentes = False
        Me.SecondaryOptionsPanel.Location = New System.Drawing.Point(11, 39)
        Me.SecondaryOptionsPanel.Margin = New System.Windows.Forms.Padding(2)
        Me.SecondaryOptionsPanel.Name = "SecondaryOptionsPanel"
        Me.SecondaryOptionsPanel.Size = New System.Drawing.Size(73, 32)
        Me.SecondaryOptionsPanel.TabIndex = 22
        Me.SecondaryOptionsPanel.Tag = ""
        '
        'MessageLabel2
        '
        Me.MessageLabel2._ARK_FormaControl = EvteTro.LabelMensaje.Forma.TextoMasImagenesDescripcion
        Me.MessageLabel2._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Label
        Me.MessageLabel2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.MessageLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.MessageLabel2.FlatAppearance.BorderSize = 0
        Me.MessageLabel2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MessageLabel2.Image = CType(resources.GetObject("lblProtegerBloqueExportar.Image"), System.Drawing.Image)
        Me.MessageLabel2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.MessageLabel2.Location = New System.Drawing.Point(3, 3)
        Me.MessageLabel2.Name = "lblProtegerBloqueExportar"
        Me.MessageLabel2.Size = New System.Drawing.Size(398, 36)
        Me.MessageLabel2.TabIndex = 39
        Me.MessageLabel2.Text = "Si pongo estos Bloques protegidos no me buscaré los identificadores dentro de ello" & _
            "s y por tanto no los exportaré o importaré."
        Me.MessageLabel2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.MessageLabel2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.MessageLabel2.UseVisualStyleBackColor = True
        '
        'OptionsPanel
        '
        Me.OptionsPanel._ARK_MultiSelect = False
        Me.OptionsPanel._ARK_Ordenar = False
        Me.OptionsPanel._ARK_Origen = EvteTro.PanelOpciones.Origen.ArchivoXML
        Me.OptionsPanel._ARK_padding = New System.Windows.Forms.Padding(0, 0, 20, 0)
        Me.OptionsPanel._ARK_Path = ""
        Me.OptionsPanel._ARK_PuedoBorrar = False
        Me.OptionsPanel._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.Importaciones
        Me.OptionsPanel._ARK_UsarClavesRegistro = False
        Me.OptionsPanel._ARK_Varias_Fuentes = False
        Me.OptionsPanel.Location = New System.Drawing.Point(210, 84)
        Me.OptionsPanel.Margin = New System.Windows.Forms.Padding(2)
        Me.OptionsPanel.Name = "OptionsPanel"
        Me.OptionsPanel.Size = New System.Drawing.Size(184, 32)
        Me.OptionsPanel.TabIndex = 21
        Me.OptionsPanel.Tag = ""
        '
        'SeptenaryOptionsPanel
        '
        Me.SeptenaryOptionsPanel._ARK_AnchoControles = 200
        Me.SeptenaryOptionsPanel._ARK_MultiSelect = False
        Me.SeptenaryOptionsPanel._ARK_Ordenar = False
        Me.SeptenaryOptionsPanel._ARK_Origen = EvteTro.PanelOpciones.Origen.ArchivoXML
        Me.SeptenaryOptionsPanel._ARK_padding = New System.Windows.Forms.Padding(0, 0, 45, 0)
        Me.SeptenaryOptionsPanel._ARK_Path = ""
        Me.SeptenaryOptionsPanel._ARK_PuedoBorrar = False
        Me.SeptenaryOptionsPanel._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.Formatos
        Me.SeptenaryOptionsPanel._ARK_UsarClavesRegistro = False
        Me.SeptenaryOptionsPanel._ARK_Varias_Fuentes = False
        Me.SeptenaryOptionsPanel.AutoScroll = True
        Me.SeptenaryOptionsPanel.Location = New System.Drawing.Point(22, 41)
        Me.SeptenaryOptionsPanel.Margin = New System.Windows.Forms.Padding(2)
        Me.SeptenaryOptionsPanel.Name = "SeptenaryOptionsPanel"
        Me.SeptenaryOptionsPanel.Size = New System.Drawing.Size(402, 27)
        Me.SeptenaryOptionsPanel.TabIndex = 41
        Me.SeptenaryOptionsPanel.Tag = ""
        '
        'SecondaryMessageLabel
        '
        Me.SecondaryMessageLabel._ARK_FormaControl = EvteTro.LabelMensaje.Forma.TextoMasImagenesDescripcion
        Me.SecondaryMessageLabel._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Label
        Me.SecondaryMessageLabel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.SecondaryMessageLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.SecondaryMessageLabel.FlatAppearance.BorderSize = 0
        Me.SecondaryMessageLabel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SecondaryMessageLabel.Image = CType(resources.GetObject("lblOmiteBloqueExportar.Image"), System.Drawing.Image)
        Me.SecondaryMessageLabel.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.SecondaryMessageLabel.Location = New System.Drawing.Point(3, 3)
        Me.SecondaryMessageLabel.Name = "lblOmiteBloqueExportar"
        Me.SecondaryMessageLabel.Size = New System.Drawing.Size(379, 36)
        Me.SecondaryMessageLabel.TabIndex = 40
        Me.SecondaryMessageLabel.Text = "este elemento se omite en el proceso de importación o exportación (esto es debido" & _
            " a que en la requerida no se exporta algunos sectores)"
        Me.SecondaryMessageLabel.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.SecondaryMessageLabel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.SecondaryMessageLabel.UseVisualStyleBackColor = True
        '
        'PrecisionBox
        '
        Me.PrecisionBox._ARK_IncrementoSlider = CType(0.1, Single)
        Me.PrecisionBox._ARK_MaximunValue = 0.0!
        Me.PrecisionBox._ARK_MinimunValue = 0.0!
        Me.PrecisionBox._ARK_Numero_Decimales = 2
        Me.PrecisionBox._ARK_Slider = False
        Me.PrecisionBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Decimal
        Me.PrecisionBox._ARK_Varias_Fuentes = False
        Me.PrecisionBox.Location = New System.Drawing.Point(355, 25)
        Me.PrecisionBox.Name = "PrecisionBox"
        Me.PrecisionBox.Size = New System.Drawing.Size(39, 20)
        Me.PrecisionBox.TabIndex = 1
        Me.PrecisionBox.Text = ""
        '
        'NonaryOptionsPanel
        '
        Me.NonaryOptionsPanel._ARK_MultiSelect = False
        Me.NonaryOptionsPanel._ARK_Ordenar = False
        Me.NonaryOptionsPanel._ARK_Origen = EvteTro.PanelOpciones.Origen.ArchivoXML
        Me.NonaryOptionsPanel._ARK_padding = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.NonaryOptionsPanel._ARK_Path = ""
        Me.NonaryOptionsPanel._ARK_PuedoBorrar = False
        Me.NonaryOptionsPanel._ARK_UsarClavesRegistro = False
        Me.NonaryOptionsPanel._ARK_Varias_Fuentes = False
        Me.NonaryOptionsPanel.AutoScroll = True
        Me.NonaryOptionsPanel.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.NonaryOptionsPanel.Location = New System.Drawing.Point(49, 61)
        Me.NonaryOptionsPanel.Margin = New System.Windows.Forms.Padding(2)
        Me.NonaryOptionsPanel.Name = "NonaryOptionsPanel"
        Me.NonaryOptionsPanel.Size = New System.Drawing.Size(322, 64)
        Me.NonaryOptionsPanel.TabIndex = 23
        Me.NonaryOptionsPanel.Tag = ""
        '
        'FooterMessageLabel
        '
        Me.FooterMessageLabel._ARK_FormaControl = EvteTro.LabelMensaje.Forma.TextoMasImagenesDescripcion
        Me.FooterMessageLabel._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Label
        Me.FooterMessageLabel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.FooterMessageLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FooterMessageLabel.FlatAppearance.BorderSize = 0
        Me.FooterMessageLabel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FooterMessageLabel.Image = CType(resources.GetObject("FooterMessageLabel.Image"), System.Drawing.Image)
        Me.FooterMessageLabel.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.FooterMessageLabel.Location = New System.Drawing.Point(20, 20)
        Me.FooterMessageLabel.Name = "FooterMessageLabel"
        Me.FooterMessageLabel.Size = New System.Drawing.Size(397, 44)
        Me.FooterMessageLabel.TabIndex = 43
        Me.FooterMessageLabel.Text = ""
        Me.FooterMessageLabel.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.FooterMessageLabel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.FooterMessageLabel.UseVisualStyleBackColor = True
        '
        'SecondaryInputBox
        '
        Me.SecondaryInputBox._ARK_IncrementoSlider = CType(0.1, Single)
        Me.SecondaryInputBox._ARK_MaximunValue = 0.0!
        Me.SecondaryInputBox._ARK_MinimunValue = 0.0!
        Me.SecondaryInputBox._ARK_Numero_Decimales = 2
        Me.SecondaryInputBox._ARK_Slider = False
        Me.SecondaryInputBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Entero
        Me.SecondaryInputBox._ARK_Varias_Fuentes = False
        Me.SecondaryInputBox.Location = New System.Drawing.Point(361, 1)
        Me.SecondaryInputBox.Name = "SecondaryInputBox"
        Me.SecondaryInputBox.Size = New System.Drawing.Size(23, 20)
        Me.SecondaryInputBox.TabIndex = 46
        Me.SecondaryInputBox.Text = ""
        '
        'PathInputBox
        '
        Me.PathInputBox._ARK_IncrementoSlider = CType(0.1, Single)
        Me.PathInputBox._ARK_MaximunValue = 0.0!
        Me.PathInputBox._ARK_MinimunValue = 0.0!
        Me.PathInputBox._ARK_Numero_Decimales = 2
        Me.PathInputBox._ARK_Slider = False
        Me.PathInputBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Entero
        Me.PathInputBox._ARK_Varias_Fuentes = False
        Me.PathInputBox.Location = New System.Drawing.Point(173, 1)
        Me.PathInputBox.Name = "PathInputBox"
        Me.PathInputBox.Size = New System.Drawing.Size(23, 20)
        Me.PathInputBox.TabIndex = 44
        Me.PathInputBox.Text = ""
        '
        'TitleMessageLabel
        '
        Me.TitleMessageLabel._ARK_FormaControl = EvteTro.LabelMensaje.Forma.TextoMasImagenesDescripcion
        Me.TitleMessageLabel._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Label
        Me.TitleMessageLabel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TitleMessageLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.TitleMessageLabel.FlatAppearance.BorderSize = 0
        Me.TitleMessageLabel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TitleMessageLabel.Image = CType(resources.GetObject("TitleMessageLabel.Image"), System.Drawing.Image)
        Me.TitleMessageLabel.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.TitleMessageLabel.Location = New System.Drawing.Point(20, 23)
        Me.TitleMessageLabel.Name = "TitleMessageLabel"
        Me.TitleMessageLabel.Size = New System.Drawing.Size(404, 38)
        Me.TitleMessageLabel.TabIndex = 42
        Me.TitleMessageLabel.Text = ""
        Me.TitleMessageLabel.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.TitleMessageLabel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TitleMessageLabel.UseVisualStyleBackColor = True
        '
        'OctonaryOptionsPanel
        '
        Me.OctonaryOptionsPanel._ARK_MultiSelect = False
        Me.OctonaryOptionsPanel._ARK_Ordenar = False
        Me.OctonaryOptionsPanel._ARK_Origen = EvteTro.PanelOpciones.Origen.ArchivoXML
        Me.OctonaryOptionsPanel._ARK_padding = New System.Windows.Forms.Padding(0, 0, 20, 0)
        Me.OctonaryOptionsPanel._ARK_Path = ""
        Me.OctonaryOptionsPanel._ARK_PuedoBorrar = False
        Me.OctonaryOptionsPanel._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.Importaciones
        Me.OctonaryOptionsPanel._ARK_UsarClavesRegistro = False
        Me.OctonaryOptionsPanel._ARK_Varias_Fuentes = False
        Me.OctonaryOptionsPanel.Location = New System.Drawing.Point(49, 58)
        Me.OctonaryOptionsPanel.Margin = New System.Windows.Forms.Padding(2)
        Me.OctonaryOptionsPanel.Name = "OctonaryOptionsPanel"
        Me.OctonaryOptionsPanel.Size = New System.Drawing.Size(368, 32)
        Me.OctonaryOptionsPanel.TabIndex = 22
        Me.OctonaryOptionsPanel.Tag = ""
        '
        'LayerPointsBox
        '
        Me.LayerPointsBox._ARK_IncrementoSlider = CType(0.1, Single)
        Me.LayerPointsBox._ARK_MaximunValue = 0.0!
        Me.LayerPointsBox._ARK_MinimunValue = 0.0!
        Me.LayerPointsBox._ARK_Numero_Decimales = 2
        Me.LayerPointsBox._ARK_Slider = False
        Me.LayerPointsBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Texto
        Me.LayerPointsBox._ARK_Varias_Fuentes = False
        Me.LayerPointsBox.Location = New System.Drawing.Point(70, 188)
        Me.LayerPointsBox.Name = "LayerPointsBox"
        Me.LayerPointsBox.Size = New System.Drawing.Size(221, 20)
        Me.LayerPointsBox.TabIndex = 46
        Me.LayerPointsBox.Text = ""
        '
        'TextBoxInput
        '
        Me.TextBoxInput._ARK_IncrementoSlider = CType(0.1, Single)
        Me.TextBoxInput._ARK_MaximunValue = 0.0!
        Me.TextBoxInput._ARK_MinimunValue = 0.0!
        Me.TextBoxInput._ARK_Numero_Decimales = 2
        Me.TextBoxInput._ARK_Slider = False
        Me.TextBoxInput._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Decimal
        Me.TextBoxInput._ARK_Varias_Fuentes = False
        Me.TextBoxInput.Location = New System.Drawing.Point(356, 189)
        Me.TextBoxInput.Name = "TextBoxInput"
        Me.TextBoxInput.Size = New System.Drawing.Size(37, 20)
        Me.TextBoxInput.TabIndex = 18
        Me.TextBoxInput.Text = ""
        '
        'OptionsPanel2
        '
        Me.OptionsPanel2._ARK_Apariencia_marcado = 1
        Me.OptionsPanel2._ARK_Apariencia_normal = 0
        Me.OptionsPanel2._ARK_Varias_Fuentes = False
        Me.OptionsPanel2.Controls.Add(Me.RadioButtonOptionK)
        Me.OptionsPanel2.Controls.Add(Me.RadioButtonOptionL)
        Me.OptionsPanel2.Controls.Add(Me.RadioButtonOptionM)
        Me.OptionsPanel2.Controls.Add(Me.RadioButtonOptionN)
        Me.OptionsPanel2.Controls.Add(Me.RadioButtonOptionO)
        Me.OptionsPanel2.Controls.Add(Me.RadioButtonOptionP)
        Me.OptionsPanel2.Controls.Add(Me.RadioButtonOptionQ)
        Me.OptionsPanel2.Controls.Add(Me.RadioButtonOptionR)
        Me.OptionsPanel2.Controls.Add(Me.RadioButtonOptionS)
        Me.OptionsPanel2.Controls.Add(Me.RadioButtonOptionT)
        Me.OptionsPanel2.Controls.Add(Me.RadioButtonOptionE)
        Me.OptionsPanel2.Controls.Add(Me.RadioButtonOptionF)
        Me.OptionsPanel2.Controls.Add(Me.RadioButtonOptionG)
        Me.OptionsPanel2.Controls.Add(Me.RadioButtonOptionH)
        Me.OptionsPanel2.Controls.Add(Me.RadioButtonOptionI)
        Me.OptionsPanel2.Controls.Add(Me.RadioButtonOptionJ)
        Me.OptionsPanel2.Controls.Add(Me.RadioButtonOptionB)
        Me.OptionsPanel2.Controls.Add(Me.RadioButtonOptionC)
        Me.OptionsPanel2.Controls.Add(Me.RadioButtonOptionD)
        Me.OptionsPanel2.Controls.Add(Me.RadioButtonOptionA)
        Me.OptionsPanel2.Location = New System.Drawing.Point(150, 14)
        Me.OptionsPanel2.Name = "OptionsPanel2"
        Me.OptionsPanel2.Size = New System.Drawing.Size(253, 168)
        Me.OptionsPanel2.TabIndex = 45
        '
        'RadioButtonOptionK
        '
        Me.RadioButtonOptionK.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonOptionK.AutoSize = True
        Me.RadioButtonOptionK.FlatAppearance.BorderSize = 0
        Me.RadioButtonOptionK.Image = CType(resources.GetObject("pmbRotacionTexto.Image"), System.Drawing.Image)
        Me.RadioButtonOptionK.Location = New System.Drawing.Point(198, 125)
        Me.RadioButtonOptionK.Name = "pmbRotacionTexto"
        Me.RadioButtonOptionK.Size = New System.Drawing.Size(46, 38)
        Me.RadioButtonOptionK.TabIndex = 19
        Me.RadioButtonOptionK.TabStop = True
        Me.RadioButtonOptionK.Tag = "Rotacion_TextoIn"
        Me.RadioButtonOptionK.UseVisualStyleBackColor = True
        '
        'RadioButtonOptionL
        '
        Me.RadioButtonOptionL.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonOptionL.AutoSize = True
        Me.RadioButtonOptionL.FlatAppearance.BorderSize = 0
        Me.RadioButtonOptionL.Image = CType(resources.GetObject("pmbTextoFuera.Image"), System.Drawing.Image)
        Me.RadioButtonOptionL.Location = New System.Drawing.Point(149, 125)
        Me.RadioButtonOptionL.Name = "pmbTextoFuera"
        Me.RadioButtonOptionL.Size = New System.Drawing.Size(46, 38)
        Me.RadioButtonOptionL.TabIndex = 18
        Me.RadioButtonOptionL.TabStop = True
        Me.RadioButtonOptionL.Tag = "Deja_Texto_FueraWord_Mas"
        Me.RadioButtonOptionL.UseVisualStyleBackColor = True
        '
        'RadioButtonOptionM
        '
        Me.RadioButtonOptionM.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonOptionM.AutoSize = True
        Me.RadioButtonOptionM.FlatAppearance.BorderSize = 0
        Me.RadioButtonOptionM.Image = CType(resources.GetObject("pmbEvitaMargenInferior.Image"), System.Drawing.Image)
        Me.RadioButtonOptionM.Location = New System.Drawing.Point(100, 125)
        Me.RadioButtonOptionM.Name = "pmbEvitaMargenInferior"
        Me.RadioButtonOptionM.Size = New System.Drawing.Size(46, 38)
        Me.RadioButtonOptionM.TabIndex = 17
        Me.RadioButtonOptionM.TabStop = True
        Me.RadioButtonOptionM.Tag = "EvitarMargenInferior"
        Me.RadioButtonOptionM.UseVisualStyleBackColor = True
        '
        'RadioButtonOptionN
        '
        Me.RadioButtonOptionN.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonOptionN.AutoSize = True
        Me.RadioButtonOptionN.FlatAppearance.BorderSize = 0
        Me.RadioButtonOptionN.Image = CType(resources.GetObject("pmbAlinearInferior.Image"), System.Drawing.Image)
        Me.RadioButtonOptionN.Location = New System.Drawing.Point(3, 125)
        Me.RadioButtonOptionN.Name = "pmbAlinearInferior"
        Me.RadioButtonOptionN.Size = New System.Drawing.Size(46, 38)
        Me.RadioButtonOptionN.TabIndex = 16
        Me.RadioButtonOptionN.TabStop = True
        Me.RadioButtonOptionN.Tag = "AlinearInferior_Mas"
        Me.RadioButtonOptionN.UseVisualStyleBackColor = True
        '
        'RadioButtonOptionO
        '
        Me.RadioButtonOptionO.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonOptionO.AutoSize = True
        Me.RadioButtonOptionO.FlatAppearance.BorderSize = 0
        Me.RadioButtonOptionO.Image = CType(resources.GetObject("pmbEvitaMargenSuperior.Image"), System.Drawing.Image)
        Me.RadioButtonOptionO.Location = New System.Drawing.Point(51, 125)
        Me.RadioButtonOptionO.Name = "pmbEvitaMargenSuperior"
        Me.RadioButtonOptionO.Size = New System.Drawing.Size(46, 38)
        Me.RadioButtonOptionO.TabIndex = 15
        Me.RadioButtonOptionO.TabStop = True
        Me.RadioButtonOptionO.Tag = "EvitarMargenSuperior"
        Me.RadioButtonOptionO.UseVisualStyleBackColor = True
        '
        'RadioButtonOptionP
        '
        Me.RadioButtonOptionP.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonOptionP.AutoSize = True
        Me.RadioButtonOptionP.FlatAppearance.BorderSize = 0
        Me.RadioButtonOptionP.Image = CType(resources.GetObject("pmbPoneFormaResalta.Image"), System.Drawing.Image)
        Me.RadioButtonOptionP.Location = New System.Drawing.Point(198, 85)
        Me.RadioButtonOptionP.Name = "pmbPoneFormaResalta"
        Me.RadioButtonOptionP.Size = New System.Drawing.Size(46, 38)
        Me.RadioButtonOptionP.TabIndex = 14
        Me.RadioButtonOptionP.TabStop = True
        Me.RadioButtonOptionP.Tag = "Pon_Color_fondo_Mas"
        Me.RadioButtonOptionP.UseVisualStyleBackColor = True
        '
        'RadioButtonOptionQ
        '
        Me.RadioButtonOptionQ.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonOptionQ.AutoSize = True
        Me.RadioButtonOptionQ.FlatAppearance.BorderSize = 0
        Me.RadioButtonOptionQ.Image = CType(resources.GetObject("pmbPoneBordeResalta.Image"), System.Drawing.Image)
        Me.RadioButtonOptionQ.Location = New System.Drawing.Point(149, 85)
        Me.RadioButtonOptionQ.Name = "pmbPoneBordeResalta"
        Me.RadioButtonOptionQ.Size = New System.Drawing.Size(46, 38)
        Me.RadioButtonOptionQ.TabIndex = 13
        Me.RadioButtonOptionQ.TabStop = True
        Me.RadioButtonOptionQ.Tag = "Pon_Color_Borde_Mas"
        Me.RadioButtonOptionQ.UseVisualStyleBackColor = True
        '
        'RadioButtonOptionR
        '
        Me.RadioButtonOptionR.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonOptionR.AutoSize = True
        Me.RadioButtonOptionR.FlatAppearance.BorderSize = 0
        Me.RadioButtonOptionR.Image = CType(resources.GetObject("pmbAlinearSuperior.Image"), System.Drawing.Image)
        Me.RadioButtonOptionR.Location = New System.Drawing.Point(100, 85)
        Me.RadioButtonOptionR.Name = "pmbAlinearSuperior"
        Me.RadioButtonOptionR.Size = New System.Drawing.Size(46, 38)
        Me.RadioButtonOptionR.TabIndex = 12
        Me.RadioButtonOptionR.TabStop = True
        Me.RadioButtonOptionR.Tag = "AlinearSuperior_mas"
        Me.RadioButtonOptionR.UseVisualStyleBackColor = True
        '
        'RadioButtonOptionS
        '
        Me.RadioButtonOptionS.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonOptionS.AutoSize = True
        Me.RadioButtonOptionS.FlatAppearance.BorderSize = 0
        Me.RadioButtonOptionS.Image = CType(resources.GetObject("pmbCentrado.Image"), System.Drawing.Image)
        Me.RadioButtonOptionS.Location = New System.Drawing.Point(3, 85)
        Me.RadioButtonOptionS.Name = "pmbCentrado"
        Me.RadioButtonOptionS.Size = New System.Drawing.Size(46, 38)
        Me.RadioButtonOptionS.TabIndex = 11
        Me.RadioButtonOptionS.TabStop = True
        Me.RadioButtonOptionS.Tag = "Centrar_Mas"
        Me.RadioButtonOptionS.UseVisualStyleBackColor = True
        '
        'RadioButtonOptionT
        '
        Me.RadioButtonOptionT.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonOptionT.AutoSize = True
        Me.RadioButtonOptionT.FlatAppearance.BorderSize = 0
        Me.RadioButtonOptionT.Image = CType(resources.GetObject("pmbEvitaMargenDerecho.Image"), System.Drawing.Image)
        Me.RadioButtonOptionT.Location = New System.Drawing.Point(51, 85)
        Me.RadioButtonOptionT.Name = "pmbEvitaMargenDerecho"
        Me.RadioButtonOptionT.Size = New System.Drawing.Size(46, 38)
        Me.RadioButtonOptionT.TabIndex = 10
        Me.RadioButtonOptionT.TabStop = True
        Me.RadioButtonOptionT.Tag = "EvitarMargenDerecho"
        Me.RadioButtonOptionT.UseVisualStyleBackColor = True
        '
        'RadioButtonOptionE
        '
        Me.RadioButtonOptionE.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonOptionE.AutoSize = True
        Me.RadioButtonOptionE.FlatAppearance.BorderSize = 0
        Me.RadioButtonOptionE.Image = CType(resources.GetObject("pmbAlinearDerecha.Image"), System.Drawing.Image)
        Me.RadioButtonOptionE.Location = New System.Drawing.Point(198, 44)
        Me.RadioButtonOptionE.Name = "pmbAlinearDerecha"
        Me.RadioButtonOptionE.Size = New System.Drawing.Size(46, 38)
        Me.RadioButtonOptionE.TabIndex = 9
        Me.RadioButtonOptionE.TabStop = True
        Me.RadioButtonOptionE.Tag = "AlinearDerecha_Mas"
        Me.RadioButtonOptionE.UseVisualStyleBackColor = True
        '
        'RadioButtonOptionF
        '
        Me.RadioButtonOptionF.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonOptionF.AutoSize = True
        Me.RadioButtonOptionF.FlatAppearance.BorderSize = 0
        Me.RadioButtonOptionF.Image = CType(resources.GetObject("pmbEvitaMargenIzquierda.Image"), System.Drawing.Image)
        Me.RadioButtonOptionF.Location = New System.Drawing.Point(149, 44)
        Me.RadioButtonOptionF.Name = "pmbEvitaMargenIzquierda"
        Me.RadioButtonOptionF.Size = New System.Drawing.Size(46, 38)
        Me.RadioButtonOptionF.TabIndex = 8
        Me.RadioButtonOptionF.TabStop = True
        Me.RadioButtonOptionF.Tag = "EvitarMargenIzquierda"
        Me.RadioButtonOptionF.UseVisualStyleBackColor = True
        '
        'RadioButtonOptionG
        '
        Me.RadioButtonOptionG.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonOptionG.AutoSize = True
        Me.RadioButtonOptionG.FlatAppearance.BorderSize = 0
        Me.RadioButtonOptionG.Image = CType(resources.GetObject("pmbAlinearIzquierda.Image"), System.Drawing.Image)
        Me.RadioButtonOptionG.Location = New System.Drawing.Point(100, 44)
        Me.RadioButtonOptionG.Name = "pmbAlinearIzquierda"
        Me.RadioButtonOptionG.Size = New System.Drawing.Size(46, 38)
        Me.RadioButtonOptionG.TabIndex = 7
        Me.RadioButtonOptionG.TabStop = True
        Me.RadioButtonOptionG.Tag = "AlinearIzquierda_Mas"
        Me.RadioButtonOptionG.UseVisualStyleBackColor = True
        '
        'RadioButtonOptionH
        '
        Me.RadioButtonOptionH.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonOptionH.AutoSize = True
        Me.RadioButtonOptionH.FlatAppearance.BorderSize = 0
        Me.RadioButtonOptionH.Image = CType(resources.GetObject("pmbPonLineaResalta.Image"), System.Drawing.Image)
        Me.RadioButtonOptionH.Location = New System.Drawing.Point(3, 44)
        Me.RadioButtonOptionH.Name = "pmbPonLineaResalta"
        Me.RadioButtonOptionH.Size = New System.Drawing.Size(46, 38)
        Me.RadioButtonOptionH.TabIndex = 6
        Me.RadioButtonOptionH.TabStop = True
        Me.RadioButtonOptionH.Tag = "Pon_ColorLinea_Mas"
        Me.RadioButtonOptionH.UseVisualStyleBackColor = True
        '
        'RadioButtonOptionI
        '
        Me.RadioButtonOptionI.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonOptionI.AutoSize = True
        Me.RadioButtonOptionI.FlatAppearance.BorderSize = 0
        Me.RadioButtonOptionI.Image = CType(resources.GetObject("pmbPoneSombraResalta.Image"), System.Drawing.Image)
        Me.RadioButtonOptionI.Location = New System.Drawing.Point(51, 44)
        Me.RadioButtonOptionI.Name = "pmbPoneSombraResalta"
        Me.RadioButtonOptionI.Size = New System.Drawing.Size(46, 38)
        Me.RadioButtonOptionI.TabIndex = 5
        Me.RadioButtonOptionI.TabStop = True
        Me.RadioButtonOptionI.Tag = "Pon_Sombra_Mas"
        Me.RadioButtonOptionI.UseVisualStyleBackColor = True
        '
        'RadioButtonOptionJ
        '
        Me.RadioButtonOptionJ.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonOptionJ.AutoSize = True
        Me.RadioButtonOptionJ.FlatAppearance.BorderSize = 0
        Me.RadioButtonOptionJ.Image = CType(resources.GetObject("pmbEvitaMargenes.Image"), System.Drawing.Image)
        Me.RadioButtonOptionJ.Location = New System.Drawing.Point(3, 3)
        Me.RadioButtonOptionJ.Name = "pmbEvitaMargenes"
        Me.RadioButtonOptionJ.Size = New System.Drawing.Size(46, 38)
        Me.RadioButtonOptionJ.TabIndex = 4
        Me.RadioButtonOptionJ.TabStop = True
        Me.RadioButtonOptionJ.Tag = "EvitarMargen_Mas"
        Me.RadioButtonOptionJ.UseVisualStyleBackColor = True
        '
        'RadioButtonOptionB
        '
        Me.RadioButtonOptionB.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonOptionB.AutoSize = True
        Me.RadioButtonOptionB.FlatAppearance.BorderSize = 0
        Me.RadioButtonOptionB.Image = CType(resources.GetObject("pmbPonFondoResalta.Image"), System.Drawing.Image)
        Me.RadioButtonOptionB.Location = New System.Drawing.Point(198, 3)
        Me.RadioButtonOptionB.Name = "pmbPonFondoResalta"
        Me.RadioButtonOptionB.Size = New System.Drawing.Size(46, 38)
        Me.RadioButtonOptionB.TabIndex = 3
        Me.RadioButtonOptionB.TabStop = True
        Me.RadioButtonOptionB.Tag = "Pon_ColorFondo_Mas"
        Me.RadioButtonOptionB.UseVisualStyleBackColor = True
        '
        'RadioButtonOptionC
        '
        Me.RadioButtonOptionC.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonOptionC.AutoSize = True
        Me.RadioButtonOptionC.FlatAppearance.BorderSize = 0
        Me.RadioButtonOptionC.Image = CType(resources.GetObject("pmbPonFuenteResalta.Image"), System.Drawing.Image)
        Me.RadioButtonOptionC.Location = New System.Drawing.Point(149, 3)
        Me.RadioButtonOptionC.Name = "pmbPonFuenteResalta"
        Me.RadioButtonOptionC.Size = New System.Drawing.Size(46, 38)
        Me.RadioButtonOptionC.TabIndex = 2
        Me.RadioButtonOptionC.TabStop = True
        Me.RadioButtonOptionC.Tag = "Pon_ColorFuente_Mas"
        Me.RadioButtonOptionC.UseVisualStyleBackColor = True
        '
        'RadioButtonOptionD
        '
        Me.RadioButtonOptionD.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonOptionD.AutoSize = True
        Me.RadioButtonOptionD.FlatAppearance.BorderSize = 0
        Me.RadioButtonOptionD.Image = CType(resources.GetObject("pmbQuitaSaltosLinea.Image"), System.Drawing.Image)
        Me.RadioButtonOptionD.Location = New System.Drawing.Point(51, 3)
        Me.RadioButtonOptionD.Name = "pmbQuitaSaltosLinea"
        Me.RadioButtonOptionD.Size = New System.Drawing.Size(46, 38)
        Me.RadioButtonOptionD.TabIndex = 1
        Me.RadioButtonOptionD.TabStop = True
        Me.RadioButtonOptionD.Tag = "Quita_Saltos_De_Linea_Mas"
        Me.RadioButtonOptionD.UseVisualStyleBackColor = True
        '
        'RadioButtonOptionA
        '
        Me.RadioButtonOptionA.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonOptionA.AutoSize = True
        Me.RadioButtonOptionA.FlatAppearance.BorderSize = 0
        Me.RadioButtonOptionA.Image = CType(resources.GetObject("pmbPonSaltosLinea.Image"), System.Drawing.Image)
        Me.RadioButtonOptionA.Location = New System.Drawing.Point(100, 3)
        Me.RadioButtonOptionA.Name = "pmbPonSaltosLinea"
        Me.RadioButtonOptionA.Size = New System.Drawing.Size(46, 38)
        Me.RadioButtonOptionA.TabIndex = 0
        Me.RadioButtonOptionA.TabStop = True
        Me.RadioButtonOptionA.Tag = "Pon_Saltos_De_Linea_Mas"
        Me.RadioButtonOptionA.UseVisualStyleBackColor = True
        '
        'ColorSelector
        '
        Me.ColorSelector._ARK_NoMostrarSeleccion = False
        Me.ColorSelector._ARK_Valor = "#000000"
        Me.ColorSelector.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ColorSelector.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ColorSelector.Location = New System.Drawing.Point(288, 220)
        Me.ColorSelector.Name = "cmdColor"
        Me.ColorSelector.Size = New System.Drawing.Size(105, 21)
        Me.ColorSelector.TabIndex = 12
        '
        'CheckBoxEnable
        '
        Me.CheckBoxEnable._ARK_Varias_Fuentes = False
        Me.CheckBoxEnable.AutoSize = True
        Me.CheckBoxEnable.Location = New System.Drawing.Point(34, 22)
        Me.CheckBoxEnable.Name = "chkMargenOmitir"
        Me.CheckBoxEnable.Size = New System.Drawing.Size(326, 17)
        Me.CheckBoxEnable.TabIndex = 0
        Me.CheckBoxEnable.Text = "No exportar los Margenes ni los identificativos de Página"
        Me.CheckBoxEnable.UseVisualStyleBackColor = True
        '
        'SecondaryProperties
        '
        Me.SecondaryProperties._ARK_GloboGeneral = True
        Me.SecondaryProperties._ARK_Ordenar_Columnas = True
        Me.SecondaryProperties._Inf_Col = CType(resources.GetObject("PanelOpciones17._Inf_Col"), System.Collections.Generic.Dictionary(Of Integer, String))
        Me.SecondaryProperties._titulo_col = Nothing
        Me.SecondaryProperties.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SecondaryProperties.GridLines = True
        Me.SecondaryProperties.IsDrag = False
        Me.SecondaryProperties.IsDrop = False
        Me.SecondaryProperties.isDropSelf = False
        Me.SecondaryProperties.Location = New System.Drawing.Point(9, 35)
        Me.SecondaryProperties.Name = "PanelOpciones17"
        Me.SecondaryProperties.OwnerDraw = True
        Me.SecondaryProperties.Size = New System.Drawing.Size(407, 271)
        Me.SecondaryProperties.TabIndex = 1
        Me.SecondaryProperties.UseCompatibleStateImageBehavior = False
        Me.SecondaryProperties.View = System.Windows.Forms.View.Details
        '
        'MessageLabel3
        '
        Me.MessageLabel3._ARK_FormaControl = EvteTro.LabelMensaje.Forma.TextoMasImagenesAviso
        Me.MessageLabel3._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Label
        Me.MessageLabel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MessageLabel3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.MessageLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.MessageLabel3.FlatAppearance.BorderSize = 0
        Me.MessageLabel3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MessageLabel3.Image = CType(resources.GetObject("Label16.Image"), System.Drawing.Image)
        Me.MessageLabel3.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.MessageLabel3.Location = New System.Drawing.Point(6, 275)
        Me.MessageLabel3.Name = "Label16"
        Me.MessageLabel3.Size = New System.Drawing.Size(407, 36)
        Me.MessageLabel3.TabIndex = 46
        Me.MessageLabel3.Text = "Cuando la traducción sea la base (partenón) no se obedecerá esta indicación ya qu" & _
            "e las demás traducciones dependen de esta."
        Me.MessageLabel3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.MessageLabel3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.MessageLabel3.UseVisualStyleBackColor = True
        '
        'PropertiesStore
        '
        Me.PropertiesStore._ARK_GloboGeneral = True
        Me.PropertiesStore._ARK_Ordenar_Columnas = True
        Me.PropertiesStore._Inf_Col = CType(resources.GetObject("PanelOpciones16._Inf_Col"), System.Collections.Generic.Dictionary(Of Integer, String))
        Me.PropertiesStore._titulo_col = Nothing
        Me.PropertiesStore.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PropertiesStore.FullRowSelect = True
        Me.PropertiesStore.GridLines = True
        Me.PropertiesStore.IsDrag = False
        Me.PropertiesStore.IsDrop = False
        Me.PropertiesStore.isDropSelf = False
        Me.PropertiesStore.Location = New System.Drawing.Point(14, 41)
        Me.PropertiesStore.Name = "PanelOpciones16"
        Me.PropertiesStore.OwnerDraw = True
        Me.PropertiesStore.Size = New System.Drawing.Size(402, 228)
        Me.PropertiesStore.TabIndex = 0
        Me.PropertiesStore.UseCompatibleStateImageBehavior = False
        Me.PropertiesStore.View = System.Windows.Forms.View.Details
        '
        'ZoomCheck
        '
        Me.ZoomCheck._ARK_Varias_Fuentes = False
        Me.ZoomCheck.AutoSize = True
        Me.ZoomCheck.Location = New System.Drawing.Point(38, 92)
        Me.ZoomCheck.Name = "CtlCheckBox2"
        Me.ZoomCheck.Size = New System.Drawing.Size(376, 17)
        Me.ZoomCheck.TabIndex = 41
        Me.ZoomCheck.Text = "Importar un archivo Web y obviar lo que dice en la 2ª fila"
        Me.ZoomCheck.UseVisualStyleBackColor = True
        '
        'MessageLabel
        '
        Me.MessageLabel._ARK_FormaControl = EvteTro.LabelMensaje.Forma.TextoMasImagenesDescripcion
        Me.MessageLabel._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Label
        Me.MessageLabel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.MessageLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.MessageLabel.FlatAppearance.BorderSize = 0
        Me.MessageLabel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MessageLabel.Image = CType(resources.GetObject("Label15.Image"), System.Drawing.Image)
        Me.MessageLabel.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.MessageLabel.Location = New System.Drawing.Point(16, 19)
        Me.MessageLabel.Name = "Label15"
        Me.MessageLabel.Size = New System.Drawing.Size(390, 67)
        Me.MessageLabel.TabIndex = 40
        Me.MessageLabel.Text = resources.GetString("Label15.Text")
        Me.MessageLabel.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.MessageLabel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.MessageLabel.UseVisualStyleBackColor = True
        '
        'StatusBar
        '
        Me.StatusBar._ARK_checkProteccion = False
        Me.StatusBar._ARK_Proteccion = ""
        Me.StatusBar._ARK_ShowNameProgram = False
        Me.StatusBar.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.StatusBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.StatusBar.Location = New System.Drawing.Point(100, 433)
        Me.StatusBar.Name = "BarraEstadoTranspuesto"
        Me.StatusBar.Size = New System.Drawing.Size(479, 21)
        Me.StatusBar.SizingGrip = True
        Me.StatusBar.TabIndex = 5
        '
        'TopBand
        '
        Me.TopBand.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TopBand.BackColor2 = System.Drawing.SystemColors.Control
        Me.TopBand.ColorSubTitulo = System.Drawing.Color.Gray
        Me.TopBand.ColorTitulo = System.Drawing.Color.LightGray
        Me.TopBand.Controls.Add(Me.LanguageSelector)
        Me.TopBand.Controls.Add(Me.LineCountBox)
        Me.TopBand.Controls.Add(Me.TextBoxSearch)
        Me.TopBand.Controls.Add(Me.ElevationBox)
        Me.TopBand.Controls.Add(Me.CodeBox)
        Me.TopBand.Descripcion = "En esta ventana podra configurar atravez de una interfaz grafica los diferentes i" & _
            "mportar o exportar los textos que se guardan con el tipo de extension *.dic y ex" & _
            "t"
        Me.TopBand.Dock = System.Windows.Forms.DockStyle.Left
        Me.TopBand.FuenteSubTitulo = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TopBand.FuenteTitulo = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TopBand.GradientMode = EvteTro.BandaSuperior.LinearGradientMode.Horizontal
        Me.TopBand.ImagenLateral = CType(resources.GetObject("BdSuperior.ImagenLateral"), System.Drawing.Image)
        Me.TopBand.Location = New System.Drawing.Point(0, 0)
        Me.TopBand.MargenX = 20.0!
        Me.TopBand.Margin = New System.Windows.Forms.Padding(0)
        Me.TopBand.Name = "BdSuperior"
        Me.TopBand.Orientacion = EvteTro.BandaSuperior.Orientado.Vertical
        Me.TopBand.SituacionImagenes = New System.Drawing.Point(0, 0)
        Me.TopBand.Size = New System.Drawing.Size(100, 454)
        Me.TopBand.TabIndex = 4
        Me.TopBand.Titulo = "Importación de Texto"
        '
        'LanguageSelector
        '
        Me.LanguageSelector.BackgroundImage = CType(resources.GetObject("Idiomas1.BackgroundImage"), System.Drawing.Image)
        Me.LanguageSelector.Location = New System.Drawing.Point(12, 8)
        Me.LanguageSelector.Name = "Idiomas1"
        Me.LanguageSelector.Size = New System.Drawing.Size(20, 14)
        Me.LanguageSelector.TabIndex = 4
        Me.LanguageSelector.TabStop = False
        '
        'LineCountBox
        '
        Me.LineCountBox._ARK_IncrementoSlider = CType(0.1, Single)
        Me.LineCountBox._ARK_MaximunValue = 0.0!
        Me.LineCountBox._ARK_MinimunValue = 0.0!
        Me.LineCountBox._ARK_Numero_Decimales = 2
        Me.LineCountBox._ARK_Slider = False
        Me.LineCountBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Entero
        Me.LineCountBox._ARK_Varias_Fuentes = False
        Me.LineCountBox.Location = New System.Drawing.Point(72, 136)
        Me.LineCountBox.Name = "TextBox20"
        Me.LineCountBox.Size = New System.Drawing.Size(14, 20)
        Me.LineCountBox.TabIndex = 3
        Me.LineCountBox.Text = ""
        Me.LineCountBox.Visible = False
        '
        'TextBoxSearch
        '
        Me.TextBoxSearch._ARK_IncrementoSlider = CType(0.1, Single)
        Me.TextBoxSearch._ARK_MaximunValue = 0.0!
        Me.TextBoxSearch._ARK_MinimunValue = 0.0!
        Me.TextBoxSearch._ARK_Numero_Decimales = 2
        Me.TextBoxSearch._ARK_Slider = False
        Me.TextBoxSearch._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Decimal
        Me.TextBoxSearch._ARK_Varias_Fuentes = False
        Me.TextBoxSearch.Location = New System.Drawing.Point(52, 136)
        Me.TextBoxSearch.Name = "TextBox21"
        Me.TextBoxSearch.Size = New System.Drawing.Size(14, 20)
        Me.TextBoxSearch.TabIndex = 2
        Me.TextBoxSearch.Text = ""
        Me.TextBoxSearch.Visible = False
        '
        'ElevationBox
        '
        Me.ElevationBox._ARK_IncrementoSlider = CType(0.1, Single)
        Me.ElevationBox._ARK_MaximunValue = 0.0!
        Me.ElevationBox._ARK_MinimunValue = 0.0!
        Me.ElevationBox._ARK_Numero_Decimales = 2
        Me.ElevationBox._ARK_Slider = False
        Me.ElevationBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Decimal
        Me.ElevationBox._ARK_Varias_Fuentes = False
        Me.ElevationBox.Location = New System.Drawing.Point(32, 136)
        Me.ElevationBox.Name = "TextBox22"
        Me.ElevationBox.Size = New System.Drawing.Size(14, 20)
        Me.ElevationBox.TabIndex = 1
        Me.ElevationBox.Text = ""
        Me.ElevationBox.Visible = False
        '
        'CodeBox
        '
        Me.CodeBox._ARK_IncrementoSlider = CType(0.1, Single)
        Me.CodeBox._ARK_MaximunValue = 0.0!
        Me.CodeBox._ARK_MinimunValue = 0.0!
        Me.CodeBox._ARK_Numero_Decimales = 2
        Me.CodeBox._ARK_Slider = False
        Me.CodeBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Decimal
        Me.CodeBox._ARK_Varias_Fuentes = False
        Me.CodeBox.Location = New System.Drawing.Point(12, 136)
        Me.CodeBox.Name = "TextBox19"
        Me.CodeBox.Size = New System.Drawing.Size(14, 20)
        Me.CodeBox.TabIndex = 0
        Me.CodeBox.Text = ""
        Me.CodeBox.Visible = False
        '
        'MainTabs
        '
        Me.MainTabs.Controls.Add(Me.SecondTab2)
        Me.MainTabs.Controls.Add(Me.LastTab)
        Me.MainTabs.Location = New System.Drawing.Point(9, 7)
        Me.MainTabs.Name = "pcTabs"
        Me.MainTabs.SelectedIndex = 0
        Me.MainTabs.Size = New System.Drawing.Size(438, 344)
        Me.MainTabs.TabIndex = 1
        '
        'SecondTab2
        '
        Me.SecondTab2.Controls.Add(Me.ZoomGroup)
        Me.SecondTab2.Controls.Add(Me.ActionGroup)
        Me.SecondTab2.Location = New System.Drawing.Point(4, 22)
        Me.SecondTab2.Name = "PageCarac"
        Me.SecondTab2.Padding = New System.Windows.Forms.Padding(3)
        Me.SecondTab2.Size = New System.Drawing.Size(430, 318)
        Me.SecondTab2.TabIndex = 0
        Me.SecondTab2.Text = "Exportación Web"
        Me.SecondTab2.UseVisualStyleBackColor = True
        '
        'LastTab
        '
        Me.LastTab.Controls.Add(Me.MessageLabel3)
        Me.LastTab.Controls.Add(Me.LabelFooter)
        Me.LastTab.Controls.Add(Me.PropertiesStore)
        Me.LastTab.Location = New System.Drawing.Point(4, 22)
        Me.LastTab.Name = "LastTab"
        Me.LastTab.Padding = New System.Windows.Forms.Padding(3)
        Me.LastTab.Size = New System.Drawing.Size(430, 318)
        Me.LastTab.TabIndex = 1
        Me.LastTab.Text = ""
        Me.LastTab.UseVisualStyleBackColor = True
        '
        'Top_Importar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(579, 454)
        Me.Controls.Add(Me.StoreControl)
        Me.Controls.Add(Me.MainTabs2)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.TopBand)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MinimumSize = New System.Drawing.Size(595, 488)
        Me.Name = "Importar"
        Me.Text = "Importar o Exportar"
        Me.FormatGroup.ResumeLayout(False)
        Me.FormatGroup.PerformLayout()
        Me.ContentPanel.ResumeLayout(False)
        Me.BottomPanel.ResumeLayout(False)
        Me.ListPanel.ResumeLayout(False)
        Me.ListPanel.PerformLayout()
        Me.SettingsGroup.ResumeLayout(False)
        Me.ActionGroup.ResumeLayout(False)
        Me.MainTabs2.ResumeLayout(False)
        Me.FirstTab.ResumeLayout(False)
        Me.DetailsGroup.ResumeLayout(False)
        Me.DetailsGroup.PerformLayout()
        Me.SecondTab.ResumeLayout(False)
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        Me.ThirdTab.ResumeLayout(False)
        Me.TabControlMain.ResumeLayout(False)
        Me.TabPageFirst.ResumeLayout(False)
        Me.DetailGroup.ResumeLayout(False)
        Me.DetailGroup.PerformLayout()
        Me.GroupBox.ResumeLayout(False)
        Me.GroupBox.PerformLayout()
        Me.TabPageSecond.ResumeLayout(False)
        Me.TabPageSecond.PerformLayout()
        Me.ImportTab.ResumeLayout(False)
        Me.ZoomGroup.ResumeLayout(False)
        Me.ZoomGroup.PerformLayout()
        Me.OptionsPanel2.ResumeLayout(False)
        Me.OptionsPanel2.PerformLayout()
        Me.TopBand.ResumeLayout(False)
        Me.TopBand.PerformLayout()
        CType(Me.LanguageSelector, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabs.ResumeLayout(False)
        Me.SecondTab2.ResumeLayout(False)
        Me.LastTab.ResumeLayout(False)
        Me.LastTab.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
