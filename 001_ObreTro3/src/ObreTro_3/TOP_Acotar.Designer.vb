Namespace ObreTro_3
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TOP_Acotar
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TOP_Acotar))
        Me.FormatGroup = New System.Windows.Forms.GroupBox()
        Me.HeaderLabel = New System.Windows.Forms.Label()
        Me.OptionsGroup = New System.Windows.Forms.GroupBox()
        Me.PreviewPicture = New System.Windows.Forms.PictureBox()
        Me.PaintPanel = New System.Windows.Forms.Panel()
        Me.CurvesPanel = New System.Windows.Forms.Panel()
        Me.SecondCaption = New System.Windows.Forms.Label()
        Me.CaptionLabel = New System.Windows.Forms.Label()
        Me.DecimalsGroup = New System.Windows.Forms.GroupBox()
        Me.CropPanel = New System.Windows.Forms.Panel()
        Me.MarginCaption = New System.Windows.Forms.Label()
        Me.UnitsCaption = New System.Windows.Forms.Label()
        Me.MarginTextBox = New EvteTro.CasillaTexto()
        Me.SummaryMessage = New EvteTro.LabelMensaje()
        Me.CropOptions = New EvteTro.PanelOpciones()
        Me.ColorPicker = New EvteTro.SelColor()
        Me.ChangeColorCheckBox = New EvteTro.CtlCheckBox()
        Me.EveryXTextBox = New EvteTro.CasillaTexto()
        Me.CurvesOptions = New EvteTro.PanelOpciones()
        Me.ShapeMessage = New EvteTro.LabelMensaje()
        Me.ShapeOptions = New EvteTro.PanelOpciones()
        Me.UnitsOptions = New EvteTro.PanelOpciones()
        Me.NoteMessage = New EvteTro.LabelMensaje()
        Me.AlignCheckBox = New EvteTro.CtlCheckBox()
        Me.HeightTextBox = New EvteTro.CasillaTexto()
        Me.StorageControl = New EvteTro.Almacen()
        Me.StatusBar = New EvteTro.BarraEstado()
        Me.TopBand = New EvteTro.BandaSuperior()
        Me.LanguageSelector = New EvteTro.Idiomas(Me.components)
        Me.DecimalsOptions = New EvteTro.PanelOpciones()
        Me.DecimalsCaption = New System.Windows.Forms.Label()
        Me.FormatGroup.SuspendLayout()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.PreviewPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PaintPanel.SuspendLayout()
        Me.CurvesPanel.SuspendLayout()
        Me.DecimalsGroup.SuspendLayout()
        Me.CropPanel.SuspendLayout()
        Me.TopBand.SuspendLayout()
        CType(Me.LanguageSelector, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FormatGroup
        '
        Me.FormatGroup.Controls.Add(Me.DecimalsCaption)
        Me.FormatGroup.Controls.Add(Me.DecimalsOptions)
        Me.FormatGroup.Controls.Add(Me.UnitsCaption)
        Me.FormatGroup.Controls.Add(Me.UnitsOptions)
        Me.FormatGroup.Controls.Add(Me.NoteMessage)
        Me.FormatGroup.Controls.Add(Me.AlignCheckBox)
        Me.FormatGroup.Controls.Add(Me.HeightTextBox)
        Me.FormatGroup.Controls.Add(Me.HeaderLabel)
        Me.FormatGroup.Location = New System.Drawing.Point(103, 282)
        Me.FormatGroup.Name = "Lista_grupos"
        Me.FormatGroup.Size = New System.Drawing.Size(287, 229)
        Me.FormatGroup.TabIndex = 49
        Me.FormatGroup.TabStop = False
        Me.FormatGroup.Text = "Dimensiones"
        '
        'HeaderLabel
        '
        Me.HeaderLabel.AutoSize = True
        Me.HeaderLabel.Location = New System.Drawing.Point(37, 82)
        Me.HeaderLabel.Name = "Label1"
        Me.HeaderLabel.Size = New System.Drawing.Size(136, 13)
        Me.HeaderLabel.TabIndex = 0
        Me.HeaderLabel.Text = "Cambiar todas la curvas"
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.PaintPanel)
        Me.OptionsGroup.Controls.Add(Me.ShapeOptions)
        Me.OptionsGroup.Location = New System.Drawing.Point(402, 43)
        Me.OptionsGroup.Name = "GroupBox2"
        Me.OptionsGroup.Size = New System.Drawing.Size(354, 216)
        Me.OptionsGroup.TabIndex = 50
        Me.OptionsGroup.TabStop = False
        Me.OptionsGroup.Text = "Modificar la forma"
        '
        'PreviewPicture
        '
        Me.PreviewPicture.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PreviewPicture.Location = New System.Drawing.Point(111, 46)
        Me.PreviewPicture.Name = "PictureBox1"
        Me.PreviewPicture.Size = New System.Drawing.Size(276, 219)
        Me.PreviewPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PreviewPicture.TabIndex = 54
        Me.PreviewPicture.TabStop = False
        '
        'PaintPanel
        '
        Me.PaintPanel.Controls.Add(Me.CurvesPanel)
        Me.PaintPanel.Controls.Add(Me.CurvesOptions)
        Me.PaintPanel.Controls.Add(Me.ShapeMessage)
        Me.PaintPanel.Location = New System.Drawing.Point(21, 55)
        Me.PaintPanel.Name = "Panel1"
        Me.PaintPanel.Size = New System.Drawing.Size(321, 153)
        Me.PaintPanel.TabIndex = 80
        '
        'CurvesPanel
        '
        Me.CurvesPanel.Controls.Add(Me.CaptionLabel)
        Me.CurvesPanel.Controls.Add(Me.EveryXTextBox)
        Me.CurvesPanel.Controls.Add(Me.SecondCaption)
        Me.CurvesPanel.Location = New System.Drawing.Point(30, 121)
        Me.CurvesPanel.Name = "PanelQueCurvas"
        Me.CurvesPanel.Size = New System.Drawing.Size(282, 27)
        Me.CurvesPanel.TabIndex = 81
        '
        'SecondCaption
        '
        Me.SecondCaption.AutoSize = True
        Me.SecondCaption.Location = New System.Drawing.Point(15, 4)
        Me.SecondCaption.Name = "Label2"
        Me.SecondCaption.Size = New System.Drawing.Size(115, 13)
        Me.SecondCaption.TabIndex = 2
        Me.SecondCaption.Text = "Cada X puntos, sólo uno"
        '
        'CaptionLabel
        '
        Me.CaptionLabel.AutoSize = True
        Me.CaptionLabel.Location = New System.Drawing.Point(179, 4)
        Me.CaptionLabel.Name = "Label3"
        Me.CaptionLabel.Size = New System.Drawing.Size(83, 13)
        Me.CaptionLabel.TabIndex = 4
        Me.CaptionLabel.Text = "Puntos cercanos"
        '
        'DecimalsGroup
        '
        Me.DecimalsGroup.Controls.Add(Me.CropPanel)
        Me.DecimalsGroup.Controls.Add(Me.SummaryMessage)
        Me.DecimalsGroup.Controls.Add(Me.CropOptions)
        Me.DecimalsGroup.Controls.Add(Me.ColorPicker)
        Me.DecimalsGroup.Controls.Add(Me.ChangeColorCheckBox)
        Me.DecimalsGroup.Location = New System.Drawing.Point(402, 267)
        Me.DecimalsGroup.Name = "GroupBox3"
        Me.DecimalsGroup.Size = New System.Drawing.Size(354, 244)
        Me.DecimalsGroup.TabIndex = 55
        Me.DecimalsGroup.TabStop = False
        Me.DecimalsGroup.Text = "Que tipo las curvas"
        '
        'CropPanel
        '
        Me.CropPanel.Controls.Add(Me.MarginTextBox)
        Me.CropPanel.Controls.Add(Me.MarginCaption)
        Me.CropPanel.Location = New System.Drawing.Point(69, 206)
        Me.CropPanel.Name = "PanelRecortar"
        Me.CropPanel.Size = New System.Drawing.Size(265, 29)
        Me.CropPanel.TabIndex = 83
        '
        'MarginCaption
        '
        Me.MarginCaption.AutoSize = True
        Me.MarginCaption.Location = New System.Drawing.Point(3, 5)
        Me.MarginCaption.Name = "Label4"
        Me.MarginCaption.Size = New System.Drawing.Size(167, 13)
        Me.MarginCaption.TabIndex = 4
        Me.MarginCaption.Text = "Colocar el texto fuera del técnico"
        '
        'UnitsCaption
        '
        Me.UnitsCaption.AutoSize = True
        Me.UnitsCaption.Location = New System.Drawing.Point(37, 150)
        Me.UnitsCaption.Name = "Label5"
        Me.UnitsCaption.Size = New System.Drawing.Size(55, 13)
        Me.UnitsCaption.TabIndex = 82
        Me.UnitsCaption.Text = "Unidades"
        '
        'MarginTextBox
        '
        Me.MarginTextBox._ARK_IncrementoSlider = 0.1!
        Me.MarginTextBox._ARK_MaximunValue = 0.0!
        Me.MarginTextBox._ARK_MinimunValue = 0.0!
        Me.MarginTextBox._ARK_Numero_Decimales = 2
        Me.MarginTextBox._ARK_Slider = False
        Me.MarginTextBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Decimal_positivo
        Me.MarginTextBox._ARK_Varias_Fuentes = False
        Me.MarginTextBox.Location = New System.Drawing.Point(179, 2)
        Me.MarginTextBox.Name = "MargenTexto"
        Me.MarginTextBox.Size = New System.Drawing.Size(34, 20)
        Me.MarginTextBox.TabIndex = 5
        Me.MarginTextBox.Text = ""
        '
        'SummaryMessage
        '
        Me.SummaryMessage._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Ninguno
        Me.SummaryMessage._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Solo_Imagen
        Me.SummaryMessage.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.SummaryMessage.Cursor = System.Windows.Forms.Cursors.Default
        Me.SummaryMessage.FlatAppearance.BorderSize = 0
        Me.SummaryMessage.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.SummaryMessage.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.SummaryMessage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SummaryMessage.Image = CType(resources.GetObject("DescripcionRecortar.Image"), System.Drawing.Image)
        Me.SummaryMessage.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.SummaryMessage.Location = New System.Drawing.Point(25, 57)
        Me.SummaryMessage.Name = "DescripcionRecortar"
        Me.SummaryMessage.Size = New System.Drawing.Size(308, 53)
        Me.SummaryMessage.TabIndex = 82
        Me.SummaryMessage.Text = "Se utiliza para cuando es ADOQUIN en una sección, no existe. No lo acota por sí s" & _
            "olo. Ponemos el texto en el técnico recuadrado donde existe 2 secciones iguales." & _
            ""
        Me.SummaryMessage.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.SummaryMessage.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.SummaryMessage.UseVisualStyleBackColor = True
        '
        'CropOptions
        '
        Me.CropOptions._ARK_AnchoControles = 150
        Me.CropOptions._ARK_MultiSelect = False
        Me.CropOptions._ARK_Ordenar = False
        Me.CropOptions._ARK_Origen = EvteTro.PanelOpciones.Origen.Path_Registro
        Me.CropOptions._ARK_padding = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.CropOptions._ARK_Path = "COMPROBANDO"
        Me.CropOptions._ARK_PuedoBorrar = False
        Me.CropOptions._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.Radiobutton
        Me.CropOptions._ARK_UsarClavesRegistro = False
        Me.CropOptions._ARK_Varias_Fuentes = False
        Me.CropOptions.AutoScroll = True
        Me.CropOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CropOptions.Location = New System.Drawing.Point(49, 113)
        Me.CropOptions.Name = "Recortar"
        Me.CropOptions.Size = New System.Drawing.Size(284, 88)
        Me.CropOptions.TabIndex = 81
        Me.CropOptions.Tag = ""
        '
        'ColorPicker
        '
        Me.ColorPicker._ARK_NoMostrarSeleccion = False
        Me.ColorPicker._ARK_Valor = "1"
        Me.ColorPicker.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ColorPicker.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ColorPicker.Location = New System.Drawing.Point(241, 29)
        Me.ColorPicker.Name = "Color"
        Me.ColorPicker.Size = New System.Drawing.Size(92, 19)
        Me.ColorPicker.TabIndex = 53
        '
        'ChangeColorCheckBox
        '
        Me.ChangeColorCheckBox._ARK_Varias_Fuentes = False
        Me.ChangeColorCheckBox.AutoSize = True
        Me.ChangeColorCheckBox.Location = New System.Drawing.Point(25, 31)
        Me.ChangeColorCheckBox.Name = "CambiarColor"
        Me.ChangeColorCheckBox.Size = New System.Drawing.Size(205, 17)
        Me.ChangeColorCheckBox.TabIndex = 52
        Me.ChangeColorCheckBox.Text = "El rayado del batán y el yeso"
        Me.ChangeColorCheckBox.UseVisualStyleBackColor = True
        '
        'EveryXTextBox
        '
        Me.EveryXTextBox._ARK_IncrementoSlider = 0.1!
        Me.EveryXTextBox._ARK_MaximunValue = 0.0!
        Me.EveryXTextBox._ARK_MinimunValue = 0.0!
        Me.EveryXTextBox._ARK_Numero_Decimales = 2
        Me.EveryXTextBox._ARK_Slider = False
        Me.EveryXTextBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Entero_positivo
        Me.EveryXTextBox._ARK_Varias_Fuentes = False
        Me.EveryXTextBox.Location = New System.Drawing.Point(136, 1)
        Me.EveryXTextBox.Name = "CadaX"
        Me.EveryXTextBox.Size = New System.Drawing.Size(34, 20)
        Me.EveryXTextBox.TabIndex = 3
        Me.EveryXTextBox.Text = ""
        '
        'CurvesOptions
        '
        Me.CurvesOptions._ARK_AnchoControles = 150
        Me.CurvesOptions._ARK_MultiSelect = False
        Me.CurvesOptions._ARK_Ordenar = False
        Me.CurvesOptions._ARK_Origen = EvteTro.PanelOpciones.Origen.Path_Registro
        Me.CurvesOptions._ARK_padding = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.CurvesOptions._ARK_Path = "DISTANCIA_TOPOGRAFICO_ARQUITECTURA\STyle_de_curvas"
        Me.CurvesOptions._ARK_PuedoBorrar = False
        Me.CurvesOptions._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.Radiobutton
        Me.CurvesOptions._ARK_UsarClavesRegistro = False
        Me.CurvesOptions._ARK_Varias_Fuentes = False
        Me.CurvesOptions.AutoScroll = True
        Me.CurvesOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CurvesOptions.Location = New System.Drawing.Point(29, 59)
        Me.CurvesOptions.Name = "QueCurvas"
        Me.CurvesOptions.Size = New System.Drawing.Size(284, 59)
        Me.CurvesOptions.TabIndex = 80
        Me.CurvesOptions.Tag = ""
        '
        'ShapeMessage
        '
        Me.ShapeMessage._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Ninguno
        Me.ShapeMessage._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Solo_Imagen
        Me.ShapeMessage.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ShapeMessage.Cursor = System.Windows.Forms.Cursors.Default
        Me.ShapeMessage.FlatAppearance.BorderSize = 0
        Me.ShapeMessage.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ShapeMessage.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ShapeMessage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ShapeMessage.Image = CType(resources.GetObject("PanelFormarotular.Image"), System.Drawing.Image)
        Me.ShapeMessage.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ShapeMessage.Location = New System.Drawing.Point(4, 3)
        Me.ShapeMessage.Name = "PanelFormarotular"
        Me.ShapeMessage.Size = New System.Drawing.Size(308, 53)
        Me.ShapeMessage.TabIndex = 76
        Me.ShapeMessage.Text = "En las curvas pequeñas, no se coloca los puntos necesarios" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "para dibuj" & _
            "arla. Indicamos esto, para poder cambiarlas desde aquí."
        Me.ShapeMessage.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ShapeMessage.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ShapeMessage.UseVisualStyleBackColor = True
        '
        'ShapeOptions
        '
        Me.ShapeOptions._ARK_AnchoControles = 150
        Me.ShapeOptions._ARK_MultiSelect = False
        Me.ShapeOptions._ARK_Ordenar = False
        Me.ShapeOptions._ARK_Origen = EvteTro.PanelOpciones.Origen.Path_Registro
        Me.ShapeOptions._ARK_padding = New System.Windows.Forms.Padding(0, 0, 30, 0)
        Me.ShapeOptions._ARK_Path = "RECORTAR TEXTOS\Cuando_horizontal"
        Me.ShapeOptions._ARK_PuedoBorrar = False
        Me.ShapeOptions._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.Radiobutton
        Me.ShapeOptions._ARK_UsarClavesRegistro = False
        Me.ShapeOptions._ARK_Varias_Fuentes = False
        Me.ShapeOptions.AutoScroll = True
        Me.ShapeOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShapeOptions.Location = New System.Drawing.Point(20, 20)
        Me.ShapeOptions.Name = "FormaRotular"
        Me.ShapeOptions.Size = New System.Drawing.Size(322, 29)
        Me.ShapeOptions.TabIndex = 79
        Me.ShapeOptions.Tag = ""
        '
        'UnitsOptions
        '
        Me.UnitsOptions._ARK_AnchoControles = 150
        Me.UnitsOptions._ARK_MultiSelect = False
        Me.UnitsOptions._ARK_Ordenar = False
        Me.UnitsOptions._ARK_Origen = EvteTro.PanelOpciones.Origen.Path_Registro
        Me.UnitsOptions._ARK_padding = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.UnitsOptions._ARK_Path = "Decimales_en_forma_rotular\Unidades_pieces"
        Me.UnitsOptions._ARK_PuedoBorrar = False
        Me.UnitsOptions._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.Checkbox
        Me.UnitsOptions._ARK_UsarClavesRegistro = False
        Me.UnitsOptions._ARK_Varias_Fuentes = False
        Me.UnitsOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnitsOptions.Location = New System.Drawing.Point(99, 145)
        Me.UnitsOptions.Name = "Unidades"
        Me.UnitsOptions.Size = New System.Drawing.Size(152, 31)
        Me.UnitsOptions.TabIndex = 81
        Me.UnitsOptions.Tag = ""
        '
        'NoteMessage
        '
        Me.NoteMessage._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Ninguno
        Me.NoteMessage._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Solo_Imagen
        Me.NoteMessage.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.NoteMessage.Cursor = System.Windows.Forms.Cursors.Default
        Me.NoteMessage.FlatAppearance.BorderSize = 0
        Me.NoteMessage.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.NoteMessage.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.NoteMessage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.NoteMessage.Image = CType(resources.GetObject("LabelMensaje4.Image"), System.Drawing.Image)
        Me.NoteMessage.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.NoteMessage.Location = New System.Drawing.Point(10, 19)
        Me.NoteMessage.Name = "LabelMensaje4"
        Me.NoteMessage.Size = New System.Drawing.Size(261, 48)
        Me.NoteMessage.TabIndex = 74
        Me.NoteMessage.Text = "Indicamos la altura del texto, las unidades y los decimales de las cotas."
        Me.NoteMessage.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.NoteMessage.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.NoteMessage.UseVisualStyleBackColor = True
        '
        'AlignCheckBox
        '
        Me.AlignCheckBox._ARK_Varias_Fuentes = False
        Me.AlignCheckBox.AutoSize = True
        Me.AlignCheckBox.Location = New System.Drawing.Point(40, 114)
        Me.AlignCheckBox.Name = "Alinear"
        Me.AlignCheckBox.Size = New System.Drawing.Size(200, 17)
        Me.AlignCheckBox.TabIndex = 2
        Me.AlignCheckBox.Text = "Alinear el texto con la cota"
        Me.AlignCheckBox.UseVisualStyleBackColor = True
        '
        'HeightTextBox
        '
        Me.HeightTextBox._ARK_IncrementoSlider = 0.1!
        Me.HeightTextBox._ARK_MaximunValue = 0.0!
        Me.HeightTextBox._ARK_MinimunValue = 0.0!
        Me.HeightTextBox._ARK_Numero_Decimales = 2
        Me.HeightTextBox._ARK_Slider = False
        Me.HeightTextBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Decimal_positivo
        Me.HeightTextBox._ARK_Varias_Fuentes = False
        Me.HeightTextBox.Location = New System.Drawing.Point(179, 79)
        Me.HeightTextBox.Name = "Altura"
        Me.HeightTextBox.Size = New System.Drawing.Size(41, 20)
        Me.HeightTextBox.TabIndex = 1
        Me.HeightTextBox.Text = "0.20"
        '
        'StorageControl
        '
        Me.StorageControl._ARK_Almacen = "MARCO"
        Me.StorageControl._ARK_AlmacenGeneral = Nothing
        Me.StorageControl._ARK_Automatico = False
        Me.StorageControl._ARK_BotonBorrar = True
        Me.StorageControl._ARK_BotonBorrarGeneral = False
        Me.StorageControl._ARK_BotonExportar = False
        Me.StorageControl._ARK_BotonGuardar = True
        Me.StorageControl._ARK_BotonImportar = False
        Me.StorageControl._ARK_BotonResetear = True
        Me.StorageControl._ARK_DirRegistro = "HKEY_CURRENT_USER\Software\ObreTro\PrimerBarraTop"
        Me.StorageControl._ARK_DirRegistroGeneral = "HKEY_CURRENT_USER\Software\ObreTro"
        Me.StorageControl._ARK_GuardarAutomatico = True
        Me.StorageControl._ARK_MensajeActualizar = True
        Me.StorageControl._ARK_ModoListBox = False
        Me.StorageControl._ARK_Titular = "MARCO"
        Me.StorageControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StorageControl.AutoSize = True
        Me.StorageControl.Location = New System.Drawing.Point(117, 4)
        Me.StorageControl.Margin = New System.Windows.Forms.Padding(2)
        Me.StorageControl.Name = "AlmacenBarraTOP"
        Me.StorageControl.Size = New System.Drawing.Size(639, 29)
        Me.StorageControl.TabIndex = 48
        '
        'StatusBar
        '
        Me.StatusBar._ARK_checkProteccion = False
        Me.StatusBar._ARK_Proteccion = ""
        Me.StatusBar._ARK_ShowNameProgram = False
        Me.StatusBar.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.StatusBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.StatusBar.Location = New System.Drawing.Point(100, 522)
        Me.StatusBar.Name = "BarraEstado1"
        Me.StatusBar.Size = New System.Drawing.Size(667, 21)
        Me.StatusBar.SizingGrip = True
        Me.StatusBar.TabIndex = 47
        '
        'TopBand
        '
        Me.TopBand.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TopBand.BackColor2 = System.Drawing.SystemColors.Control
        Me.TopBand.ColorSubTitulo = System.Drawing.Color.Gray
        Me.TopBand.ColorTitulo = System.Drawing.Color.LightGray
        Me.TopBand.Controls.Add(Me.LanguageSelector)
        Me.TopBand.Descripcion = "Poder acotar de forma sencilla, rápida"
        Me.TopBand.Dock = System.Windows.Forms.DockStyle.Left
        Me.TopBand.FuenteSubTitulo = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TopBand.FuenteTitulo = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TopBand.GradientMode = EvteTro.BandaSuperior.LinearGradientMode.Horizontal
        Me.TopBand.ImagenLateral = CType(resources.GetObject("BandaSuperior1.ImagenLateral"), System.Drawing.Image)
        Me.TopBand.Location = New System.Drawing.Point(0, 0)
        Me.TopBand.MargenX = 20.0!
        Me.TopBand.Margin = New System.Windows.Forms.Padding(0)
        Me.TopBand.Name = "BandaSuperior1"
        Me.TopBand.Orientacion = EvteTro.BandaSuperior.Orientado.Vertical
        Me.TopBand.SituacionImagenes = New System.Drawing.Point(0, 0)
        Me.TopBand.Size = New System.Drawing.Size(100, 543)
        Me.TopBand.TabIndex = 46
        Me.TopBand.Titulo = "Distancias de menú técnico"
        '
        'LanguageSelector
        '
        Me.LanguageSelector.BackgroundImage = CType(resources.GetObject("Idiomas1.BackgroundImage"), System.Drawing.Image)
        Me.LanguageSelector.Location = New System.Drawing.Point(7, 5)
        Me.LanguageSelector.Name = "Idiomas1"
        Me.LanguageSelector.Size = New System.Drawing.Size(20, 14)
        Me.LanguageSelector.TabIndex = 0
        Me.LanguageSelector.TabStop = False
        '
        'DecimalsOptions
        '
        Me.DecimalsOptions._ARK_AnchoControles = 150
        Me.DecimalsOptions._ARK_MultiSelect = False
        Me.DecimalsOptions._ARK_Ordenar = False
        Me.DecimalsOptions._ARK_Origen = EvteTro.PanelOpciones.Origen.Path_Registro
        Me.DecimalsOptions._ARK_padding = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.DecimalsOptions._ARK_Path = "Decimales\Decimales_longitudes"
        Me.DecimalsOptions._ARK_PuedoBorrar = False
        Me.DecimalsOptions._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.Checkbox
        Me.DecimalsOptions._ARK_UsarClavesRegistro = False
        Me.DecimalsOptions._ARK_Varias_Fuentes = False
        Me.DecimalsOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DecimalsOptions.Location = New System.Drawing.Point(161, 182)
        Me.DecimalsOptions.Name = "Decimales"
        Me.DecimalsOptions.Size = New System.Drawing.Size(90, 31)
        Me.DecimalsOptions.TabIndex = 83
        Me.DecimalsOptions.Tag = ""
        '
        'DecimalsCaption
        '
        Me.DecimalsCaption.AutoSize = True
        Me.DecimalsCaption.Location = New System.Drawing.Point(37, 191)
        Me.DecimalsCaption.Name = "Label6"
        Me.DecimalsCaption.Size = New System.Drawing.Size(112, 13)
        Me.DecimalsCaption.TabIndex = 84
        Me.DecimalsCaption.Text = "Número de decimales"
        '
        'TOP_Acotar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(767, 543)
        Me.Controls.Add(Me.DecimalsGroup)
        Me.Controls.Add(Me.PreviewPicture)
        Me.Controls.Add(Me.OptionsGroup)
        Me.Controls.Add(Me.FormatGroup)
        Me.Controls.Add(Me.StorageControl)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.TopBand)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MinimumSize = New System.Drawing.Size(783, 577)
        Me.Name = "TOP_Acotar"
        Me.Text = "B1"
        Me.FormatGroup.ResumeLayout(False)
        Me.FormatGroup.PerformLayout()
        Me.OptionsGroup.ResumeLayout(False)
        CType(Me.PreviewPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PaintPanel.ResumeLayout(False)
        Me.CurvesPanel.ResumeLayout(False)
        Me.CurvesPanel.PerformLayout()
        Me.DecimalsGroup.ResumeLayout(False)
        Me.DecimalsGroup.PerformLayout()
        Me.CropPanel.ResumeLayout(False)
        Me.CropPanel.PerformLayout()
        Me.TopBand.ResumeLayout(False)
        CType(Me.LanguageSelector, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StorageControl As EvteTro.Almacen
    Friend WithEvents StatusBar As EvteTro.BarraEstado
    Friend WithEvents TopBand As EvteTro.BandaSuperior
    Friend WithEvents LanguageSelector As EvteTro.Idiomas
    Friend WithEvents FormatGroup As System.Windows.Forms.GroupBox
    Friend WithEvents AlignCheckBox As EvteTro.CtlCheckBox
    Friend WithEvents HeightTextBox As EvteTro.CasillaTexto
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents NoteMessage As EvteTro.LabelMensaje
    Friend WithEvents OptionsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents ChangeColorCheckBox As EvteTro.CtlCheckBox
    Friend WithEvents PreviewPicture As System.Windows.Forms.PictureBox
    Friend WithEvents ShapeOptions As EvteTro.PanelOpciones
    Friend WithEvents PaintPanel As System.Windows.Forms.Panel
    Friend WithEvents ShapeMessage As EvteTro.LabelMensaje
    Friend WithEvents CurvesPanel As System.Windows.Forms.Panel
    Friend WithEvents CaptionLabel As System.Windows.Forms.Label
    Friend WithEvents EveryXTextBox As EvteTro.CasillaTexto
    Friend WithEvents SecondCaption As System.Windows.Forms.Label
    Friend WithEvents CurvesOptions As EvteTro.PanelOpciones
    Friend WithEvents DecimalsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents ColorPicker As EvteTro.SelColor
    Friend WithEvents CropPanel As System.Windows.Forms.Panel
    Friend WithEvents MarginTextBox As EvteTro.CasillaTexto
    Friend WithEvents MarginCaption As System.Windows.Forms.Label
    Friend WithEvents SummaryMessage As EvteTro.LabelMensaje
    Friend WithEvents CropOptions As EvteTro.PanelOpciones
    Friend WithEvents UnitsCaption As System.Windows.Forms.Label
    Friend WithEvents UnitsOptions As EvteTro.PanelOpciones
    Friend WithEvents DecimalsCaption As System.Windows.Forms.Label
    Friend WithEvents DecimalsOptions As EvteTro.PanelOpciones

End Class
End Namespace
