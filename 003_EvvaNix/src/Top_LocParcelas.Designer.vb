<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Top_LocParcelas
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Top_LocParcelas))
        Me.ParcelsGroup = New System.Windows.Forms.GroupBox()
        Me.RemoveSelectedButton = New EvteTro.LabelMensaje()
        Me.ClearListButton = New EvteTro.LabelMensaje()
        Me.AddParcelButton = New EvteTro.LabelMensaje()
        Me.NameTextBox = New EvteTro.CasillaTexto()
        Me.ListCaptionLabel = New System.Windows.Forms.Label()
        Me.ParcelsListBox = New System.Windows.Forms.ListBox()
        Me.SelectFileButton = New System.Windows.Forms.Button()
        Me.FilePathTextBox = New EvteTro.CasillaTexto()
        Me.FileLabel = New System.Windows.Forms.Label()
        Me.OptionsGroup = New System.Windows.Forms.GroupBox()
        Me.ArchiveOptionsLabel = New System.Windows.Forms.Label()
        Me.FileOptionsPanel = New EvteTro.PanelOpciones()
        Me.SelectTemplateButton = New System.Windows.Forms.Button()
        Me.TemplateTextBox = New EvteTro.CasillaTexto()
        Me.FileOnCheck = New System.Windows.Forms.CheckBox()
        Me.ShadowColorSelector = New EvteTro.SelColor()
        Me.TableTitleLabel = New System.Windows.Forms.Label()
        Me.TableTitleTextBox = New EvteTro.CasillaTexto()
        Me.TableHeightLabel = New System.Windows.Forms.Label()
        Me.TableHeightTextBox = New EvteTro.CasillaTexto()
        Me.AreaHeightLabel = New System.Windows.Forms.Label()
        Me.AreaHeightTextBox = New EvteTro.CasillaTexto()
        Me.SeparatorLabelRight = New System.Windows.Forms.Label()
        Me.SeparatorLabelMiddle = New System.Windows.Forms.Label()
        Me.PatternLabel = New System.Windows.Forms.Label()
        Me.RotationTextBox = New EvteTro.CasillaTexto()
        Me.ScaleTextBox = New EvteTro.CasillaTexto()
        Me.PatternTextBox = New EvteTro.CasillaTexto()
        Me.AreaOnCheck = New System.Windows.Forms.CheckBox()
        Me.SelectCheck = New System.Windows.Forms.CheckBox()
        Me.ColorSelector = New EvteTro.SelColor()
        Me.ColorOnCheck = New System.Windows.Forms.CheckBox()
        Me.ThicknessTextBox = New EvteTro.CasillaTexto()
        Me.ThicknessOnCheck = New System.Windows.Forms.CheckBox()
        Me.ShadowOnCheck = New System.Windows.Forms.CheckBox()
        Me.TableOnCheck = New System.Windows.Forms.CheckBox()
        Me.BannerLabel = New EvteTro.LabelMensaje()
        Me.StatusBar = New EvteTro.BarraEstado()
        Me.TopBand = New EvteTro.BandaSuperior()
        Me.LanguageSelector = New EvteTro.Idiomas(Me.components)
        Me.StorageControl = New EvteTro.Almacen()
        Me.ParcelsGroup.SuspendLayout()
        Me.OptionsGroup.SuspendLayout()
        Me.TopBand.SuspendLayout()
        CType(Me.LanguageSelector, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ParcelsGroup
        '
        Me.ParcelsGroup.Controls.Add(Me.RemoveSelectedButton)
        Me.ParcelsGroup.Controls.Add(Me.ClearListButton)
        Me.ParcelsGroup.Controls.Add(Me.AddParcelButton)
        Me.ParcelsGroup.Controls.Add(Me.NameTextBox)
        Me.ParcelsGroup.Controls.Add(Me.ListCaptionLabel)
        Me.ParcelsGroup.Controls.Add(Me.ParcelsListBox)
        Me.ParcelsGroup.Controls.Add(Me.SelectFileButton)
        Me.ParcelsGroup.Controls.Add(Me.FilePathTextBox)
        Me.ParcelsGroup.Controls.Add(Me.FileLabel)
        Me.ParcelsGroup.Location = New System.Drawing.Point(103, 37)
        Me.ParcelsGroup.Name = "GroupBox1"
        Me.ParcelsGroup.Size = New System.Drawing.Size(274, 335)
        Me.ParcelsGroup.TabIndex = 6
        Me.ParcelsGroup.TabStop = False
        Me.ParcelsGroup.Text = "Parcelas"
        '
        'RemoveSelectedButton
        '
        Me.RemoveSelectedButton._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Cuad_Linea_Inteligente
        Me.RemoveSelectedButton._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Boton
        Me.RemoveSelectedButton.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.RemoveSelectedButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.RemoveSelectedButton.Image = CType(resources.GetObject("LabelMensaje3.Image"), System.Drawing.Image)
        Me.RemoveSelectedButton.Location = New System.Drawing.Point(24, 255)
        Me.RemoveSelectedButton.Name = "LabelMensaje3"
        Me.RemoveSelectedButton.Size = New System.Drawing.Size(114, 24)
        Me.RemoveSelectedButton.TabIndex = 34
        Me.RemoveSelectedButton.Text = "Añadir Parcela"
        Me.RemoveSelectedButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RemoveSelectedButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.RemoveSelectedButton.UseVisualStyleBackColor = True
        '
        'ClearListButton
        '
        Me.ClearListButton._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Avance_Automatico
        Me.ClearListButton._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Boton
        Me.ClearListButton.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClearListButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.ClearListButton.Image = CType(resources.GetObject("LabelMensaje2.Image"), System.Drawing.Image)
        Me.ClearListButton.Location = New System.Drawing.Point(164, 255)
        Me.ClearListButton.Name = "LabelMensaje2"
        Me.ClearListButton.Size = New System.Drawing.Size(98, 24)
        Me.ClearListButton.TabIndex = 33
        Me.ClearListButton.Text = "Actualizar"
        Me.ClearListButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ClearListButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ClearListButton.UseVisualStyleBackColor = True
        '
        'AddParcelButton
        '
        Me.AddParcelButton._ARK_FormaControl = EvteTro.LabelMensaje.Forma.MasculinoFemenino
        Me.AddParcelButton._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Boton
        Me.AddParcelButton.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.AddParcelButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddParcelButton.Image = CType(resources.GetObject("AddParcela.Image"), System.Drawing.Image)
        Me.AddParcelButton.Location = New System.Drawing.Point(234, 299)
        Me.AddParcelButton.Name = "AddParcela"
        Me.AddParcelButton.Size = New System.Drawing.Size(28, 24)
        Me.AddParcelButton.TabIndex = 8
        Me.AddParcelButton.UseVisualStyleBackColor = True
        '
        'NameTextBox
        '
        Me.NameTextBox._ARK_IncrementoSlider = CType(0.1!, Single)
        Me.NameTextBox._ARK_MaximunValue = CType(0, Single)
        Me.NameTextBox._ARK_MinimunValue = CType(0, Single)
        Me.NameTextBox._ARK_Numero_Decimales = 2
        Me.NameTextBox._ARK_Slider = False
        Me.NameTextBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Cadena
        Me.NameTextBox._ARK_Varias_Fuentes = False
        Me.NameTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.NameTextBox.Location = New System.Drawing.Point(105, 301)
        Me.NameTextBox.Name = "NomParcela"
        Me.NameTextBox.Size = New System.Drawing.Size(123, 20)
        Me.NameTextBox.TabIndex = 5
        Me.NameTextBox.Text = ""
        '
        'ListCaptionLabel
        '
        Me.ListCaptionLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListCaptionLabel.AutoSize = True
        Me.ListCaptionLabel.Location = New System.Drawing.Point(21, 304)
        Me.ListCaptionLabel.Name = "Label2"
        Me.ListCaptionLabel.Size = New System.Drawing.Size(78, 13)
        Me.ListCaptionLabel.TabIndex = 4
        Me.ListCaptionLabel.Text = "Nombre parcela"
        '
        'ParcelsListBox
        '
        Me.ParcelsListBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ParcelsListBox.FormattingEnabled = True
        Me.ParcelsListBox.IntegralHeight = False
        Me.ParcelsListBox.Location = New System.Drawing.Point(24, 75)
        Me.ParcelsListBox.Name = "Parcelas"
        Me.ParcelsListBox.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ParcelsListBox.Size = New System.Drawing.Size(238, 178)
        Me.ParcelsListBox.TabIndex = 3
        '
        'SelectFileButton
        '
        Me.SelectFileButton.Location = New System.Drawing.Point(232, 48)
        Me.SelectFileButton.Name = "SelArchivo"
        Me.SelectFileButton.Size = New System.Drawing.Size(30, 21)
        Me.SelectFileButton.TabIndex = 2
        Me.SelectFileButton.Text = "..."
        Me.SelectFileButton.UseVisualStyleBackColor = True
        '
        'FilePathTextBox
        '
        Me.FilePathTextBox._ARK_IncrementoSlider = CType(0.1!, Single)
        Me.FilePathTextBox._ARK_MaximunValue = CType(0, Single)
        Me.FilePathTextBox._ARK_MinimunValue = CType(0, Single)
        Me.FilePathTextBox._ARK_Numero_Decimales = 2
        Me.FilePathTextBox._ARK_Slider = False
        Me.FilePathTextBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Cadena
        Me.FilePathTextBox._ARK_Varias_Fuentes = False
        Me.FilePathTextBox.Location = New System.Drawing.Point(40, 49)
        Me.FilePathTextBox.Name = "Archivo"
        Me.FilePathTextBox.Size = New System.Drawing.Size(188, 20)
        Me.FilePathTextBox.TabIndex = 1
        Me.FilePathTextBox.Text = ""
        '
        'FileLabel
        '
        Me.FileLabel.AutoSize = True
        Me.FileLabel.Location = New System.Drawing.Point(21, 31)
        Me.FileLabel.Name = "Label1"
        Me.FileLabel.Size = New System.Drawing.Size(154, 13)
        Me.FileLabel.TabIndex = 0
        Me.FileLabel.Text = "Archivo definición parcelas"
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.ArchiveOptionsLabel)
        Me.OptionsGroup.Controls.Add(Me.FileOptionsPanel)
        Me.OptionsGroup.Controls.Add(Me.SelectTemplateButton)
        Me.OptionsGroup.Controls.Add(Me.TemplateTextBox)
        Me.OptionsGroup.Controls.Add(Me.FileOnCheck)
        Me.OptionsGroup.Controls.Add(Me.ShadowColorSelector)
        Me.OptionsGroup.Controls.Add(Me.TableTitleLabel)
        Me.OptionsGroup.Controls.Add(Me.TableTitleTextBox)
        Me.OptionsGroup.Controls.Add(Me.TableHeightLabel)
        Me.OptionsGroup.Controls.Add(Me.TableHeightTextBox)
        Me.OptionsGroup.Controls.Add(Me.AreaHeightLabel)
        Me.OptionsGroup.Controls.Add(Me.AreaHeightTextBox)
        Me.OptionsGroup.Controls.Add(Me.SeparatorLabelRight)
        Me.OptionsGroup.Controls.Add(Me.SeparatorLabelMiddle)
        Me.OptionsGroup.Controls.Add(Me.PatternLabel)
        Me.OptionsGroup.Controls.Add(Me.RotationTextBox)
        Me.OptionsGroup.Controls.Add(Me.ScaleTextBox)
        Me.OptionsGroup.Controls.Add(Me.PatternTextBox)
        Me.OptionsGroup.Controls.Add(Me.AreaOnCheck)
        Me.OptionsGroup.Controls.Add(Me.SelectCheck)
        Me.OptionsGroup.Controls.Add(Me.ColorSelector)
        Me.OptionsGroup.Controls.Add(Me.ColorOnCheck)
        Me.OptionsGroup.Controls.Add(Me.ThicknessTextBox)
        Me.OptionsGroup.Controls.Add(Me.ThicknessOnCheck)
        Me.OptionsGroup.Controls.Add(Me.ShadowOnCheck)
        Me.OptionsGroup.Controls.Add(Me.TableOnCheck)
        Me.OptionsGroup.Location = New System.Drawing.Point(386, 37)
        Me.OptionsGroup.Name = "GroupBox2"
        Me.OptionsGroup.Size = New System.Drawing.Size(350, 335)
        Me.OptionsGroup.TabIndex = 7
        Me.OptionsGroup.TabStop = False
        Me.OptionsGroup.Text = "Definición área parcelas"
        '
        'ArchiveOptionsLabel
        '
        Me.ArchiveOptionsLabel.AutoSize = True
        Me.ArchiveOptionsLabel.Location = New System.Drawing.Point(51, 305)
        Me.ArchiveOptionsLabel.Name = "Label9"
        Me.ArchiveOptionsLabel.Size = New System.Drawing.Size(128, 13)
        Me.ArchiveOptionsLabel.TabIndex = 41
        Me.ArchiveOptionsLabel.Text = ""
        '
        'FileOptionsPanel
        '
        Me.FileOptionsPanel._ARK_MultiSelect = False
        Me.FileOptionsPanel._ARK_Ordenar = False
        Me.FileOptionsPanel._ARK_Origen = EvteTro.PanelOpciones.Origen.Archivo
        Me.FileOptionsPanel._ARK_padding = New System.Windows.Forms.Padding(0, 0, 20, 0)
        Me.FileOptionsPanel._ARK_Path = ""
        Me.FileOptionsPanel._ARK_PuedoBorrar = False
        Me.FileOptionsPanel._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.Separadores
        Me.FileOptionsPanel._ARK_UsarClavesRegistro = False
        Me.FileOptionsPanel._ARK_Varias_Fuentes = False
        Me.FileOptionsPanel.Location = New System.Drawing.Point(184, 299)
        Me.FileOptionsPanel.Margin = New System.Windows.Forms.Padding(2)
        Me.FileOptionsPanel.Name = "ArchivoºSeparador"
        Me.FileOptionsPanel.Size = New System.Drawing.Size(144, 32)
        Me.FileOptionsPanel.TabIndex = 40
        Me.FileOptionsPanel.Tag = ""
        '
        'SelectTemplateButton
        '
        Me.SelectTemplateButton.Location = New System.Drawing.Point(298, 271)
        Me.SelectTemplateButton.Name = "Button1"
        Me.SelectTemplateButton.Size = New System.Drawing.Size(30, 21)
        Me.SelectTemplateButton.TabIndex = 39
        Me.SelectTemplateButton.Text = "..."
        Me.SelectTemplateButton.UseVisualStyleBackColor = True
        '
        'TemplateTextBox
        '
        Me.TemplateTextBox._ARK_IncrementoSlider = CType(0.1!, Single)
        Me.TemplateTextBox._ARK_MaximunValue = CType(0, Single)
        Me.TemplateTextBox._ARK_MinimunValue = CType(0, Single)
        Me.TemplateTextBox._ARK_Numero_Decimales = 2
        Me.TemplateTextBox._ARK_Slider = False
        Me.TemplateTextBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Cadena
        Me.TemplateTextBox._ARK_Varias_Fuentes = False
        Me.TemplateTextBox.Location = New System.Drawing.Point(142, 272)
        Me.TemplateTextBox.Name = "ArchivoºArchivo"
        Me.TemplateTextBox.Size = New System.Drawing.Size(150, 20)
        Me.TemplateTextBox.TabIndex = 38
        Me.TemplateTextBox.Text = "Chequear"
        '
        'FileOnCheck
        '
        Me.FileOnCheck.AutoSize = True
        Me.FileOnCheck.Location = New System.Drawing.Point(25, 274)
        Me.FileOnCheck.Name = "ArchivoºOn"
        Me.FileOnCheck.Size = New System.Drawing.Size(117, 17)
        Me.FileOnCheck.TabIndex = 37
        Me.FileOnCheck.Text = "Usar archivo datos"
        Me.FileOnCheck.UseVisualStyleBackColor = True
        '
        'ShadowColorSelector
        '
        Me.ShadowColorSelector._ARK_NoMostrarSeleccion = False
        Me.ShadowColorSelector._ARK_Valor = "Gris"
        Me.ShadowColorSelector.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ShadowColorSelector.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ShadowColorSelector.Location = New System.Drawing.Point(217, 30)
        Me.ShadowColorSelector.Name = "Sombrearºcolor"
        Me.ShadowColorSelector.Size = New System.Drawing.Size(111, 17)
        Me.ShadowColorSelector.TabIndex = 36
        '
        'TableTitleLabel
        '
        Me.TableTitleLabel.AutoSize = True
        Me.TableTitleLabel.Location = New System.Drawing.Point(40, 244)
        Me.TableTitleLabel.Name = "Label8"
        Me.TableTitleLabel.Size = New System.Drawing.Size(88, 13)
        Me.TableTitleLabel.TabIndex = 35
        Me.TableTitleLabel.Text = "Altura etiquetas"
        '
        'TableTitleTextBox
        '
        Me.TableTitleTextBox._ARK_IncrementoSlider = CType(0.1!, Single)
        Me.TableTitleTextBox._ARK_MaximunValue = CType(0, Single)
        Me.TableTitleTextBox._ARK_MinimunValue = CType(0, Single)
        Me.TableTitleTextBox._ARK_Numero_Decimales = 2
        Me.TableTitleTextBox._ARK_Slider = False
        Me.TableTitleTextBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Cadena
        Me.TableTitleTextBox._ARK_Varias_Fuentes = False
        Me.TableTitleTextBox.Location = New System.Drawing.Point(142, 241)
        Me.TableTitleTextBox.Name = "tablaºtitulo"
        Me.TableTitleTextBox.Size = New System.Drawing.Size(186, 20)
        Me.TableTitleTextBox.TabIndex = 34
        Me.TableTitleTextBox.Text = "Parcela"
        '
        'TableHeightLabel
        '
        Me.TableHeightLabel.AutoSize = True
        Me.TableHeightLabel.Location = New System.Drawing.Point(204, 217)
        Me.TableHeightLabel.Name = "Label7"
        Me.TableHeightLabel.Size = New System.Drawing.Size(78, 13)
        Me.TableHeightLabel.TabIndex = 33
        Me.TableHeightLabel.Text = "Rotar etiquetas"
        '
        'TableHeightTextBox
        '
        Me.TableHeightTextBox._ARK_IncrementoSlider = CType(0.1!, Single)
        Me.TableHeightTextBox._ARK_MaximunValue = CType(0, Single)
        Me.TableHeightTextBox._ARK_MinimunValue = CType(0, Single)
        Me.TableHeightTextBox._ARK_Numero_Decimales = 2
        Me.TableHeightTextBox._ARK_Slider = False
        Me.TableHeightTextBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Double
        Me.TableHeightTextBox._ARK_Varias_Fuentes = False
        Me.TableHeightTextBox.Location = New System.Drawing.Point(288, 213)
        Me.TableHeightTextBox.Name = "tablaºaltura"
        Me.TableHeightTextBox.Size = New System.Drawing.Size(40, 20)
        Me.TableHeightTextBox.TabIndex = 32
        Me.TableHeightTextBox.Text = "0"
        '
        'AreaHeightLabel
        '
        Me.AreaHeightLabel.AutoSize = True
        Me.AreaHeightLabel.Location = New System.Drawing.Point(204, 185)
        Me.AreaHeightLabel.Name = "Label6"
        Me.AreaHeightLabel.Size = New System.Drawing.Size(78, 13)
        Me.AreaHeightLabel.TabIndex = 18
        Me.AreaHeightLabel.Text = "Rotar etiquetas"
        '
        'AreaHeightTextBox
        '
        Me.AreaHeightTextBox._ARK_IncrementoSlider = CType(0.1!, Single)
        Me.AreaHeightTextBox._ARK_MaximunValue = CType(0, Single)
        Me.AreaHeightTextBox._ARK_MinimunValue = CType(0, Single)
        Me.AreaHeightTextBox._ARK_Numero_Decimales = 2
        Me.AreaHeightTextBox._ARK_Slider = False
        Me.AreaHeightTextBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Double
        Me.AreaHeightTextBox._ARK_Varias_Fuentes = False
        Me.AreaHeightTextBox.Location = New System.Drawing.Point(288, 182)
        Me.AreaHeightTextBox.Name = "areaºaltura"
        Me.AreaHeightTextBox.Size = New System.Drawing.Size(40, 20)
        Me.AreaHeightTextBox.TabIndex = 17
        Me.AreaHeightTextBox.Text = "0"
        '
        'SeparatorLabelRight
        '
        Me.SeparatorLabelRight.AutoSize = True
        Me.SeparatorLabelRight.Location = New System.Drawing.Point(244, 61)
        Me.SeparatorLabelRight.Name = "Label5"
        Me.SeparatorLabelRight.Size = New System.Drawing.Size(43, 13)
        Me.SeparatorLabelRight.TabIndex = 16
        Me.SeparatorLabelRight.Text = "Espesor"
        '
        'SeparatorLabelMiddle
        '
        Me.SeparatorLabelMiddle.AutoSize = True
        Me.SeparatorLabelMiddle.Location = New System.Drawing.Point(161, 61)
        Me.SeparatorLabelMiddle.Name = "Label4"
        Me.SeparatorLabelMiddle.Size = New System.Drawing.Size(42, 13)
        Me.SeparatorLabelMiddle.TabIndex = 15
        Me.SeparatorLabelMiddle.Text = "Altura Z"
        '
        'PatternLabel
        '
        Me.PatternLabel.AutoSize = True
        Me.PatternLabel.Location = New System.Drawing.Point(40, 61)
        Me.PatternLabel.Name = "Label3"
        Me.PatternLabel.Size = New System.Drawing.Size(41, 13)
        Me.PatternLabel.TabIndex = 14
        Me.PatternLabel.Text = "Origen"
        '
        'RotationTextBox
        '
        Me.RotationTextBox._ARK_IncrementoSlider = CType(0.1!, Single)
        Me.RotationTextBox._ARK_MaximunValue = CType(0, Single)
        Me.RotationTextBox._ARK_MinimunValue = CType(0, Single)
        Me.RotationTextBox._ARK_Numero_Decimales = 2
        Me.RotationTextBox._ARK_Slider = False
        Me.RotationTextBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Double
        Me.RotationTextBox._ARK_Varias_Fuentes = False
        Me.RotationTextBox.Location = New System.Drawing.Point(293, 58)
        Me.RotationTextBox.Name = "Sombrearºrotacion"
        Me.RotationTextBox.Size = New System.Drawing.Size(35, 20)
        Me.RotationTextBox.TabIndex = 13
        Me.RotationTextBox.Text = "0"
        '
        'ScaleTextBox
        '
        Me.ScaleTextBox._ARK_IncrementoSlider = CType(0.1!, Single)
        Me.ScaleTextBox._ARK_MaximunValue = CType(0, Single)
        Me.ScaleTextBox._ARK_MinimunValue = CType(0, Single)
        Me.ScaleTextBox._ARK_Numero_Decimales = 2
        Me.ScaleTextBox._ARK_Slider = False
        Me.ScaleTextBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Double
        Me.ScaleTextBox._ARK_Varias_Fuentes = False
        Me.ScaleTextBox.Location = New System.Drawing.Point(203, 58)
        Me.ScaleTextBox.Name = "Sombrearºescala"
        Me.ScaleTextBox.Size = New System.Drawing.Size(35, 20)
        Me.ScaleTextBox.TabIndex = 12
        Me.ScaleTextBox.Text = "0"
        '
        'PatternTextBox
        '
        Me.PatternTextBox._ARK_IncrementoSlider = CType(0.1!, Single)
        Me.PatternTextBox._ARK_MaximunValue = CType(0, Single)
        Me.PatternTextBox._ARK_MinimunValue = CType(0, Single)
        Me.PatternTextBox._ARK_Numero_Decimales = 2
        Me.PatternTextBox._ARK_Slider = False
        Me.PatternTextBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Cadena
        Me.PatternTextBox._ARK_Varias_Fuentes = False
        Me.PatternTextBox.Location = New System.Drawing.Point(87, 58)
        Me.PatternTextBox.Name = "Sombrearºpatron"
        Me.PatternTextBox.Size = New System.Drawing.Size(66, 20)
        Me.PatternTextBox.TabIndex = 11
        Me.PatternTextBox.Text = "Solido"
        '
        'AreaOnCheck
        '
        Me.AreaOnCheck.AutoSize = True
        Me.AreaOnCheck.Location = New System.Drawing.Point(25, 184)
        Me.AreaOnCheck.Name = "areaºon"
        Me.AreaOnCheck.Size = New System.Drawing.Size(98, 17)
        Me.AreaOnCheck.TabIndex = 10
        Me.AreaOnCheck.Text = "Paralelas al área"
        Me.AreaOnCheck.UseVisualStyleBackColor = True
        '
        'SelectCheck
        '
        Me.SelectCheck.AutoSize = True
        Me.SelectCheck.Location = New System.Drawing.Point(25, 153)
        Me.SelectCheck.Name = "Seleccionar"
        Me.SelectCheck.Size = New System.Drawing.Size(293, 17)
        Me.SelectCheck.TabIndex = 9
        Me.SelectCheck.Text = "Forzar relleno dentro de los límites del área parcela"
        Me.SelectCheck.UseVisualStyleBackColor = True
        '
        'ColorSelector
        '
        Me.ColorSelector._ARK_NoMostrarSeleccion = False
        Me.ColorSelector._ARK_Valor = "Negro"
        Me.ColorSelector.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ColorSelector.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ColorSelector.Location = New System.Drawing.Point(266, 93)
        Me.ColorSelector.Name = "colorºcolor"
        Me.ColorSelector.Size = New System.Drawing.Size(62, 17)
        Me.ColorSelector.TabIndex = 8
        '
        'ColorOnCheck
        '
        Me.ColorOnCheck.AutoSize = True
        Me.ColorOnCheck.Location = New System.Drawing.Point(25, 93)
        Me.ColorOnCheck.Name = "colorºon"
        Me.ColorOnCheck.Size = New System.Drawing.Size(235, 17)
        Me.ColorOnCheck.TabIndex = 7
        Me.ColorOnCheck.Text = "Color area parcela (No valido para sombreados)"
        Me.ColorOnCheck.UseVisualStyleBackColor = True
        '
        'ThicknessTextBox
        '
        Me.ThicknessTextBox._ARK_IncrementoSlider = CType(0.1!, Single)
        Me.ThicknessTextBox._ARK_MaximunValue = CType(0, Single)
        Me.ThicknessTextBox._ARK_MinimunValue = CType(0, Single)
        Me.ThicknessTextBox._ARK_Numero_Decimales = 2
        Me.ThicknessTextBox._ARK_Slider = False
        Me.ThicknessTextBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Double
        Me.ThicknessTextBox._ARK_Varias_Fuentes = False
        Me.ThicknessTextBox.Location = New System.Drawing.Point(280, 121)
        Me.ThicknessTextBox.Name = "Espesorºespesor"
        Me.ThicknessTextBox.Size = New System.Drawing.Size(48, 20)
        Me.ThicknessTextBox.TabIndex = 6
        Me.ThicknessTextBox.Text = "0.5"
        '
        'ThicknessOnCheck
        '
        Me.ThicknessOnCheck.AutoSize = True
        Me.ThicknessOnCheck.Location = New System.Drawing.Point(25, 123)
        Me.ThicknessOnCheck.Name = "Espesorºon"
        Me.ThicknessOnCheck.Size = New System.Drawing.Size(249, 17)
        Me.ThicknessOnCheck.TabIndex = 2
        Me.ThicknessOnCheck.Text = "Escala rayado. 0 ó 1 para pros sin escala alguna"
        Me.ThicknessOnCheck.UseVisualStyleBackColor = True
        '
        'ShadowOnCheck
        '
        Me.ShadowOnCheck.AutoSize = True
        Me.ShadowOnCheck.Location = New System.Drawing.Point(25, 30)
        Me.ShadowOnCheck.Name = "Sombrearºon"
        Me.ShadowOnCheck.Size = New System.Drawing.Size(186, 17)
        Me.ShadowOnCheck.TabIndex = 1
        Me.ShadowOnCheck.Text = "Origen del rayado. Centro parcela"
        Me.ShadowOnCheck.UseVisualStyleBackColor = True
        '
        'TableOnCheck
        '
        Me.TableOnCheck.AutoSize = True
        Me.TableOnCheck.Location = New System.Drawing.Point(25, 216)
        Me.TableOnCheck.Name = "tablaºon"
        Me.TableOnCheck.Size = New System.Drawing.Size(101, 17)
        Me.TableOnCheck.TabIndex = 0
        Me.TableOnCheck.Text = "Coef. solapado"
        Me.TableOnCheck.UseVisualStyleBackColor = True
        '
        'BannerLabel
        '
        Me.BannerLabel._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Ninguna
        Me.BannerLabel._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Boton
        Me.BannerLabel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BannerLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.BannerLabel.FlatAppearance.BorderSize = 0
        Me.BannerLabel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BannerLabel.Image = CType(resources.GetObject("LabelMensaje1.Image"), System.Drawing.Image)
        Me.BannerLabel.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BannerLabel.Location = New System.Drawing.Point(103, 378)
        Me.BannerLabel.Name = "LabelMensaje1"
        Me.BannerLabel.Size = New System.Drawing.Size(633, 45)
        Me.BannerLabel.TabIndex = 32
        Me.BannerLabel.Text = resources.GetString("LabelMensaje1.Text")
        Me.BannerLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BannerLabel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BannerLabel.UseVisualStyleBackColor = True
        '
        'StatusBar
        '
        Me.StatusBar._ARK_checkProteccion = False
        Me.StatusBar._ARK_Proteccion = ""
        Me.StatusBar._ARK_ShowNameProgram = False
        Me.StatusBar.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.StatusBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.StatusBar.Location = New System.Drawing.Point(100, 423)
        Me.StatusBar.Name = "BarraEstado1"
        Me.StatusBar.Size = New System.Drawing.Size(649, 21)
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
        Me.TopBand.Descripcion = "Coloca las parcelas dentro del plano"
        Me.TopBand.Dock = System.Windows.Forms.DockStyle.Left
        Me.TopBand.FuenteSubTitulo = New System.Drawing.Font("Tahoma", 10.0!)
        Me.TopBand.FuenteTitulo = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TopBand.GradientMode = EvteTro.BandaSuperior.LinearGradientMode.Horizontal
        Me.TopBand.ImagenLateral = CType(resources.GetObject("BandaSuperior1.ImagenLateral"), System.Drawing.Image)
        Me.TopBand.Location = New System.Drawing.Point(0, 0)
        Me.TopBand.MargenX = 20.0!
        Me.TopBand.Margin = New System.Windows.Forms.Padding(0)
        Me.TopBand.Name = "BandaSuperior1"
        Me.TopBand.Orientacion = EvteTro.BandaSuperior.Orientado.Vertical
        Me.TopBand.SituacionImagenes = New System.Drawing.Point(0, 0)
        Me.TopBand.Size = New System.Drawing.Size(100, 444)
        Me.TopBand.TabIndex = 4
        Me.TopBand.Titulo = "Localización parcelas en el plano"
        '
        'LanguageSelector
        '
        Me.LanguageSelector.BackgroundImage = CType(resources.GetObject("Idiomas1.BackgroundImage"), System.Drawing.Image)
        Me.LanguageSelector.Location = New System.Drawing.Point(8, 4)
        Me.LanguageSelector.Name = "Idiomas1"
        Me.LanguageSelector.Size = New System.Drawing.Size(20, 14)
        Me.LanguageSelector.TabIndex = 0
        Me.LanguageSelector.TabStop = False
        '
        'StorageControl
        '
        Me.StorageControl._ARK_Almacen = "bls-Localización parcelas"
        Me.StorageControl._ARK_AlmacenGeneral = Nothing
        Me.StorageControl._ARK_Automatico = True
        Me.StorageControl._ARK_BotonBorrar = True
        Me.StorageControl._ARK_BotonBorrarGeneral = False
        Me.StorageControl._ARK_BotonExportar = False
        Me.StorageControl._ARK_BotonGuardar = True
        Me.StorageControl._ARK_BotonImportar = False
        Me.StorageControl._ARK_BotonResetear = True
        Me.StorageControl._ARK_DirRegistro = "bls-localización parcelas"
        Me.StorageControl._ARK_DirRegistroGeneral = "bls-localización parcelas"
        Me.StorageControl._ARK_GuardarAutomatico = True
        Me.StorageControl._ARK_MensajeActualizar = True
        Me.StorageControl._ARK_ModoListBox = False
        Me.StorageControl._ARK_Titular = "EvvaNix"
        Me.StorageControl.AutoSize = True
        Me.StorageControl.Location = New System.Drawing.Point(273, 5)
        Me.StorageControl.Margin = New System.Windows.Forms.Padding(2)
        Me.StorageControl.Name = "Almacen1"
        Me.StorageControl.Size = New System.Drawing.Size(465, 31)
        Me.StorageControl.TabIndex = 33
        '
        'Top_LocParcelas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(749, 444)
        Me.Controls.Add(Me.StorageControl)
        Me.Controls.Add(Me.BannerLabel)
        Me.Controls.Add(Me.OptionsGroup)
        Me.Controls.Add(Me.ParcelsGroup)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.TopBand)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MinimumSize = New System.Drawing.Size(765, 478)
        Me.Name = "Top_LocParcelas"
        Me.Text = "Top_LocParcelas"
        Me.ParcelsGroup.ResumeLayout(False)
        Me.ParcelsGroup.PerformLayout()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        Me.TopBand.ResumeLayout(False)
        CType(Me.LanguageSelector, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusBar As EvteTro.BarraEstado
    Friend WithEvents TopBand As EvteTro.BandaSuperior
    Friend WithEvents ParcelsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents NameTextBox As EvteTro.CasillaTexto
    Friend WithEvents ListCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents ParcelsListBox As System.Windows.Forms.ListBox
    Friend WithEvents FilePathTextBox As EvteTro.CasillaTexto
    Friend WithEvents FileLabel As System.Windows.Forms.Label
    Friend WithEvents OptionsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents ShadowOnCheck As System.Windows.Forms.CheckBox
    Friend WithEvents TableOnCheck As System.Windows.Forms.CheckBox
    Friend WithEvents SeparatorLabelRight As System.Windows.Forms.Label
    Friend WithEvents SeparatorLabelMiddle As System.Windows.Forms.Label
    Friend WithEvents PatternLabel As System.Windows.Forms.Label
    Friend WithEvents RotationTextBox As EvteTro.CasillaTexto
    Friend WithEvents ScaleTextBox As EvteTro.CasillaTexto
    Friend WithEvents PatternTextBox As EvteTro.CasillaTexto
    Friend WithEvents AreaOnCheck As System.Windows.Forms.CheckBox
    Friend WithEvents SelectCheck As System.Windows.Forms.CheckBox
    Friend WithEvents ColorSelector As EvteTro.SelColor
    Friend WithEvents ColorOnCheck As System.Windows.Forms.CheckBox
    Friend WithEvents ThicknessTextBox As EvteTro.CasillaTexto
    Friend WithEvents ThicknessOnCheck As System.Windows.Forms.CheckBox
    Friend WithEvents AreaHeightLabel As System.Windows.Forms.Label
    Friend WithEvents AreaHeightTextBox As EvteTro.CasillaTexto
    Friend WithEvents AddParcelButton As EvteTro.LabelMensaje
    Friend WithEvents SelectFileButton As System.Windows.Forms.Button
    Friend WithEvents BannerLabel As EvteTro.LabelMensaje
    Friend WithEvents ClearListButton As EvteTro.LabelMensaje
    Friend WithEvents TableHeightLabel As System.Windows.Forms.Label
    Friend WithEvents TableHeightTextBox As EvteTro.CasillaTexto
    Friend WithEvents TableTitleLabel As System.Windows.Forms.Label
    Friend WithEvents TableTitleTextBox As EvteTro.CasillaTexto
    Friend WithEvents ShadowColorSelector As EvteTro.SelColor
    Friend WithEvents SelectTemplateButton As System.Windows.Forms.Button
    Friend WithEvents TemplateTextBox As EvteTro.CasillaTexto
    Friend WithEvents FileOnCheck As System.Windows.Forms.CheckBox
    Friend WithEvents ArchiveOptionsLabel As System.Windows.Forms.Label
    Friend WithEvents FileOptionsPanel As EvteTro.PanelOpciones
    Friend WithEvents RemoveSelectedButton As EvteTro.LabelMensaje
    Friend WithEvents LanguageSelector As EvteTro.Idiomas
    Friend WithEvents StorageControl As EvteTro.Almacen

End Class
