<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Top_Urbaniza
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Top_Urbaniza))
        Me.ParcelGroupBox = New System.Windows.Forms.GroupBox()
        Me.ParcelLabel = New System.Windows.Forms.Label()
        Me.ParcelSelector = New EvteTro.PanelOpciones()
        Me.SizeGroupBox = New System.Windows.Forms.GroupBox()
        Me.WidthLabel = New System.Windows.Forms.Label()
        Me.HeightTextBox = New EvteTro.CasillaTexto()
        Me.RotationUnitLabel = New System.Windows.Forms.Label()
        Me.RotationTextBox = New EvteTro.CasillaTexto()
        Me.RotationLabel = New System.Windows.Forms.Label()
        Me.HeightUnitLabel = New System.Windows.Forms.Label()
        Me.ParcelMessageLabel = New EvteTro.LabelMensaje()
        Me.PlacementGroupBox = New System.Windows.Forms.GroupBox()
        Me.AreaPanel = New System.Windows.Forms.Panel()
        Me.UnitsCheckBox = New EvteTro.CtlCheckBox()
        Me.DrawLabel = New System.Windows.Forms.Label()
        Me.UnitsPanel = New EvteTro.PanelOpciones()
        Me.PlacementPanel = New EvteTro.PanelOpciones()
        Me.AreaLabel = New System.Windows.Forms.Label()
        Me.AreaCheckBox = New EvteTro.CtlCheckBox()
        Me.DrawGroupBox = New System.Windows.Forms.GroupBox()
        Me.NoZCoordinateCheckBox = New EvteTro.CtlCheckBox()
        Me.DirectionPanel = New System.Windows.Forms.Panel()
        Me.DrawMessageLabel = New EvteTro.LabelMensaje()
        Me.DrawLocationPanel = New EvteTro.PanelOpciones()
        Me.DrawPanel = New System.Windows.Forms.Panel()
        Me.ExportFileTextBox = New EvteTro.CasillaTexto()
        Me.ExportFileLabel = New System.Windows.Forms.Label()
        Me.BrowseButton = New System.Windows.Forms.Button()
        Me.DirectionLabel = New System.Windows.Forms.Label()
        Me.CoordinatesCheckBox = New EvteTro.CtlCheckBox()
        Me.DirectionCheckBox = New EvteTro.CtlCheckBox()
        Me.MainTabControl = New System.Windows.Forms.TabControl()
        Me.ParcelTabPage = New System.Windows.Forms.TabPage()
        Me.AnglesGroupBox = New System.Windows.Forms.GroupBox()
        Me.AnglesLabel = New System.Windows.Forms.Label()
        Me.AnglesFormatPanel = New EvteTro.PanelOpciones()
        Me.PlacementTabPage = New System.Windows.Forms.TabPage()
        Me.DrawTabPage = New System.Windows.Forms.TabPage()
        Me.DataTabPage = New System.Windows.Forms.TabPage()
        Me.DataGroupBox = New System.Windows.Forms.GroupBox()
        Me.DeleteLineCheckBox = New EvteTro.CtlCheckBox()
        Me.LineDataLabel = New EvteTro.LabelMensaje()
        Me.PointsHintLabel = New System.Windows.Forms.Label()
        Me.PointsDataLabel = New EvteTro.LabelMensaje()
        Me.SeparationUnitLabel = New System.Windows.Forms.Label()
        Me.SeparationTextBox = New EvteTro.CasillaTexto()
        Me.SeparationLabel = New System.Windows.Forms.Label()
        Me.OrientationLabel = New System.Windows.Forms.Label()
        Me.OrientationPanel = New EvteTro.PanelOpciones()
        Me.BottomPanel = New EvteTro.PanelOpciones()
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.TopPanel = New EvteTro.PanelOpciones()
        Me.MessageLabel = New EvteTro.LabelMensaje()
        Me.StatusBar = New EvteTro.BarraEstado()
        Me.HeaderBand = New EvteTro.BandaSuperior()
        Me.LanguagesControl = New EvteTro.Idiomas(Me.components)
        Me.StorageControl = New EvteTro.Almacen()
        Me.ParcelGroupBox.SuspendLayout()
        Me.SizeGroupBox.SuspendLayout()
        Me.PlacementGroupBox.SuspendLayout()
        Me.AreaPanel.SuspendLayout()
        Me.DrawGroupBox.SuspendLayout()
        Me.DirectionPanel.SuspendLayout()
        Me.DrawPanel.SuspendLayout()
        Me.MainTabControl.SuspendLayout()
        Me.ParcelTabPage.SuspendLayout()
        Me.AnglesGroupBox.SuspendLayout()
        Me.PlacementTabPage.SuspendLayout()
        Me.DrawTabPage.SuspendLayout()
        Me.DataTabPage.SuspendLayout()
        Me.DataGroupBox.SuspendLayout()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HeaderBand.SuspendLayout()
        CType(Me.LanguagesControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ParcelGroupBox
        '
        Me.ParcelGroupBox.Controls.Add(Me.ParcelLabel)
        Me.ParcelGroupBox.Controls.Add(Me.ParcelSelector)
        Me.ParcelGroupBox.Location = New System.Drawing.Point(6, 6)
        Me.ParcelGroupBox.Name = "ParcelGroupBox"
        Me.ParcelGroupBox.Size = New System.Drawing.Size(322, 95)
        Me.ParcelGroupBox.TabIndex = 4
        Me.ParcelGroupBox.TabStop = False
        Me.ParcelGroupBox.Text = "Universal"
        '
        'ParcelLabel
        '
        Me.ParcelLabel.AutoSize = True
        Me.ParcelLabel.Location = New System.Drawing.Point(17, 28)
        Me.ParcelLabel.Name = "ParcelLabel"
        Me.ParcelLabel.Size = New System.Drawing.Size(223, 13)
        Me.ParcelLabel.TabIndex = 20
        Me.ParcelLabel.Text = "Piscina prefabricada, Zona Arcilloza, Zona ..."
        '
        'ParcelSelector
        '
        Me.ParcelSelector._ARK_AnchoControles = 200
        Me.ParcelSelector._ARK_MultiSelect = False
        Me.ParcelSelector._ARK_Ordenar = False
        Me.ParcelSelector._ARK_Origen = EvteTro.PanelOpciones.Origen.Codigo
        Me.ParcelSelector._ARK_padding = New System.Windows.Forms.Padding(0, 0, 30, 0)
        Me.ParcelSelector._ARK_Path = "Elemento"
        Me.ParcelSelector._ARK_PuedoBorrar = False
        Me.ParcelSelector._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.Lista
        Me.ParcelSelector._ARK_UsarClavesRegistro = False
        Me.ParcelSelector._ARK_Varias_Fuentes = False
        Me.ParcelSelector.Location = New System.Drawing.Point(20, 53)
        Me.ParcelSelector.Margin = New System.Windows.Forms.Padding(2)
        Me.ParcelSelector.Name = "ParcelSelector"
        Me.ParcelSelector.Size = New System.Drawing.Size(291, 28)
        Me.ParcelSelector.TabIndex = 19
        Me.ParcelSelector.Tag = ""
        '
        'SizeGroupBox
        '
        Me.SizeGroupBox.Controls.Add(Me.WidthLabel)
        Me.SizeGroupBox.Controls.Add(Me.HeightTextBox)
        Me.SizeGroupBox.Controls.Add(Me.RotationUnitLabel)
        Me.SizeGroupBox.Controls.Add(Me.RotationTextBox)
        Me.SizeGroupBox.Controls.Add(Me.RotationLabel)
        Me.SizeGroupBox.Controls.Add(Me.HeightUnitLabel)
        Me.SizeGroupBox.Controls.Add(Me.ParcelMessageLabel)
        Me.SizeGroupBox.Location = New System.Drawing.Point(6, 107)
        Me.SizeGroupBox.Name = "SizeGroupBox"
        Me.SizeGroupBox.Size = New System.Drawing.Size(322, 127)
        Me.SizeGroupBox.TabIndex = 5
        Me.SizeGroupBox.TabStop = False
        Me.SizeGroupBox.Text = "Decorado del Plano"
        '
        'WidthLabel
        '
        Me.WidthLabel.AutoSize = True
        Me.WidthLabel.Location = New System.Drawing.Point(66, 72)
        Me.WidthLabel.Name = "WidthLabel"
        Me.WidthLabel.Size = New System.Drawing.Size(80, 13)
        Me.WidthLabel.TabIndex = 30
        Me.WidthLabel.Text = "Altura textos:"
        '
        'HeightTextBox
        '
        Me.HeightTextBox._ARK_IncrementoSlider = 0.1!
        Me.HeightTextBox._ARK_MaximunValue = 0!
        Me.HeightTextBox._ARK_MinimunValue = 0!
        Me.HeightTextBox._ARK_Numero_Decimales = 2
        Me.HeightTextBox._ARK_Slider = False
        Me.HeightTextBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Numerico
        Me.HeightTextBox._ARK_Varias_Fuentes = False
        Me.HeightTextBox.Location = New System.Drawing.Point(152, 69)
        Me.HeightTextBox.Name = "HeightTextBox"
        Me.HeightTextBox.Size = New System.Drawing.Size(40, 20)
        Me.HeightTextBox.TabIndex = 1
        Me.HeightTextBox.Text = "30"
        '
        'RotationUnitLabel
        '
        Me.RotationUnitLabel.AutoSize = True
        Me.RotationUnitLabel.Location = New System.Drawing.Point(198, 98)
        Me.RotationUnitLabel.Name = "RotationUnitLabel"
        Me.RotationUnitLabel.Size = New System.Drawing.Size(14, 13)
        Me.RotationUnitLabel.TabIndex = 5
        Me.RotationUnitLabel.Text = "m"
        '
        'RotationTextBox
        '
        Me.RotationTextBox._ARK_IncrementoSlider = 0.1!
        Me.RotationTextBox._ARK_MaximunValue = 0!
        Me.RotationTextBox._ARK_MinimunValue = 0!
        Me.RotationTextBox._ARK_Numero_Decimales = 2
        Me.RotationTextBox._ARK_Slider = False
        Me.RotationTextBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Numerico
        Me.RotationTextBox._ARK_Varias_Fuentes = False
        Me.RotationTextBox.Location = New System.Drawing.Point(152, 95)
        Me.RotationTextBox.Name = "RotationTextBox"
        Me.RotationTextBox.Size = New System.Drawing.Size(40, 20)
        Me.RotationTextBox.TabIndex = 4
        Me.RotationTextBox.Text = "1"
        '
        'RotationLabel
        '
        Me.RotationLabel.AutoSize = True
        Me.RotationLabel.Location = New System.Drawing.Point(50, 95)
        Me.RotationLabel.Name = "RotationLabel"
        Me.RotationLabel.Size = New System.Drawing.Size(96, 13)
        Me.RotationLabel.TabIndex = 3
        Me.RotationLabel.Text = "Separación textos:"
        '
        'HeightUnitLabel
        '
        Me.HeightUnitLabel.AutoSize = True
        Me.HeightUnitLabel.Location = New System.Drawing.Point(197, 72)
        Me.HeightUnitLabel.Name = "HeightUnitLabel"
        Me.HeightUnitLabel.Size = New System.Drawing.Size(41, 13)
        Me.HeightUnitLabel.TabIndex = 2
        Me.HeightUnitLabel.Text = "Altura:"
        '
        'ParcelMessageLabel
        '
        Me.ParcelMessageLabel._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Opcion
        Me.ParcelMessageLabel._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Elemento
        Me.ParcelMessageLabel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ParcelMessageLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ParcelMessageLabel.FlatAppearance.BorderSize = 0
        Me.ParcelMessageLabel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ParcelMessageLabel.Image = CType(resources.GetObject("ParcelMessageLabel.Image"), System.Drawing.Image)
        Me.ParcelMessageLabel.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ParcelMessageLabel.Location = New System.Drawing.Point(9, 19)
        Me.ParcelMessageLabel.Name = "ParcelMessageLabel"
        Me.ParcelMessageLabel.Size = New System.Drawing.Size(302, 47)
        Me.ParcelMessageLabel.TabIndex = 29
        Me.ParcelMessageLabel.Text = "Editando el fichero Autocad justo encima del recinto, esto mantendrá los decorados" & _
            " en sus Layer"
        Me.ParcelMessageLabel.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ParcelMessageLabel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ParcelMessageLabel.UseVisualStyleBackColor = True
        '
        'PlacementGroupBox
        '
        Me.PlacementGroupBox.Controls.Add(Me.AreaPanel)
        Me.PlacementGroupBox.Controls.Add(Me.AreaCheckBox)
        Me.PlacementGroupBox.Location = New System.Drawing.Point(7, 7)
        Me.PlacementGroupBox.Name = "PlacementGroupBox"
        Me.PlacementGroupBox.Size = New System.Drawing.Size(311, 311)
        Me.PlacementGroupBox.TabIndex = 6
        Me.PlacementGroupBox.TabStop = False
        Me.PlacementGroupBox.Text = "Decorado del Plano de Autocad"
        '
        'AreaPanel
        '
        Me.AreaPanel.Controls.Add(Me.UnitsCheckBox)
        Me.AreaPanel.Controls.Add(Me.DrawLabel)
        Me.AreaPanel.Controls.Add(Me.UnitsPanel)
        Me.AreaPanel.Controls.Add(Me.PlacementPanel)
        Me.AreaPanel.Controls.Add(Me.AreaLabel)
        Me.AreaPanel.Location = New System.Drawing.Point(31, 53)
        Me.AreaPanel.Name = "AreaPanel"
        Me.AreaPanel.Size = New System.Drawing.Size(269, 248)
        Me.AreaPanel.TabIndex = 22
        '
        'UnitsCheckBox
        '
        Me.UnitsCheckBox._ARK_Varias_Fuentes = False
        Me.UnitsCheckBox.AutoSize = True
        Me.UnitsCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.UnitsCheckBox.ForeColor = System.Drawing.Color.Black
        Me.UnitsCheckBox.Location = New System.Drawing.Point(21, 219)
        Me.UnitsCheckBox.Name = "UnitsCheckBox"
        Me.UnitsCheckBox.Size = New System.Drawing.Size(209, 17)
        Me.UnitsCheckBox.TabIndex = 28
        Me.UnitsCheckBox.Text = "No poner textos en las unidades"
        Me.UnitsCheckBox.UseVisualStyleBackColor = False
        '
        'DrawLabel
        '
        Me.DrawLabel.AutoSize = True
        Me.DrawLabel.Location = New System.Drawing.Point(6, 3)
        Me.DrawLabel.Name = "DrawLabel"
        Me.DrawLabel.Size = New System.Drawing.Size(203, 13)
        Me.DrawLabel.TabIndex = 21
        Me.DrawLabel.Text = "Tipo de Letra del decorado de UNIDADES"
        '
        'UnitsPanel
        '
        Me.UnitsPanel._ARK_AnchoControles = 200
        Me.UnitsPanel._ARK_MultiSelect = False
        Me.UnitsPanel._ARK_Ordenar = False
        Me.UnitsPanel._ARK_Origen = EvteTro.PanelOpciones.Origen.Codigo
        Me.UnitsPanel._ARK_padding = New System.Windows.Forms.Padding(0, 0, 30, 0)
        Me.UnitsPanel._ARK_Path = "Elemento"
        Me.UnitsPanel._ARK_PuedoBorrar = False
        Me.UnitsPanel._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.Lista_Fuentes
        Me.UnitsPanel._ARK_UsarClavesRegistro = False
        Me.UnitsPanel._ARK_Varias_Fuentes = False
        Me.UnitsPanel.AutoScroll = True
        Me.UnitsPanel.Location = New System.Drawing.Point(21, 132)
        Me.UnitsPanel.Margin = New System.Windows.Forms.Padding(2)
        Me.UnitsPanel.Name = "UnitsPanel"
        Me.UnitsPanel.Size = New System.Drawing.Size(235, 82)
        Me.UnitsPanel.TabIndex = 22
        Me.UnitsPanel.Tag = ""
        '
        'PlacementPanel
        '
        Me.PlacementPanel._ARK_AnchoControles = 200
        Me.PlacementPanel._ARK_MultiSelect = False
        Me.PlacementPanel._ARK_Ordenar = False
        Me.PlacementPanel._ARK_Origen = EvteTro.PanelOpciones.Origen.Codigo
        Me.PlacementPanel._ARK_padding = New System.Windows.Forms.Padding(0, 0, 30, 0)
        Me.PlacementPanel._ARK_Path = "Elemento"
        Me.PlacementPanel._ARK_PuedoBorrar = False
        Me.PlacementPanel._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.Lista_Fuentes
        Me.PlacementPanel._ARK_UsarClavesRegistro = False
        Me.PlacementPanel._ARK_Varias_Fuentes = False
        Me.PlacementPanel.AutoScroll = True
        Me.PlacementPanel.Location = New System.Drawing.Point(21, 22)
        Me.PlacementPanel.Margin = New System.Windows.Forms.Padding(2)
        Me.PlacementPanel.Name = "PlacementPanel"
        Me.PlacementPanel.Size = New System.Drawing.Size(235, 81)
        Me.PlacementPanel.TabIndex = 20
        Me.PlacementPanel.Tag = ""
        '
        'AreaLabel
        '
        Me.AreaLabel.Location = New System.Drawing.Point(6, 111)
        Me.AreaLabel.Name = "AreaLabel"
        Me.AreaLabel.Size = New System.Drawing.Size(235, 19)
        Me.AreaLabel.TabIndex = 27
        Me.AreaLabel.Text = "Tipo de Letra del decorado de SUPERFICIE"
        '
        'AreaCheckBox
        '
        Me.AreaCheckBox._ARK_Varias_Fuentes = False
        Me.AreaCheckBox.AutoSize = True
        Me.AreaCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.AreaCheckBox.ForeColor = System.Drawing.Color.Black
        Me.AreaCheckBox.Location = New System.Drawing.Point(19, 27)
        Me.AreaCheckBox.Name = "AreaCheckBox"
        Me.AreaCheckBox.Size = New System.Drawing.Size(162, 17)
        Me.AreaCheckBox.TabIndex = 0
        Me.AreaCheckBox.Text = "Ponder decorados Autocad"
        Me.AreaCheckBox.UseVisualStyleBackColor = False
        '
        'DrawGroupBox
        '
        Me.DrawGroupBox.Controls.Add(Me.NoZCoordinateCheckBox)
        Me.DrawGroupBox.Controls.Add(Me.DirectionPanel)
        Me.DrawGroupBox.Controls.Add(Me.CoordinatesCheckBox)
        Me.DrawGroupBox.Controls.Add(Me.DirectionCheckBox)
        Me.DrawGroupBox.Location = New System.Drawing.Point(7, 7)
        Me.DrawGroupBox.Name = "DrawGroupBox"
        Me.DrawGroupBox.Size = New System.Drawing.Size(320, 318)
        Me.DrawGroupBox.TabIndex = 7
        Me.DrawGroupBox.TabStop = False
        Me.DrawGroupBox.Text = "Decorado de los datos del recinto"
        '
        'NoZCoordinateCheckBox
        '
        Me.NoZCoordinateCheckBox._ARK_Varias_Fuentes = False
        Me.NoZCoordinateCheckBox.AutoSize = True
        Me.NoZCoordinateCheckBox.Location = New System.Drawing.Point(41, 71)
        Me.NoZCoordinateCheckBox.Name = "NoZCoordinateCheckBox"
        Me.NoZCoordinateCheckBox.Size = New System.Drawing.Size(200, 17)
        Me.NoZCoordinateCheckBox.TabIndex = 27
        Me.NoZCoordinateCheckBox.Text = "Perímetro ..... sin coordenada Z"
        Me.NoZCoordinateCheckBox.UseVisualStyleBackColor = True
        '
        'DirectionPanel
        '
        Me.DirectionPanel.Controls.Add(Me.DrawMessageLabel)
        Me.DirectionPanel.Controls.Add(Me.DrawLocationPanel)
        Me.DirectionPanel.Controls.Add(Me.DrawPanel)
        Me.DirectionPanel.Controls.Add(Me.DirectionLabel)
        Me.DirectionPanel.Location = New System.Drawing.Point(15, 106)
        Me.DirectionPanel.Name = "DirectionPanel"
        Me.DirectionPanel.Size = New System.Drawing.Size(289, 196)
        Me.DirectionPanel.TabIndex = 28
        '
        'DrawMessageLabel
        '
        Me.DrawMessageLabel._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Casilla
        Me.DrawMessageLabel._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Elemento
        Me.DrawMessageLabel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.DrawMessageLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.DrawMessageLabel.FlatAppearance.BorderSize = 0
        Me.DrawMessageLabel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DrawMessageLabel.Image = CType(resources.GetObject("DrawMessageLabel.Image"), System.Drawing.Image)
        Me.DrawMessageLabel.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.DrawMessageLabel.Location = New System.Drawing.Point(6, 143)
        Me.DrawMessageLabel.Name = "DrawMessageLabel"
        Me.DrawMessageLabel.Size = New System.Drawing.Size(268, 50)
        Me.DrawMessageLabel.TabIndex = 30
        Me.DrawMessageLabel.Text = "Si utiliza dos planos el plano por niveles,es decir el plano de la obra, tiene qu" & _
            "e estar en el metros y en el plano detalle en centímetros si no sabe de lo que h" & _
            "ablo pregúnteme"
        Me.DrawMessageLabel.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.DrawMessageLabel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.DrawMessageLabel.UseVisualStyleBackColor = True
        '
        'DrawLocationPanel
        '
        Me.DrawLocationPanel._ARK_AnchoControles = 200
        Me.DrawLocationPanel._ARK_MultiSelect = False
        Me.DrawLocationPanel._ARK_Ordenar = False
        Me.DrawLocationPanel._ARK_Origen = EvteTro.PanelOpciones.Origen.Codigo
        Me.DrawLocationPanel._ARK_padding = New System.Windows.Forms.Padding(0, 0, 30, 0)
        Me.DrawLocationPanel._ARK_Path = "Elemento"
        Me.DrawLocationPanel._ARK_PuedoBorrar = False
        Me.DrawLocationPanel._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.Lista_Fuentes
        Me.DrawLocationPanel._ARK_UsarClavesRegistro = False
        Me.DrawLocationPanel._ARK_Varias_Fuentes = False
        Me.DrawLocationPanel.AutoScroll = True
        Me.DrawLocationPanel.Location = New System.Drawing.Point(14, 24)
        Me.DrawLocationPanel.Margin = New System.Windows.Forms.Padding(2)
        Me.DrawLocationPanel.Name = "DrawLocationPanel"
        Me.DrawLocationPanel.Size = New System.Drawing.Size(232, 52)
        Me.DrawLocationPanel.TabIndex = 21
        Me.DrawLocationPanel.Tag = ""
        '
        'DrawPanel
        '
        Me.DrawPanel.Controls.Add(Me.ExportFileTextBox)
        Me.DrawPanel.Controls.Add(Me.ExportFileLabel)
        Me.DrawPanel.Controls.Add(Me.BrowseButton)
        Me.DrawPanel.Location = New System.Drawing.Point(17, 81)
        Me.DrawPanel.Name = "DrawPanel"
        Me.DrawPanel.Size = New System.Drawing.Size(226, 47)
        Me.DrawPanel.TabIndex = 27
        '
        'ExportFileTextBox
        '
        Me.ExportFileTextBox._ARK_IncrementoSlider = 0.1!
        Me.ExportFileTextBox._ARK_MaximunValue = 0!
        Me.ExportFileTextBox._ARK_MinimunValue = 0!
        Me.ExportFileTextBox._ARK_Numero_Decimales = 2
        Me.ExportFileTextBox._ARK_Slider = False
        Me.ExportFileTextBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Texto
        Me.ExportFileTextBox._ARK_Varias_Fuentes = False
        Me.ExportFileTextBox.Location = New System.Drawing.Point(30, 20)
        Me.ExportFileTextBox.Name = "ExportFileTextBox"
        Me.ExportFileTextBox.Size = New System.Drawing.Size(162, 20)
        Me.ExportFileTextBox.TabIndex = 23
        Me.ExportFileTextBox.Text = ""
        '
        'ExportFileLabel
        '
        Me.ExportFileLabel.AutoSize = True
        Me.ExportFileLabel.Location = New System.Drawing.Point(3, 3)
        Me.ExportFileLabel.Name = "ExportFileLabel"
        Me.ExportFileLabel.Size = New System.Drawing.Size(174, 13)
        Me.ExportFileLabel.TabIndex = 25
        Me.ExportFileLabel.Text = "Archivo para exportar datos:"
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(194, 19)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(27, 22)
        Me.BrowseButton.TabIndex = 24
        Me.BrowseButton.Text = "..."
        Me.BrowseButton.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BrowseButton.UseVisualStyleBackColor = True
        '
        'DirectionLabel
        '
        Me.DirectionLabel.AutoSize = True
        Me.DirectionLabel.Location = New System.Drawing.Point(3, 3)
        Me.DirectionLabel.Name = "DirectionLabel"
        Me.DirectionLabel.Size = New System.Drawing.Size(176, 13)
        Me.DirectionLabel.TabIndex = 22
        Me.DirectionLabel.Text = "Dualización al labrar el archivo DXF"
        '
        'CoordinatesCheckBox
        '
        Me.CoordinatesCheckBox._ARK_Varias_Fuentes = False
        Me.CoordinatesCheckBox.AutoSize = True
        Me.CoordinatesCheckBox.Location = New System.Drawing.Point(20, 48)
        Me.CoordinatesCheckBox.Name = "CoordinatesCheckBox"
        Me.CoordinatesCheckBox.Size = New System.Drawing.Size(164, 17)
        Me.CoordinatesCheckBox.TabIndex = 26
        Me.CoordinatesCheckBox.Text = "Coordenadas de los puntos"
        Me.CoordinatesCheckBox.UseVisualStyleBackColor = True
        '
        'DirectionCheckBox
        '
        Me.DirectionCheckBox._ARK_Varias_Fuentes = False
        Me.DirectionCheckBox.AutoSize = True
        Me.DirectionCheckBox.Location = New System.Drawing.Point(20, 25)
        Me.DirectionCheckBox.Name = "DirectionCheckBox"
        Me.DirectionCheckBox.Size = New System.Drawing.Size(190, 17)
        Me.DirectionCheckBox.TabIndex = 1
        Me.DirectionCheckBox.Text = "Tipo de infomación en el plano "
        Me.DirectionCheckBox.UseVisualStyleBackColor = True
        '
        'MainTabControl
        '
        Me.MainTabControl.Controls.Add(Me.ParcelTabPage)
        Me.MainTabControl.Controls.Add(Me.PlacementTabPage)
        Me.MainTabControl.Controls.Add(Me.DrawTabPage)
        Me.MainTabControl.Controls.Add(Me.DataTabPage)
        Me.MainTabControl.Location = New System.Drawing.Point(106, 39)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedIndex = 0
        Me.MainTabControl.Size = New System.Drawing.Size(342, 360)
        Me.MainTabControl.TabIndex = 29
        '
        'ParcelTabPage
        '
        Me.ParcelTabPage.Controls.Add(Me.AnglesGroupBox)
        Me.ParcelTabPage.Controls.Add(Me.SizeGroupBox)
        Me.ParcelTabPage.Controls.Add(Me.ParcelGroupBox)
        Me.ParcelTabPage.Location = New System.Drawing.Point(4, 22)
        Me.ParcelTabPage.Name = "ParcelTabPage"
        Me.ParcelTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.ParcelTabPage.Size = New System.Drawing.Size(334, 334)
        Me.ParcelTabPage.TabIndex = 0
        Me.ParcelTabPage.Text = "Opciones Generales"
        Me.ParcelTabPage.UseVisualStyleBackColor = True
        '
        'AnglesGroupBox
        '
        Me.AnglesGroupBox.Controls.Add(Me.AnglesLabel)
        Me.AnglesGroupBox.Controls.Add(Me.AnglesFormatPanel)
        Me.AnglesGroupBox.Location = New System.Drawing.Point(6, 241)
        Me.AnglesGroupBox.Name = "AnglesGroupBox"
        Me.AnglesGroupBox.Size = New System.Drawing.Size(321, 83)
        Me.AnglesGroupBox.TabIndex = 6
        Me.AnglesGroupBox.TabStop = False
        Me.AnglesGroupBox.Text = "Formato de los Angulos"
        '
        'AnglesLabel
        '
        Me.AnglesLabel.AutoSize = True
        Me.AnglesLabel.Location = New System.Drawing.Point(17, 39)
        Me.AnglesLabel.Name = "AnglesLabel"
        Me.AnglesLabel.Size = New System.Drawing.Size(48, 13)
        Me.AnglesLabel.TabIndex = 21
        Me.AnglesLabel.Text = "Formato"
        '
        'AnglesFormatPanel
        '
        Me.AnglesFormatPanel._ARK_AnchoControles = 200
        Me.AnglesFormatPanel._ARK_MultiSelect = False
        Me.AnglesFormatPanel._ARK_Ordenar = False
        Me.AnglesFormatPanel._ARK_Origen = EvteTro.PanelOpciones.Origen.Codigo
        Me.AnglesFormatPanel._ARK_padding = New System.Windows.Forms.Padding(0, 0, 30, 0)
        Me.AnglesFormatPanel._ARK_Path = "Elemento"
        Me.AnglesFormatPanel._ARK_PuedoBorrar = False
        Me.AnglesFormatPanel._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.Lista
        Me.AnglesFormatPanel._ARK_UsarClavesRegistro = False
        Me.AnglesFormatPanel._ARK_Varias_Fuentes = False
        Me.AnglesFormatPanel.Location = New System.Drawing.Point(75, 33)
        Me.AnglesFormatPanel.Margin = New System.Windows.Forms.Padding(2)
        Me.AnglesFormatPanel.Name = "AnglesFormatPanel"
        Me.AnglesFormatPanel.Size = New System.Drawing.Size(223, 28)
        Me.AnglesFormatPanel.TabIndex = 20
        Me.AnglesFormatPanel.Tag = ""
        '
        'PlacementTabPage
        '
        Me.PlacementTabPage.Controls.Add(Me.PlacementGroupBox)
        Me.PlacementTabPage.Location = New System.Drawing.Point(4, 22)
        Me.PlacementTabPage.Name = "PlacementTabPage"
        Me.PlacementTabPage.Padding = New System.Windows.Forms.Padding(4)
        Me.PlacementTabPage.Size = New System.Drawing.Size(334, 334)
        Me.PlacementTabPage.TabIndex = 1
        Me.PlacementTabPage.Text = "Decorado del plano"
        Me.PlacementTabPage.UseVisualStyleBackColor = True
        '
        'DrawTabPage
        '
        Me.DrawTabPage.Controls.Add(Me.DrawGroupBox)
        Me.DrawTabPage.Location = New System.Drawing.Point(4, 22)
        Me.DrawTabPage.Name = "DrawTabPage"
        Me.DrawTabPage.Padding = New System.Windows.Forms.Padding(4)
        Me.DrawTabPage.Size = New System.Drawing.Size(334, 334)
        Me.DrawTabPage.TabIndex = 2
        Me.DrawTabPage.Text = "Datos del recinto"
        Me.DrawTabPage.UseVisualStyleBackColor = True
        '
        'DataTabPage
        '
        Me.DataTabPage.Controls.Add(Me.DataGroupBox)
        Me.DataTabPage.Location = New System.Drawing.Point(4, 22)
        Me.DataTabPage.Name = "DataTabPage"
        Me.DataTabPage.Padding = New System.Windows.Forms.Padding(4)
        Me.DataTabPage.Size = New System.Drawing.Size(334, 334)
        Me.DataTabPage.TabIndex = 3
        Me.DataTabPage.Text = "Mensajes del plano"
        Me.DataTabPage.UseVisualStyleBackColor = True
        '
        'DataGroupBox
        '
        Me.DataGroupBox.Controls.Add(Me.DeleteLineCheckBox)
        Me.DataGroupBox.Controls.Add(Me.LineDataLabel)
        Me.DataGroupBox.Controls.Add(Me.PointsHintLabel)
        Me.DataGroupBox.Controls.Add(Me.PointsDataLabel)
        Me.DataGroupBox.Controls.Add(Me.SeparationUnitLabel)
        Me.DataGroupBox.Controls.Add(Me.SeparationTextBox)
        Me.DataGroupBox.Controls.Add(Me.SeparationLabel)
        Me.DataGroupBox.Controls.Add(Me.OrientationLabel)
        Me.DataGroupBox.Controls.Add(Me.OrientationPanel)
        Me.DataGroupBox.Controls.Add(Me.BottomPanel)
        Me.DataGroupBox.Controls.Add(Me.LogoPictureBox)
        Me.DataGroupBox.Controls.Add(Me.TopPanel)
        Me.DataGroupBox.Controls.Add(Me.MessageLabel)
        Me.DataGroupBox.Location = New System.Drawing.Point(7, 7)
        Me.DataGroupBox.Name = "DataGroupBox"
        Me.DataGroupBox.Size = New System.Drawing.Size(320, 319)
        Me.DataGroupBox.TabIndex = 30
        Me.DataGroupBox.TabStop = False
        Me.DataGroupBox.Text = "Opciones de los mensajes del plano"
        '
        'DeleteLineCheckBox
        '
        Me.DeleteLineCheckBox._ARK_Varias_Fuentes = False
        Me.DeleteLineCheckBox.AutoSize = True
        Me.DeleteLineCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.DeleteLineCheckBox.ForeColor = System.Drawing.Color.Black
        Me.DeleteLineCheckBox.Location = New System.Drawing.Point(23, 274)
        Me.DeleteLineCheckBox.Name = "DeleteLineCheckBox"
        Me.DeleteLineCheckBox.Size = New System.Drawing.Size(250, 17)
        Me.DeleteLineCheckBox.TabIndex = 40
        Me.DeleteLineCheckBox.Text = "Borrar los textos existentes en el plano"
        Me.DeleteLineCheckBox.UseVisualStyleBackColor = False
        '
        'LineDataLabel
        '
        Me.LineDataLabel._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Puntero
        Me.LineDataLabel._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Valor
        Me.LineDataLabel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LineDataLabel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LineDataLabel.Image = CType(resources.GetObject("LineDataLabel.Image"), System.Drawing.Image)
        Me.LineDataLabel.Location = New System.Drawing.Point(138, 227)
        Me.LineDataLabel.Name = "LineDataLabel"
        Me.LineDataLabel.Size = New System.Drawing.Size(140, 29)
        Me.LineDataLabel.TabIndex = 39
        Me.LineDataLabel.Text = "poner otro "
        Me.LineDataLabel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LineDataLabel.UseVisualStyleBackColor = True
        '
        'PointsHintLabel
        '
        Me.PointsHintLabel.AutoSize = True
        Me.PointsHintLabel.Location = New System.Drawing.Point(17, 205)
        Me.PointsHintLabel.Name = "PointsHintLabel"
        Me.PointsHintLabel.Size = New System.Drawing.Size(216, 13)
        Me.PointsHintLabel.TabIndex = 38
        Me.PointsHintLabel.Text = "Mensaje al final de las líneas del PLANO:"
        '
        'PointsDataLabel
        '
        Me.PointsDataLabel._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Puntero
        Me.PointsDataLabel._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Valor
        Me.PointsDataLabel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PointsDataLabel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PointsDataLabel.Image = CType(resources.GetObject("PointsDataLabel.Image"), System.Drawing.Image)
        Me.PointsDataLabel.Location = New System.Drawing.Point(23, 227)
        Me.PointsDataLabel.Name = "PointsDataLabel"
        Me.PointsDataLabel.Size = New System.Drawing.Size(98, 29)
        Me.PointsDataLabel.TabIndex = 37
        Me.PointsDataLabel.Text = "Línea"
        Me.PointsDataLabel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.PointsDataLabel.UseVisualStyleBackColor = True
        '
        'SeparationUnitLabel
        '
        Me.SeparationUnitLabel.AutoSize = True
        Me.SeparationUnitLabel.Location = New System.Drawing.Point(237, 143)
        Me.SeparationUnitLabel.Name = "SeparationUnitLabel"
        Me.SeparationUnitLabel.Size = New System.Drawing.Size(41, 13)
        Me.SeparationUnitLabel.TabIndex = 33
        Me.SeparationUnitLabel.Text = "metros"
        '
        'SeparationTextBox
        '
        Me.SeparationTextBox._ARK_IncrementoSlider = 0.1!
        Me.SeparationTextBox._ARK_MaximunValue = 0!
        Me.SeparationTextBox._ARK_MinimunValue = 0!
        Me.SeparationTextBox._ARK_Numero_Decimales = 2
        Me.SeparationTextBox._ARK_Slider = False
        Me.SeparationTextBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Numerico
        Me.SeparationTextBox._ARK_Varias_Fuentes = False
        Me.SeparationTextBox.Location = New System.Drawing.Point(191, 140)
        Me.SeparationTextBox.Name = "SeparationTextBox"
        Me.SeparationTextBox.Size = New System.Drawing.Size(40, 20)
        Me.SeparationTextBox.TabIndex = 32
        Me.SeparationTextBox.Text = "30.0"
        '
        'SeparationLabel
        '
        Me.SeparationLabel.AutoSize = True
        Me.SeparationLabel.Location = New System.Drawing.Point(17, 143)
        Me.SeparationLabel.Name = "SeparationLabel"
        Me.SeparationLabel.Size = New System.Drawing.Size(168, 13)
        Me.SeparationLabel.TabIndex = 31
        Me.SeparationLabel.Text = "Altura de los textos de este Grupo:"
        '
        'OrientationLabel
        '
        Me.OrientationLabel.AutoSize = True
        Me.OrientationLabel.Location = New System.Drawing.Point(17, 172)
        Me.OrientationLabel.Name = "OrientationLabel"
        Me.OrientationLabel.Size = New System.Drawing.Size(126, 13)
        Me.OrientationLabel.TabIndex = 30
        Me.OrientationLabel.Text = "Estilo de líneas de textos:"
        '
        'OrientationPanel
        '
        Me.OrientationPanel._ARK_AnchoControles = 200
        Me.OrientationPanel._ARK_MultiSelect = False
        Me.OrientationPanel._ARK_Ordenar = False
        Me.OrientationPanel._ARK_Origen = EvteTro.PanelOpciones.Origen.Codigo
        Me.OrientationPanel._ARK_padding = New System.Windows.Forms.Padding(0, 0, 30, 0)
        Me.OrientationPanel._ARK_Path = "Elemento"
        Me.OrientationPanel._ARK_PuedoBorrar = False
        Me.OrientationPanel._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.Lista
        Me.OrientationPanel._ARK_UsarClavesRegistro = False
        Me.OrientationPanel._ARK_Varias_Fuentes = False
        Me.OrientationPanel.Location = New System.Drawing.Point(150, 165)
        Me.OrientationPanel.Margin = New System.Windows.Forms.Padding(2)
        Me.OrientationPanel.Name = "OrientationPanel"
        Me.OrientationPanel.Size = New System.Drawing.Size(128, 28)
        Me.OrientationPanel.TabIndex = 29
        Me.OrientationPanel.Tag = ""
        '
        'BottomPanel
        '
        Me.BottomPanel._ARK_AnchoControles = 200
        Me.BottomPanel._ARK_MultiSelect = False
        Me.BottomPanel._ARK_Ordenar = False
        Me.BottomPanel._ARK_Origen = EvteTro.PanelOpciones.Origen.Codigo
        Me.BottomPanel._ARK_padding = New System.Windows.Forms.Padding(0, 0, 30, 0)
        Me.BottomPanel._ARK_Path = "Elemento"
        Me.BottomPanel._ARK_PuedoBorrar = False
        Me.BottomPanel._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.Lista
        Me.BottomPanel._ARK_UsarClavesRegistro = False
        Me.BottomPanel._ARK_Varias_Fuentes = False
        Me.BottomPanel.Location = New System.Drawing.Point(98, 100)
        Me.BottomPanel.Margin = New System.Windows.Forms.Padding(2)
        Me.BottomPanel.Name = "BottomPanel"
        Me.BottomPanel.Size = New System.Drawing.Size(125, 28)
        Me.BottomPanel.TabIndex = 21
        Me.BottomPanel.Tag = ""
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LogoPictureBox.Location = New System.Drawing.Point(20, 92)
        Me.LogoPictureBox.Name = "LogoPictureBox"
        Me.LogoPictureBox.Size = New System.Drawing.Size(268, 2)
        Me.LogoPictureBox.TabIndex = 2
        Me.LogoPictureBox.TabStop = False
        '
        'TopPanel
        '
        Me.TopPanel._ARK_AnchoControles = 200
        Me.TopPanel._ARK_MultiSelect = False
        Me.TopPanel._ARK_Ordenar = False
        Me.TopPanel._ARK_Origen = EvteTro.PanelOpciones.Origen.Codigo
        Me.TopPanel._ARK_padding = New System.Windows.Forms.Padding(0, 0, 30, 0)
        Me.TopPanel._ARK_Path = "Elemento"
        Me.TopPanel._ARK_PuedoBorrar = False
        Me.TopPanel._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.Lista
        Me.TopPanel._ARK_UsarClavesRegistro = False
        Me.TopPanel._ARK_Varias_Fuentes = False
        Me.TopPanel.Location = New System.Drawing.Point(98, 58)
        Me.TopPanel.Margin = New System.Windows.Forms.Padding(2)
        Me.TopPanel.Name = "TopPanel"
        Me.TopPanel.Size = New System.Drawing.Size(125, 28)
        Me.TopPanel.TabIndex = 20
        Me.TopPanel.Tag = ""
        '
        'MessageLabel
        '
        Me.MessageLabel._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Opcion
        Me.MessageLabel._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Elemento
        Me.MessageLabel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.MessageLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.MessageLabel.FlatAppearance.BorderSize = 0
        Me.MessageLabel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MessageLabel.Image = CType(resources.GetObject("MessageLabel.Image"), System.Drawing.Image)
        Me.MessageLabel.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.MessageLabel.Location = New System.Drawing.Point(18, 19)
        Me.MessageLabel.Name = "MessageLabel"
        Me.MessageLabel.Size = New System.Drawing.Size(270, 39)
        Me.MessageLabel.TabIndex = 28
        Me.MessageLabel.Text = "Si modifica estos textos, tenga en cuenta que si no cabe el texto en el PLANO, suc" & _
            "ederán cosas raras."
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
        Me.StatusBar.Location = New System.Drawing.Point(100, 413)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Size = New System.Drawing.Size(357, 21)
        Me.StatusBar.SizingGrip = True
        Me.StatusBar.TabIndex = 3
        '
        'HeaderBand
        '
        Me.HeaderBand.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.HeaderBand.BackColor2 = System.Drawing.SystemColors.Control
        Me.HeaderBand.ColorSubTitulo = System.Drawing.Color.Gray
        Me.HeaderBand.ColorTitulo = System.Drawing.Color.LightGray
        Me.HeaderBand.Controls.Add(Me.LanguagesControl)
        Me.HeaderBand.Descripcion = "Contorno de la Urbanización.  Elegir una Piscina y unas zonas verdes"
        Me.HeaderBand.Dock = System.Windows.Forms.DockStyle.Left
        Me.HeaderBand.FuenteSubTitulo = New System.Drawing.Font("Tahoma", 10.0!)
        Me.HeaderBand.FuenteTitulo = New System.Drawing.Font("Arial MT Condensed Light", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeaderBand.GradientMode = EvteTro.BandaSuperior.LinearGradientMode.Horizontal
        Me.HeaderBand.ImagenLateral = CType(resources.GetObject("HeaderBand.ImagenLateral"), System.Drawing.Image)
        Me.HeaderBand.Location = New System.Drawing.Point(0, 0)
        Me.HeaderBand.MargenX = 20.0!
        Me.HeaderBand.Margin = New System.Windows.Forms.Padding(0)
        Me.HeaderBand.Name = "HeaderBand"
        Me.HeaderBand.Orientacion = EvteTro.BandaSuperior.Orientado.Horizontal
        Me.HeaderBand.SituacionImagenes = New System.Drawing.Point(0, 0)
        Me.HeaderBand.Size = New System.Drawing.Size(100, 434)
        Me.HeaderBand.TabIndex = 2
        Me.HeaderBand.Titulo = "Contorno de la urbanización"
        '
        'LanguagesControl
        '
        Me.LanguagesControl.BackgroundImage = CType(resources.GetObject("LanguagesControl.BackgroundImage"), System.Drawing.Image)
        Me.LanguagesControl.Location = New System.Drawing.Point(7, 7)
        Me.LanguagesControl.Name = "LanguagesControl"
        Me.LanguagesControl.Size = New System.Drawing.Size(20, 14)
        Me.LanguagesControl.TabIndex = 0
        Me.LanguagesControl.TabStop = False
        '
        'StorageControl
        '
        Me.StorageControl._ARK_Almacen = "X64AlturasParcela230Cot225"
        Me.StorageControl._ARK_AlmacenGeneral = Nothing
        Me.StorageControl._ARK_Automatico = True
        Me.StorageControl._ARK_BotonBorrar = True
        Me.StorageControl._ARK_BotonBorrarGeneral = False
        Me.StorageControl._ARK_BotonExportar = False
        Me.StorageControl._ARK_BotonGuardar = True
        Me.StorageControl._ARK_BotonImportar = False
        Me.StorageControl._ARK_BotonResetear = True
        Me.StorageControl._ARK_DirRegistro = "\ObreTro\Plano"
        Me.StorageControl._ARK_DirRegistroGeneral = "\OBRETRO"
        Me.StorageControl._ARK_GuardarAutomatico = True
        Me.StorageControl._ARK_MensajeActualizar = True
        Me.StorageControl._ARK_ModoListBox = False
        Me.StorageControl._ARK_Titular = "Datos de la Parcela"
        Me.StorageControl.AutoSize = True
        Me.StorageControl.Location = New System.Drawing.Point(107, 4)
        Me.StorageControl.Margin = New System.Windows.Forms.Padding(2)
        Me.StorageControl.Name = "StorageControl"
        Me.StorageControl.Size = New System.Drawing.Size(348, 28)
        Me.StorageControl.TabIndex = 30
        '
        'Top_Urbaniza
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(457, 434)
        Me.Controls.Add(Me.StorageControl)
        Me.Controls.Add(Me.MainTabControl)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.HeaderBand)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MinimumSize = New System.Drawing.Size(473, 468)
        Me.Name = "Top_Urbaniza"
        Me.Text = "Editar opciones del plano de contorno de la Urbanización"
        Me.ParcelGroupBox.ResumeLayout(False)
        Me.ParcelGroupBox.PerformLayout()
        Me.SizeGroupBox.ResumeLayout(False)
        Me.SizeGroupBox.PerformLayout()
        Me.PlacementGroupBox.ResumeLayout(False)
        Me.PlacementGroupBox.PerformLayout()
        Me.AreaPanel.ResumeLayout(False)
        Me.AreaPanel.PerformLayout()
        Me.DrawGroupBox.ResumeLayout(False)
        Me.DrawGroupBox.PerformLayout()
        Me.DirectionPanel.ResumeLayout(False)
        Me.DirectionPanel.PerformLayout()
        Me.DrawPanel.ResumeLayout(False)
        Me.DrawPanel.PerformLayout()
        Me.MainTabControl.ResumeLayout(False)
        Me.ParcelTabPage.ResumeLayout(False)
        Me.AnglesGroupBox.ResumeLayout(False)
        Me.AnglesGroupBox.PerformLayout()
        Me.PlacementTabPage.ResumeLayout(False)
        Me.DrawTabPage.ResumeLayout(False)
        Me.DataTabPage.ResumeLayout(False)
        Me.DataGroupBox.ResumeLayout(False)
        Me.DataGroupBox.PerformLayout()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HeaderBand.ResumeLayout(False)
        CType(Me.LanguagesControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusBar As EvteTro.BarraEstado
    Friend WithEvents HeaderBand As EvteTro.BandaSuperior
    Friend WithEvents ParcelGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ParcelLabel As System.Windows.Forms.Label
    Friend WithEvents ParcelSelector As EvteTro.PanelOpciones
    Friend WithEvents SizeGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents RotationUnitLabel As System.Windows.Forms.Label
    Friend WithEvents RotationTextBox As EvteTro.CasillaTexto
    Friend WithEvents RotationLabel As System.Windows.Forms.Label
    Friend WithEvents HeightUnitLabel As System.Windows.Forms.Label
    Friend WithEvents HeightTextBox As EvteTro.CasillaTexto
    Friend WithEvents PlacementGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents PlacementPanel As EvteTro.PanelOpciones
    Friend WithEvents AreaCheckBox As EvteTro.CtlCheckBox
    Friend WithEvents DrawGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents DrawLabel As System.Windows.Forms.Label
    Friend WithEvents DirectionLabel As System.Windows.Forms.Label
    Friend WithEvents DrawLocationPanel As EvteTro.PanelOpciones
    Friend WithEvents DirectionCheckBox As EvteTro.CtlCheckBox
    Friend WithEvents ExportFileLabel As System.Windows.Forms.Label
    Friend WithEvents BrowseButton As System.Windows.Forms.Button
    Friend WithEvents ExportFileTextBox As EvteTro.CasillaTexto
    Friend WithEvents AreaPanel As System.Windows.Forms.Panel
    Friend WithEvents DirectionPanel As System.Windows.Forms.Panel
    Friend WithEvents DrawPanel As System.Windows.Forms.Panel
    Friend WithEvents CoordinatesCheckBox As EvteTro.CtlCheckBox
    Friend WithEvents AreaLabel As System.Windows.Forms.Label
    Friend WithEvents NoZCoordinateCheckBox As EvteTro.CtlCheckBox
    Friend WithEvents MessageLabel As EvteTro.LabelMensaje
    Friend WithEvents UnitsPanel As EvteTro.PanelOpciones
    Friend WithEvents UnitsCheckBox As EvteTro.CtlCheckBox
    Friend WithEvents MainTabControl As System.Windows.Forms.TabControl
    Friend WithEvents ParcelTabPage As System.Windows.Forms.TabPage
    Friend WithEvents PlacementTabPage As System.Windows.Forms.TabPage
    Friend WithEvents DrawTabPage As System.Windows.Forms.TabPage
    Friend WithEvents DataGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents BottomPanel As EvteTro.PanelOpciones
    Friend WithEvents TopPanel As EvteTro.PanelOpciones
    Friend WithEvents OrientationPanel As EvteTro.PanelOpciones
    Friend WithEvents OrientationLabel As System.Windows.Forms.Label
    Friend WithEvents SeparationUnitLabel As System.Windows.Forms.Label
    Friend WithEvents SeparationTextBox As EvteTro.CasillaTexto
    Friend WithEvents SeparationLabel As System.Windows.Forms.Label
    Friend WithEvents PointsHintLabel As System.Windows.Forms.Label
    Friend WithEvents PointsDataLabel As EvteTro.LabelMensaje
    Friend WithEvents LineDataLabel As EvteTro.LabelMensaje
    Friend WithEvents DataTabPage As System.Windows.Forms.TabPage
    Friend WithEvents ParcelMessageLabel As EvteTro.LabelMensaje
    Friend WithEvents DrawMessageLabel As EvteTro.LabelMensaje
    Friend WithEvents DeleteLineCheckBox As EvteTro.CtlCheckBox
    Friend WithEvents WidthLabel As System.Windows.Forms.Label
    Friend WithEvents AnglesGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents AnglesLabel As System.Windows.Forms.Label
    Friend WithEvents AnglesFormatPanel As EvteTro.PanelOpciones
    Friend WithEvents LanguagesControl As EvteTro.Idiomas
    Friend WithEvents StorageControl As EvteTro.Almacen

End Class
