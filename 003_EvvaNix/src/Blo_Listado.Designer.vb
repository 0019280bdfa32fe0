<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Blo_Listado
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Blo_Listado))
        Me.ListGroup = New System.Windows.Forms.GroupBox
        Me.FilterButton = New System.Windows.Forms.Button
        Me.FilterLabel = New System.Windows.Forms.Label
        Me.OptionsGroup = New System.Windows.Forms.GroupBox
        Me.TableTitleLabel = New System.Windows.Forms.Label
        Me.AltRowLabel = New System.Windows.Forms.Label
        Me.AltTitleLabel = New System.Windows.Forms.Label
        Me.TitleHeaderLabel = New System.Windows.Forms.Label
        Me.FooterLabel = New System.Windows.Forms.Label
        Me.CountLabel = New System.Windows.Forms.Label
        Me.AlignHeaderLabel = New System.Windows.Forms.Label
        Me.CountCaptionLabel = New System.Windows.Forms.Label
        Me.NameLabel = New System.Windows.Forms.Label
        Me.BlockTitleLabel = New System.Windows.Forms.Label
        Me.TitleLabel = New System.Windows.Forms.Label
        Me.ScaleHeaderLabel = New System.Windows.Forms.Label
        Me.SizeLabel = New System.Windows.Forms.Label
        Me.ColorLabel = New System.Windows.Forms.Label
        Me.ScaleLabel = New System.Windows.Forms.Label
        Me.RotationLabel = New System.Windows.Forms.Label
        Me.TableTitleBox = New EvteTro.CasillaTexto
        Me.AltRowBox = New EvteTro.CasillaTexto
        Me.AltTitleBox = New EvteTro.CasillaTexto
        Me.CountAlignPanel = New EvteTro.PanelOpciones
        Me.NameAlignPanel = New EvteTro.PanelOpciones
        Me.CountTitleBox = New EvteTro.CasillaTexto
        Me.BlockTitleBox = New EvteTro.CasillaTexto
        Me.NameTitleBox = New EvteTro.CasillaTexto
        Me.AlignPanel = New EvteTro.PanelOpciones
        Me.ColorPicker = New EvteTro.SelColor
        Me.RotationBox = New EvteTro.CasillaTexto
        Me.ScaleBox = New EvteTro.CasillaTexto
        Me.FitCheckBox = New EvteTro.CtlCheckBox
        Me.UsedOnlyCheckBox = New EvteTro.CtlCheckBox
        Me.FilterBox = New EvteTro.CasillaTexto
        Me.SelectOffLabel = New EvteTro.LabelMensaje
        Me.SelectOnLabel = New EvteTro.LabelMensaje
        Me.ItemList = New EvteTro.Propiedades
        Me.StatusBar = New EvteTro.BarraEstado
        Me.TopBand = New EvteTro.BandaSuperior
        Me.Languages = New EvteTro.Idiomas(Me.components)
        Me.ListGroup.SuspendLayout()
        Me.OptionsGroup.SuspendLayout()
        Me.TopBand.SuspendLayout()
        CType(Me.Languages, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ListGroup
        '
        Me.ListGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ListGroup.Controls.Add(Me.UsedOnlyCheckBox)
        Me.ListGroup.Controls.Add(Me.FilterButton)
        Me.ListGroup.Controls.Add(Me.FilterBox)
        Me.ListGroup.Controls.Add(Me.FilterLabel)
        Me.ListGroup.Controls.Add(Me.SelectOffLabel)
        Me.ListGroup.Controls.Add(Me.SelectOnLabel)
        Me.ListGroup.Controls.Add(Me.ItemList)
        Me.ListGroup.Location = New System.Drawing.Point(100, 11)
        Me.ListGroup.Name = "GroupBox1"
        Me.ListGroup.Size = New System.Drawing.Size(383, 517)
        Me.ListGroup.TabIndex = 10
        Me.ListGroup.TabStop = False
        Me.ListGroup.Text = "Listado"
        '
        'FilterButton
        '
        Me.FilterButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FilterButton.Location = New System.Drawing.Point(265, 19)
        Me.FilterButton.Name = "Button1"
        Me.FilterButton.Size = New System.Drawing.Size(107, 22)
        Me.FilterButton.TabIndex = 38
        Me.FilterButton.Text = "Filtrado"
        Me.FilterButton.UseVisualStyleBackColor = True
        '
        'FilterLabel
        '
        Me.FilterLabel.AutoSize = True
        Me.FilterLabel.Location = New System.Drawing.Point(10, 24)
        Me.FilterLabel.Name = "Label1"
        Me.FilterLabel.Size = New System.Drawing.Size(122, 13)
        Me.FilterLabel.TabIndex = 36
        Me.FilterLabel.Text = "Introduzca un Filtro"
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.TableTitleBox)
        Me.OptionsGroup.Controls.Add(Me.TableTitleLabel)
        Me.OptionsGroup.Controls.Add(Me.AltRowLabel)
        Me.OptionsGroup.Controls.Add(Me.AltRowBox)
        Me.OptionsGroup.Controls.Add(Me.AltTitleLabel)
        Me.OptionsGroup.Controls.Add(Me.AltTitleBox)
        Me.OptionsGroup.Controls.Add(Me.TitleHeaderLabel)
        Me.OptionsGroup.Controls.Add(Me.CountAlignPanel)
        Me.OptionsGroup.Controls.Add(Me.FooterLabel)
        Me.OptionsGroup.Controls.Add(Me.CountLabel)
        Me.OptionsGroup.Controls.Add(Me.NameAlignPanel)
        Me.OptionsGroup.Controls.Add(Me.CountTitleBox)
        Me.OptionsGroup.Controls.Add(Me.AlignHeaderLabel)
        Me.OptionsGroup.Controls.Add(Me.CountCaptionLabel)
        Me.OptionsGroup.Controls.Add(Me.NameLabel)
        Me.OptionsGroup.Controls.Add(Me.BlockTitleBox)
        Me.OptionsGroup.Controls.Add(Me.NameTitleBox)
        Me.OptionsGroup.Controls.Add(Me.BlockTitleLabel)
        Me.OptionsGroup.Controls.Add(Me.TitleLabel)
        Me.OptionsGroup.Controls.Add(Me.AlignPanel)
        Me.OptionsGroup.Controls.Add(Me.ScaleHeaderLabel)
        Me.OptionsGroup.Controls.Add(Me.SizeLabel)
        Me.OptionsGroup.Controls.Add(Me.ColorPicker)
        Me.OptionsGroup.Controls.Add(Me.ColorLabel)
        Me.OptionsGroup.Controls.Add(Me.ScaleLabel)
        Me.OptionsGroup.Controls.Add(Me.RotationBox)
        Me.OptionsGroup.Controls.Add(Me.ScaleBox)
        Me.OptionsGroup.Controls.Add(Me.RotationLabel)
        Me.OptionsGroup.Controls.Add(Me.FitCheckBox)
        Me.OptionsGroup.Location = New System.Drawing.Point(489, 12)
        Me.OptionsGroup.Name = "GroupBox2"
        Me.OptionsGroup.Size = New System.Drawing.Size(285, 517)
        Me.OptionsGroup.TabIndex = 11
        Me.OptionsGroup.TabStop = False
        Me.OptionsGroup.Text = "Aspecto"
        '
        'TableTitleLabel
        '
        Me.TableTitleLabel.AutoSize = True
        Me.TableTitleLabel.Location = New System.Drawing.Point(48, 54)
        Me.TableTitleLabel.Name = "Label17"
        Me.TableTitleLabel.Size = New System.Drawing.Size(36, 13)
        Me.TableTitleLabel.TabIndex = 21
        Me.TableTitleLabel.Text = "Título"
        '
        'AltRowLabel
        '
        Me.AltRowLabel.AutoSize = True
        Me.AltRowLabel.Location = New System.Drawing.Point(48, 108)
        Me.AltRowLabel.Name = "Label16"
        Me.AltRowLabel.Size = New System.Drawing.Size(121, 13)
        Me.AltRowLabel.TabIndex = 19
        Me.AltRowLabel.Text = "Altura Titulo de Tabla"
        '
        'AltTitleLabel
        '
        Me.AltTitleLabel.AutoSize = True
        Me.AltTitleLabel.Location = New System.Drawing.Point(48, 82)
        Me.AltTitleLabel.Name = "Label15"
        Me.AltTitleLabel.Size = New System.Drawing.Size(105, 13)
        Me.AltTitleLabel.TabIndex = 17
        Me.AltTitleLabel.Text = "Altura Fila de Tabla"
        '
        'TitleHeaderLabel
        '
        Me.TitleHeaderLabel.AutoSize = True
        Me.TitleHeaderLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleHeaderLabel.Location = New System.Drawing.Point(16, 27)
        Me.TitleHeaderLabel.Name = "Label14"
        Me.TitleHeaderLabel.Size = New System.Drawing.Size(220, 13)
        Me.TitleHeaderLabel.TabIndex = 16
        Me.TitleHeaderLabel.Text = "Opciones del Título del Listado"
        '
        'FooterLabel
        '
        Me.FooterLabel.AutoSize = True
        Me.FooterLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FooterLabel.Location = New System.Drawing.Point(16, 429)
        Me.FooterLabel.Name = "Label13"
        Me.FooterLabel.Size = New System.Drawing.Size(231, 13)
        Me.FooterLabel.TabIndex = 15
        Me.FooterLabel.Text = "Opciones del Número de Bloques"
        '
        'CountLabel
        '
        Me.CountLabel.AutoSize = True
        Me.CountLabel.Location = New System.Drawing.Point(47, 485)
        Me.CountLabel.Name = "Label9"
        Me.CountLabel.Size = New System.Drawing.Size(59, 13)
        Me.CountLabel.TabIndex = 13
        Me.CountLabel.Text = "Alineación"
        '
        'AlignHeaderLabel
        '
        Me.AlignHeaderLabel.AutoSize = True
        Me.AlignHeaderLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AlignHeaderLabel.Location = New System.Drawing.Point(16, 339)
        Me.AlignHeaderLabel.Name = "Label12"
        Me.AlignHeaderLabel.Size = New System.Drawing.Size(221, 13)
        Me.AlignHeaderLabel.TabIndex = 13
        Me.AlignHeaderLabel.Text = "Opciones de Bloque de Título de Tabla"
        '
        'CountCaptionLabel
        '
        Me.CountCaptionLabel.AutoSize = True
        Me.CountCaptionLabel.Location = New System.Drawing.Point(48, 457)
        Me.CountCaptionLabel.Name = "Label10"
        Me.CountCaptionLabel.Size = New System.Drawing.Size(36, 13)
        Me.CountCaptionLabel.TabIndex = 11
        Me.CountCaptionLabel.Text = "Título"
        '
        'NameLabel
        '
        Me.NameLabel.AutoSize = True
        Me.NameLabel.Location = New System.Drawing.Point(47, 394)
        Me.NameLabel.Name = "Label8"
        Me.NameLabel.Size = New System.Drawing.Size(59, 13)
        Me.NameLabel.TabIndex = 13
        Me.NameLabel.Text = "Alineación"
        '
        'BlockTitleLabel
        '
        Me.BlockTitleLabel.AutoSize = True
        Me.BlockTitleLabel.Location = New System.Drawing.Point(48, 181)
        Me.BlockTitleLabel.Name = "Label6"
        Me.BlockTitleLabel.Size = New System.Drawing.Size(36, 13)
        Me.BlockTitleLabel.TabIndex = 9
        Me.BlockTitleLabel.Text = "Título"
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Location = New System.Drawing.Point(48, 366)
        Me.TitleLabel.Name = "Label7"
        Me.TitleLabel.Size = New System.Drawing.Size(36, 13)
        Me.TitleLabel.TabIndex = 11
        Me.TitleLabel.Text = "Título"
        '
        'ScaleHeaderLabel
        '
        Me.ScaleHeaderLabel.AutoSize = True
        Me.ScaleHeaderLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ScaleHeaderLabel.Location = New System.Drawing.Point(16, 154)
        Me.ScaleHeaderLabel.Name = "Label11"
        Me.ScaleHeaderLabel.Size = New System.Drawing.Size(218, 13)
        Me.ScaleHeaderLabel.TabIndex = 12
        Me.ScaleHeaderLabel.Text = "Opciones de Bloque de Estilo por Nombre"
        '
        'SizeLabel
        '
        Me.SizeLabel.AutoSize = True
        Me.SizeLabel.Location = New System.Drawing.Point(48, 305)
        Me.SizeLabel.Name = "Label5"
        Me.SizeLabel.Size = New System.Drawing.Size(59, 13)
        Me.SizeLabel.TabIndex = 7
        Me.SizeLabel.Text = "Alineación"
        '
        'ColorLabel
        '
        Me.ColorLabel.AutoSize = True
        Me.ColorLabel.Location = New System.Drawing.Point(72, 272)
        Me.ColorLabel.Name = "Label4"
        Me.ColorLabel.Size = New System.Drawing.Size(34, 13)
        Me.ColorLabel.TabIndex = 5
        Me.ColorLabel.Text = "Color"
        '
        'ScaleLabel
        '
        Me.ScaleLabel.AutoSize = True
        Me.ScaleLabel.Location = New System.Drawing.Point(65, 211)
        Me.ScaleLabel.Name = "Label2"
        Me.ScaleLabel.Size = New System.Drawing.Size(42, 13)
        Me.ScaleLabel.TabIndex = 0
        Me.ScaleLabel.Text = "Rotación"
        '
        'RotationLabel
        '
        Me.RotationLabel.AutoSize = True
        Me.RotationLabel.Location = New System.Drawing.Point(171, 211)
        Me.RotationLabel.Name = "Label3"
        Me.RotationLabel.Size = New System.Drawing.Size(53, 13)
        Me.RotationLabel.TabIndex = 3
        Me.RotationLabel.Text = "(+180/-180)"
        '
        'TableTitleBox
        '
        Me.TableTitleBox._ARK_IncrementoSlider = 0.1!
        Me.TableTitleBox._ARK_MaximunValue = 0!
        Me.TableTitleBox._ARK_MinimunValue = 0!
        Me.TableTitleBox._ARK_Numero_Decimales = 2
        Me.TableTitleBox._ARK_Slider = False
        Me.TableTitleBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.TextoLibre
        Me.TableTitleBox._ARK_Varias_Fuentes = False
        Me.TableTitleBox.Location = New System.Drawing.Point(90, 51)
        Me.TableTitleBox.Name = "TablaºTitulo"
        Me.TableTitleBox.Size = New System.Drawing.Size(177, 20)
        Me.TableTitleBox.TabIndex = 22
        Me.TableTitleBox.Text = ""
        '
        'AltRowBox
        '
        Me.AltRowBox._ARK_IncrementoSlider = 0.1!
        Me.AltRowBox._ARK_MaximunValue = 0!
        Me.AltRowBox._ARK_MinimunValue = 0!
        Me.AltRowBox._ARK_Numero_Decimales = 2
        Me.AltRowBox._ARK_Slider = False
        Me.AltRowBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Decimal
        Me.AltRowBox._ARK_Varias_Fuentes = False
        Me.AltRowBox.Location = New System.Drawing.Point(174, 105)
        Me.AltRowBox.Name = "TablaºAltFila"
        Me.AltRowBox.Size = New System.Drawing.Size(37, 20)
        Me.AltRowBox.TabIndex = 20
        Me.AltRowBox.Text = "25"
        '
        'AltTitleBox
        '
        Me.AltTitleBox._ARK_IncrementoSlider = 0.1!
        Me.AltTitleBox._ARK_MaximunValue = 0!
        Me.AltTitleBox._ARK_MinimunValue = 0!
        Me.AltTitleBox._ARK_Numero_Decimales = 2
        Me.AltTitleBox._ARK_Slider = False
        Me.AltTitleBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Decimal
        Me.AltTitleBox._ARK_Varias_Fuentes = False
        Me.AltTitleBox.Location = New System.Drawing.Point(159, 79)
        Me.AltTitleBox.Name = "TablaºAltTitulo"
        Me.AltTitleBox.Size = New System.Drawing.Size(37, 20)
        Me.AltTitleBox.TabIndex = 18
        Me.AltTitleBox.Text = "25"
        '
        'CountAlignPanel
        '
        Me.CountAlignPanel._ARK_MultiSelect = False
        Me.CountAlignPanel._ARK_Ordenar = False
        Me.CountAlignPanel._ARK_Origen = EvteTro.PanelOpciones.Origen.Objetos
        Me.CountAlignPanel._ARK_padding = New System.Windows.Forms.Padding(0)
        Me.CountAlignPanel._ARK_Path = "CantidadºAlineacion"
        Me.CountAlignPanel._ARK_PuedoBorrar = False
        Me.CountAlignPanel._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.Alineacion
        Me.CountAlignPanel._ARK_UsarClavesRegistro = False
        Me.CountAlignPanel._ARK_Varias_Fuentes = False
        Me.CountAlignPanel.Location = New System.Drawing.Point(112, 480)
        Me.CountAlignPanel.Name = "CantidadºAlineacion"
        Me.CountAlignPanel.Size = New System.Drawing.Size(155, 24)
        Me.CountAlignPanel.TabIndex = 14
        Me.CountAlignPanel.Tag = ""
        '
        'NameAlignPanel
        '
        Me.NameAlignPanel._ARK_MultiSelect = False
        Me.NameAlignPanel._ARK_Ordenar = False
        Me.NameAlignPanel._ARK_Origen = EvteTro.PanelOpciones.Origen.Objetos
        Me.NameAlignPanel._ARK_padding = New System.Windows.Forms.Padding(0)
        Me.NameAlignPanel._ARK_Path = "NombreºAlineacion"
        Me.NameAlignPanel._ARK_PuedoBorrar = False
        Me.NameAlignPanel._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.Alineacion
        Me.NameAlignPanel._ARK_UsarClavesRegistro = False
        Me.NameAlignPanel._ARK_Varias_Fuentes = False
        Me.NameAlignPanel.Location = New System.Drawing.Point(112, 389)
        Me.NameAlignPanel.Name = "NombreºAlineacion"
        Me.NameAlignPanel.Size = New System.Drawing.Size(155, 24)
        Me.NameAlignPanel.TabIndex = 14
        Me.NameAlignPanel.Tag = ""
        '
        'CountTitleBox
        '
        Me.CountTitleBox._ARK_IncrementoSlider = 0.1!
        Me.CountTitleBox._ARK_MaximunValue = 0!
        Me.CountTitleBox._ARK_MinimunValue = 0!
        Me.CountTitleBox._ARK_Numero_Decimales = 2
        Me.CountTitleBox._ARK_Slider = False
        Me.CountTitleBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.TextoLibre
        Me.CountTitleBox._ARK_Varias_Fuentes = False
        Me.CountTitleBox.Location = New System.Drawing.Point(90, 454)
        Me.CountTitleBox.Name = "CantidadºTitulo"
        Me.CountTitleBox.Size = New System.Drawing.Size(177, 20)
        Me.CountTitleBox.TabIndex = 12
        Me.CountTitleBox.Text = ""
        '
        'BlockTitleBox
        '
        Me.BlockTitleBox._ARK_IncrementoSlider = 0.1!
        Me.BlockTitleBox._ARK_MaximunValue = 0!
        Me.BlockTitleBox._ARK_MinimunValue = 0!
        Me.BlockTitleBox._ARK_Numero_Decimales = 2
        Me.BlockTitleBox._ARK_Slider = False
        Me.BlockTitleBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.TextoLibre
        Me.BlockTitleBox._ARK_Varias_Fuentes = False
        Me.BlockTitleBox.Location = New System.Drawing.Point(90, 178)
        Me.BlockTitleBox.Name = "BloqueºTitulo"
        Me.BlockTitleBox.Size = New System.Drawing.Size(177, 20)
        Me.BlockTitleBox.TabIndex = 10
        Me.BlockTitleBox.Text = ""
        '
        'NameTitleBox
        '
        Me.NameTitleBox._ARK_IncrementoSlider = 0.1!
        Me.NameTitleBox._ARK_MaximunValue = 0!
        Me.NameTitleBox._ARK_MinimunValue = 0!
        Me.NameTitleBox._ARK_Numero_Decimales = 2
        Me.NameTitleBox._ARK_Slider = False
        Me.NameTitleBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.TextoLibre
        Me.NameTitleBox._ARK_Varias_Fuentes = False
        Me.NameTitleBox.Location = New System.Drawing.Point(90, 363)
        Me.NameTitleBox.Name = "NombreºTitulo"
        Me.NameTitleBox.Size = New System.Drawing.Size(178, 20)
        Me.NameTitleBox.TabIndex = 12
        Me.NameTitleBox.Text = ""
        '
        'AlignPanel
        '
        Me.AlignPanel._ARK_MultiSelect = False
        Me.AlignPanel._ARK_Ordenar = False
        Me.AlignPanel._ARK_Origen = EvteTro.PanelOpciones.Origen.Objetos
        Me.AlignPanel._ARK_padding = New System.Windows.Forms.Padding(0)
        Me.AlignPanel._ARK_Path = "BloqueºAlineacion"
        Me.AlignPanel._ARK_PuedoBorrar = False
        Me.AlignPanel._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.Alineacion
        Me.AlignPanel._ARK_UsarClavesRegistro = False
        Me.AlignPanel._ARK_Varias_Fuentes = False
        Me.AlignPanel.Location = New System.Drawing.Point(113, 300)
        Me.AlignPanel.Name = "BloqueºAlineacion"
        Me.AlignPanel.Size = New System.Drawing.Size(155, 24)
        Me.AlignPanel.TabIndex = 8
        Me.AlignPanel.Tag = ""
        '
        'ColorPicker
        '
        Me.ColorPicker._ARK_NoMostrarSeleccion = False
        Me.ColorPicker._ARK_Valor = "BloqueºColor"
        Me.ColorPicker.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ColorPicker.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ColorPicker.Location = New System.Drawing.Point(112, 268)
        Me.ColorPicker.Name = "BloqueºColor"
        Me.ColorPicker.Size = New System.Drawing.Size(155, 22)
        Me.ColorPicker.TabIndex = 6
        '
        'RotationBox
        '
        Me.RotationBox._ARK_IncrementoSlider = 0.1!
        Me.RotationBox._ARK_MaximunValue = 0!
        Me.RotationBox._ARK_MinimunValue = 0!
        Me.RotationBox._ARK_Numero_Decimales = 2
        Me.RotationBox._ARK_Slider = False
        Me.RotationBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Decimal
        Me.RotationBox._ARK_Varias_Fuentes = False
        Me.RotationBox.Location = New System.Drawing.Point(230, 207)
        Me.RotationBox.Name = "BloqueºRotacion"
        Me.RotationBox.Size = New System.Drawing.Size(37, 20)
        Me.RotationBox.TabIndex = 4
        Me.RotationBox.Text = "0"
        '
        'ScaleBox
        '
        Me.ScaleBox._ARK_IncrementoSlider = 0.1!
        Me.ScaleBox._ARK_MaximunValue = 0!
        Me.ScaleBox._ARK_MinimunValue = 0!
        Me.ScaleBox._ARK_Numero_Decimales = 2
        Me.ScaleBox._ARK_Slider = False
        Me.ScaleBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Decimal
        Me.ScaleBox._ARK_Varias_Fuentes = False
        Me.ScaleBox.Location = New System.Drawing.Point(112, 208)
        Me.ScaleBox.Name = "BloqueºEscala"
        Me.ScaleBox.Size = New System.Drawing.Size(37, 20)
        Me.ScaleBox.TabIndex = 1
        Me.ScaleBox.Text = "0"
        '
        'FitCheckBox
        '
        Me.FitCheckBox._ARK_Varias_Fuentes = False
        Me.FitCheckBox.AutoSize = True
        Me.FitCheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.FitCheckBox.Location = New System.Drawing.Point(59, 238)
        Me.FitCheckBox.Name = "BloqueºAjustar"
        Me.FitCheckBox.Size = New System.Drawing.Size(208, 17)
        Me.FitCheckBox.TabIndex = 2
        Me.FitCheckBox.Text = "Ajustar el Tamaño del texto a la caja"
        Me.FitCheckBox.UseVisualStyleBackColor = True
        '
        'UsedOnlyCheckBox
        '
        Me.UsedOnlyCheckBox._ARK_Varias_Fuentes = False
        Me.UsedOnlyCheckBox.AutoSize = True
        Me.UsedOnlyCheckBox.Location = New System.Drawing.Point(11, 449)
        Me.UsedOnlyCheckBox.Name = "SoloUsados"
        Me.UsedOnlyCheckBox.Size = New System.Drawing.Size(317, 17)
        Me.UsedOnlyCheckBox.TabIndex = 39
        Me.UsedOnlyCheckBox.Text = "Mostrar sólo las propiedades usadas en el Presupuesto"
        Me.UsedOnlyCheckBox.UseVisualStyleBackColor = True
        '
        'FilterBox
        '
        Me.FilterBox._ARK_IncrementoSlider = 0.1!
        Me.FilterBox._ARK_MaximunValue = 0!
        Me.FilterBox._ARK_MinimunValue = 0!
        Me.FilterBox._ARK_Numero_Decimales = 2
        Me.FilterBox._ARK_Slider = False
        Me.FilterBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.TextoLibre
        Me.FilterBox._ARK_Varias_Fuentes = False
        Me.FilterBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FilterBox.Location = New System.Drawing.Point(132, 21)
        Me.FilterBox.Name = "Filtro"
        Me.FilterBox.Size = New System.Drawing.Size(128, 20)
        Me.FilterBox.TabIndex = 37
        Me.FilterBox.Text = ""
        '
        'SelectOffLabel
        '
        Me.SelectOffLabel._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Rectangulo
        Me.SelectOffLabel._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Gradient
        Me.SelectOffLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SelectOffLabel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.SelectOffLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.SelectOffLabel.Image = CType(resources.GetObject("SelOff.Image"), System.Drawing.Image)
        Me.SelectOffLabel.Location = New System.Drawing.Point(252, 479)
        Me.SelectOffLabel.Name = "SelOff"
        Me.SelectOffLabel.Size = New System.Drawing.Size(120, 26)
        Me.SelectOffLabel.TabIndex = 35
        Me.SelectOffLabel.Text = "Deseleccionar"
        Me.SelectOffLabel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.SelectOffLabel.UseVisualStyleBackColor = True
        '
        'SelectOnLabel
        '
        Me.SelectOnLabel._ARK_FormaControl = EvteTro.LabelMensaje.Forma.borde
        Me.SelectOnLabel._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Gradient
        Me.SelectOnLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SelectOnLabel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.SelectOnLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.SelectOnLabel.Image = CType(resources.GetObject("SelOn.Image"), System.Drawing.Image)
        Me.SelectOnLabel.Location = New System.Drawing.Point(88, 479)
        Me.SelectOnLabel.Name = "SelOn"
        Me.SelectOnLabel.Size = New System.Drawing.Size(147, 26)
        Me.SelectOnLabel.TabIndex = 34
        Me.SelectOnLabel.Text = "Selecionar todos"
        Me.SelectOnLabel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.SelectOnLabel.UseVisualStyleBackColor = True
        '
        'ItemList
        '
        Me.ItemList._ARK_GloboGeneral = True
        Me.ItemList._ARK_Ordenar_Columnas = True
        Me.ItemList._Inf_Col = CType(resources.GetObject("Listado._Inf_Col"), System.Collections.Generic.Dictionary(Of Integer, String))
        Me.ItemList._titulo_col = Nothing
        Me.ItemList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ItemList.GridLines = True
        Me.ItemList.IsDrag = False
        Me.ItemList.IsDrop = False
        Me.ItemList.isDropSelf = False
        Me.ItemList.Location = New System.Drawing.Point(11, 49)
        Me.ItemList.Name = "Listado"
        Me.ItemList.OwnerDraw = True
        Me.ItemList.Size = New System.Drawing.Size(361, 394)
        Me.ItemList.TabIndex = 0
        Me.ItemList.UseCompatibleStateImageBehavior = False
        Me.ItemList.View = System.Windows.Forms.View.Details
        '
        'StatusBar
        '
        Me.StatusBar._ARK_checkProteccion = False
        Me.StatusBar._ARK_Proteccion = ""
        Me.StatusBar._ARK_ShowNameProgram = False
        Me.StatusBar.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.StatusBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.StatusBar.Location = New System.Drawing.Point(100, 545)
        Me.StatusBar.Name = "BarraEstado1"
        Me.StatusBar.Size = New System.Drawing.Size(684, 21)
        Me.StatusBar.SizingGrip = True
        Me.StatusBar.TabIndex = 9
        '
        'TopBand
        '
        Me.TopBand.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TopBand.BackColor2 = System.Drawing.SystemColors.Control
        Me.TopBand.ColorSubTitulo = System.Drawing.Color.Gray
        Me.TopBand.ColorTitulo = System.Drawing.Color.LightGray
        Me.TopBand.Controls.Add(Me.Languages)
        Me.TopBand.Descripcion = "Selecciona un Listado"
        Me.TopBand.Dock = System.Windows.Forms.DockStyle.Left
        Me.TopBand.FuenteSubTitulo = New System.Drawing.Font("Arial", 10.0!)
        Me.TopBand.FuenteTitulo = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TopBand.GradientMode = EvteTro.BandaSuperior.LinearGradientMode.[Default]
        Me.TopBand.ImagenLateral = CType(resources.GetObject("BandaSuperior1.ImagenLateral"), System.Drawing.Image)
        Me.TopBand.Location = New System.Drawing.Point(0, 0)
        Me.TopBand.MargenX = 20.0!
        Me.TopBand.Margin = New System.Windows.Forms.Padding(0)
        Me.TopBand.Name = "BandaSuperior1"
        Me.TopBand.Orientacion = EvteTro.BandaSuperior.Orientado.Horizontal
        Me.TopBand.SituacionImagenes = New System.Drawing.Point(0, 0)
        Me.TopBand.Size = New System.Drawing.Size(100, 566)
        Me.TopBand.TabIndex = 8
        Me.TopBand.Titulo = "Listados"
        '
        'Languages
        '
        Me.Languages.BackgroundImage = CType(resources.GetObject("Idiomas1.BackgroundImage"), System.Drawing.Image)
        Me.Languages.Location = New System.Drawing.Point(3, 3)
        Me.Languages.Name = "Idiomas1"
        Me.Languages.Size = New System.Drawing.Size(20, 14)
        Me.Languages.TabIndex = 0
        Me.Languages.TabStop = False
        '
        'Blo_Listado
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 566)
        Me.Controls.Add(Me.OptionsGroup)
        Me.Controls.Add(Me.ListGroup)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.TopBand)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "Blo_Listado"
        Me.Text = "eBase - Arbol de Componentes"
        Me.ListGroup.ResumeLayout(False)
        Me.ListGroup.PerformLayout()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        Me.TopBand.ResumeLayout(False)
        CType(Me.Languages, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents StatusBar As EvteTro.BarraEstado
    Friend WithEvents TopBand As EvteTro.BandaSuperior
    Friend WithEvents ListGroup As System.Windows.Forms.GroupBox
    Friend WithEvents ItemList As EvteTro.Propiedades
    Friend WithEvents OptionsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents SelectOnLabel As EvteTro.LabelMensaje
    Friend WithEvents FilterBox As EvteTro.CasillaTexto
    Friend WithEvents FilterLabel As System.Windows.Forms.Label
    Friend WithEvents SelectOffLabel As EvteTro.LabelMensaje
    Friend WithEvents ScaleBox As EvteTro.CasillaTexto
    Friend WithEvents ScaleLabel As System.Windows.Forms.Label
    Friend WithEvents AlignPanel As EvteTro.PanelOpciones
    Friend WithEvents SizeLabel As System.Windows.Forms.Label
    Friend WithEvents ColorPicker As EvteTro.SelColor
    Friend WithEvents ColorLabel As System.Windows.Forms.Label
    Friend WithEvents RotationBox As EvteTro.CasillaTexto
    Friend WithEvents RotationLabel As System.Windows.Forms.Label
    Friend WithEvents FitCheckBox As EvteTro.CtlCheckBox
    Friend WithEvents CountAlignPanel As EvteTro.PanelOpciones
    Friend WithEvents CountLabel As System.Windows.Forms.Label
    Friend WithEvents CountTitleBox As EvteTro.CasillaTexto
    Friend WithEvents CountCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents NameAlignPanel As EvteTro.PanelOpciones
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents NameTitleBox As EvteTro.CasillaTexto
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents BlockTitleBox As EvteTro.CasillaTexto
    Friend WithEvents BlockTitleLabel As System.Windows.Forms.Label
    Friend WithEvents FilterButton As System.Windows.Forms.Button
    Friend WithEvents TitleHeaderLabel As System.Windows.Forms.Label
    Friend WithEvents FooterLabel As System.Windows.Forms.Label
    Friend WithEvents AlignHeaderLabel As System.Windows.Forms.Label
    Friend WithEvents ScaleHeaderLabel As System.Windows.Forms.Label
    Friend WithEvents AltRowLabel As System.Windows.Forms.Label
    Friend WithEvents AltRowBox As EvteTro.CasillaTexto
    Friend WithEvents AltTitleLabel As System.Windows.Forms.Label
    Friend WithEvents AltTitleBox As EvteTro.CasillaTexto
    Friend WithEvents TableTitleBox As EvteTro.CasillaTexto
    Friend WithEvents TableTitleLabel As System.Windows.Forms.Label
    Friend WithEvents UsedOnlyCheckBox As EvteTro.CtlCheckBox
    Friend WithEvents Languages As EvteTro.Idiomas
End Class
