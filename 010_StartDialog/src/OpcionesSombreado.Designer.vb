<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OpcionesSombreado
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OpcionesSombreado))
        Me.MainTabControl = New System.Windows.Forms.TabControl
        Me.SortTabPage = New System.Windows.Forms.TabPage
        Me.SortPanel = New System.Windows.Forms.Panel
        Me.SortMessageLabel = New EvteTro.LabelMensaje
        Me.SortOptionsPanel = New EvteTro.PanelOpciones
        Me.SortHintLabel = New System.Windows.Forms.Label
        Me.FormatTabPage = New System.Windows.Forms.TabPage
        Me.FormatOptionsPanel = New EvteTro.PanelFijoOpciones
        Me.InputRadioButton = New System.Windows.Forms.RadioButton
        Me.OutputRadioButton = New System.Windows.Forms.RadioButton
        Me.FormatHintLabel = New System.Windows.Forms.Label
        Me.AssociatedTabPage = New System.Windows.Forms.TabPage
        Me.AssociatedCheckBox = New EvteTro.CtlCheckBox
        Me.AssociatedMessageLabel = New EvteTro.LabelMensaje
        Me.MarginTabPage = New System.Windows.Forms.TabPage
        Me.Label2 = New System.Windows.Forms.Label
        Me.MarginTextBox = New EvteTro.CasillaTexto
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox
        Me.FrameLabelCheckBox = New EvteTro.CtlCheckBox
        Me.FrameMessageLabel = New EvteTro.LabelMensaje
        Me.LooseFramesTabPage = New System.Windows.Forms.TabPage
        Me.LooseFramesCheckBox = New EvteTro.CtlCheckBox
        Me.LooseFramesMessageLabel = New EvteTro.LabelMensaje
        Me.StatusBar = New EvteTro.BarraEstado
        Me.MainTabControl.SuspendLayout()
        Me.SortTabPage.SuspendLayout()
        Me.SortPanel.SuspendLayout()
        Me.FormatTabPage.SuspendLayout()
        Me.FormatOptionsPanel.SuspendLayout()
        Me.AssociatedTabPage.SuspendLayout()
        Me.MarginTabPage.SuspendLayout()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LooseFramesTabPage.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainTabControl
        '
        Me.MainTabControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.MainTabControl.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.MainTabControl.Controls.Add(Me.SortTabPage)
        Me.MainTabControl.Controls.Add(Me.FormatTabPage)
        Me.MainTabControl.Controls.Add(Me.AssociatedTabPage)
        Me.MainTabControl.Controls.Add(Me.MarginTabPage)
        Me.MainTabControl.Controls.Add(Me.LooseFramesTabPage)
        Me.MainTabControl.Location = New System.Drawing.Point(11, 11)
        Me.MainTabControl.Margin = New System.Windows.Forms.Padding(2)
        Me.MainTabControl.Multiline = True
        Me.MainTabControl.Name = "TabControl2"
        Me.MainTabControl.SelectedIndex = 0
        Me.MainTabControl.Size = New System.Drawing.Size(402, 240)
        Me.MainTabControl.TabIndex = 5
        '
        'SortTabPage
        '
        Me.SortTabPage.Controls.Add(Me.SortPanel)
        Me.SortTabPage.Location = New System.Drawing.Point(4, 25)
        Me.SortTabPage.Margin = New System.Windows.Forms.Padding(2)
        Me.SortTabPage.Name = "TabPage6"
        Me.SortTabPage.Padding = New System.Windows.Forms.Padding(2)
        Me.SortTabPage.Size = New System.Drawing.Size(394, 219)
        Me.SortTabPage.TabIndex = 0
        Me.SortTabPage.Text = "Ordenación Sombreado"
        Me.SortTabPage.UseVisualStyleBackColor = True
        '
        'SortPanel
        '
        Me.SortPanel.Controls.Add(Me.SortMessageLabel)
        Me.SortPanel.Controls.Add(Me.SortOptionsPanel)
        Me.SortPanel.Controls.Add(Me.SortHintLabel)
        Me.SortPanel.Location = New System.Drawing.Point(5, 3)
        Me.SortPanel.Name = "PanelOrdenacion"
        Me.SortPanel.Size = New System.Drawing.Size(384, 181)
        Me.SortPanel.TabIndex = 60
        '
        'SortMessageLabel
        '
        Me.SortMessageLabel._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Rectangular
        Me.SortMessageLabel._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Mensaje
        Me.SortMessageLabel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.SortMessageLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.SortMessageLabel.FlatAppearance.BorderSize = 0
        Me.SortMessageLabel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.SortMessageLabel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SortMessageLabel.Image = CType(resources.GetObject("LabelMensaje1.Image"), System.Drawing.Image)
        Me.SortMessageLabel.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.SortMessageLabel.Location = New System.Drawing.Point(3, 3)
        Me.SortMessageLabel.Name = "LabelMensaje1"
        Me.SortMessageLabel.Size = New System.Drawing.Size(374, 111)
        Me.SortMessageLabel.TabIndex = 59
        Me.SortMessageLabel.Text = resources.GetString("LabelMensaje1.Text")
        Me.SortMessageLabel.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.SortMessageLabel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.SortMessageLabel.UseVisualStyleBackColor = True
        '
        'SortOptionsPanel
        '
        Me.SortOptionsPanel._ARK_MultiSelect = False
        Me.SortOptionsPanel._ARK_Ordenar = False
        Me.SortOptionsPanel._ARK_Origen = EvteTro.PanelOpciones.Origen.Construccion
        Me.SortOptionsPanel._ARK_padding = New System.Windows.Forms.Padding(0)
        Me.SortOptionsPanel._ARK_Path = "SOMBREADO¨ORDENACION¨"
        Me.SortOptionsPanel._ARK_PuedoBorrar = False
        Me.SortOptionsPanel._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.Configuracion
        Me.SortOptionsPanel._ARK_UsarClavesRegistro = False
        Me.SortOptionsPanel._ARK_Varias_Fuentes = False
        Me.SortOptionsPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SortOptionsPanel.Location = New System.Drawing.Point(195, 121)
        Me.SortOptionsPanel.Margin = New System.Windows.Forms.Padding(2)
        Me.SortOptionsPanel.Name = "ConfiguracionºOrdenacion"
        Me.SortOptionsPanel.Size = New System.Drawing.Size(168, 24)
        Me.SortOptionsPanel.TabIndex = 10
        Me.SortOptionsPanel.Tag = ""
        '
        'SortHintLabel
        '
        Me.SortHintLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SortHintLabel.Location = New System.Drawing.Point(28, 117)
        Me.SortHintLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.SortHintLabel.Name = "Label13"
        Me.SortHintLabel.Size = New System.Drawing.Size(178, 28)
        Me.SortHintLabel.TabIndex = 19
        Me.SortHintLabel.Text = "Ordenacion de las variables activa simultáneamente"
        '
        'FormatTabPage
        '
        Me.FormatTabPage.Controls.Add(Me.FormatOptionsPanel)
        Me.FormatTabPage.Controls.Add(Me.FormatHintLabel)
        Me.FormatTabPage.Location = New System.Drawing.Point(4, 25)
        Me.FormatTabPage.Margin = New System.Windows.Forms.Padding(2)
        Me.FormatTabPage.Name = "TabPage7"
        Me.FormatTabPage.Padding = New System.Windows.Forms.Padding(2)
        Me.FormatTabPage.Size = New System.Drawing.Size(394, 219)
        Me.FormatTabPage.TabIndex = 1
        Me.FormatTabPage.Text = "Formatos de Impresión"
        Me.FormatTabPage.UseVisualStyleBackColor = True
        '
        'FormatOptionsPanel
        '
        Me.FormatOptionsPanel._ARK_Apariencia_marcado = 1
        Me.FormatOptionsPanel._ARK_Apariencia_normal = 0
        Me.FormatOptionsPanel._ARK_Varias_Fuentes = False
        Me.FormatOptionsPanel.Controls.Add(Me.InputRadioButton)
        Me.FormatOptionsPanel.Controls.Add(Me.OutputRadioButton)
        Me.FormatOptionsPanel.Location = New System.Drawing.Point(16, 39)
        Me.FormatOptionsPanel.Margin = New System.Windows.Forms.Padding(2)
        Me.FormatOptionsPanel.Name = "ConfiguracionºFormato"
        Me.FormatOptionsPanel.Size = New System.Drawing.Size(343, 134)
        Me.FormatOptionsPanel.TabIndex = 23
        '
        'InputRadioButton
        '
        Me.InputRadioButton.Appearance = System.Windows.Forms.Appearance.Button
        Me.InputRadioButton.AutoSize = True
        Me.InputRadioButton.FlatAppearance.BorderSize = 0
        Me.InputRadioButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.InputRadioButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InputRadioButton.Image = CType(resources.GetObject("_I.Image"), System.Drawing.Image)
        Me.InputRadioButton.Location = New System.Drawing.Point(191, 9)
        Me.InputRadioButton.Margin = New System.Windows.Forms.Padding(2)
        Me.InputRadioButton.Name = "_I"
        Me.InputRadioButton.Size = New System.Drawing.Size(134, 114)
        Me.InputRadioButton.TabIndex = 1
        Me.InputRadioButton.TabStop = True
        Me.InputRadioButton.UseVisualStyleBackColor = True
        '
        'OutputRadioButton
        '
        Me.OutputRadioButton.Appearance = System.Windows.Forms.Appearance.Button
        Me.OutputRadioButton.AutoSize = True
        Me.OutputRadioButton.FlatAppearance.BorderSize = 0
        Me.OutputRadioButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.OutputRadioButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OutputRadioButton.Image = CType(resources.GetObject("_O.Image"), System.Drawing.Image)
        Me.OutputRadioButton.Location = New System.Drawing.Point(23, 8)
        Me.OutputRadioButton.Margin = New System.Windows.Forms.Padding(2)
        Me.OutputRadioButton.Name = "_O"
        Me.OutputRadioButton.Size = New System.Drawing.Size(134, 115)
        Me.OutputRadioButton.TabIndex = 0
        Me.OutputRadioButton.TabStop = True
        Me.OutputRadioButton.UseVisualStyleBackColor = True
        '
        'FormatHintLabel
        '
        Me.FormatHintLabel.AutoSize = True
        Me.FormatHintLabel.Location = New System.Drawing.Point(13, 12)
        Me.FormatHintLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.FormatHintLabel.Name = "Label16"
        Me.FormatHintLabel.Size = New System.Drawing.Size(284, 13)
        Me.FormatHintLabel.TabIndex = 34
        Me.FormatHintLabel.Text = "Elija Formato de Impresión para exportar los resultados de Sombreado"
        '
        'AssociatedTabPage
        '
        Me.AssociatedTabPage.Controls.Add(Me.AssociatedCheckBox)
        Me.AssociatedTabPage.Controls.Add(Me.AssociatedMessageLabel)
        Me.AssociatedTabPage.Location = New System.Drawing.Point(4, 25)
        Me.AssociatedTabPage.Margin = New System.Windows.Forms.Padding(2)
        Me.AssociatedTabPage.Name = "TabPage8"
        Me.AssociatedTabPage.Size = New System.Drawing.Size(394, 219)
        Me.AssociatedTabPage.TabIndex = 2
        Me.AssociatedTabPage.Text = "Variables Asociadas"
        Me.AssociatedTabPage.UseVisualStyleBackColor = True
        '
        'AssociatedCheckBox
        '
        Me.AssociatedCheckBox._ARK_Varias_Fuentes = False
        Me.AssociatedCheckBox.Location = New System.Drawing.Point(32, 121)
        Me.AssociatedCheckBox.Margin = New System.Windows.Forms.Padding(2)
        Me.AssociatedCheckBox.Name = "ConfiguracionºAsociadas"
        Me.AssociatedCheckBox.Size = New System.Drawing.Size(316, 46)
        Me.AssociatedCheckBox.TabIndex = 26
        Me.AssociatedCheckBox.Text = "Fondo de Sala Asociado"
        Me.AssociatedCheckBox.UseVisualStyleBackColor = True
        '
        'AssociatedMessageLabel
        '
        Me.AssociatedMessageLabel._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Rectangular
        Me.AssociatedMessageLabel._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Mensaje
        Me.AssociatedMessageLabel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.AssociatedMessageLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.AssociatedMessageLabel.FlatAppearance.BorderSize = 0
        Me.AssociatedMessageLabel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.AssociatedMessageLabel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AssociatedMessageLabel.Image = CType(resources.GetObject("LabelMensaje3.Image"), System.Drawing.Image)
        Me.AssociatedMessageLabel.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.AssociatedMessageLabel.Location = New System.Drawing.Point(6, 6)
        Me.AssociatedMessageLabel.Name = "LabelMensaje3"
        Me.AssociatedMessageLabel.Size = New System.Drawing.Size(379, 110)
        Me.AssociatedMessageLabel.TabIndex = 60
        Me.AssociatedMessageLabel.Text = resources.GetString("LabelMensaje3.Text")
        Me.AssociatedMessageLabel.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.AssociatedMessageLabel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.AssociatedMessageLabel.UseVisualStyleBackColor = True
        '
        'MarginTabPage
        '
        Me.MarginTabPage.Controls.Add(Me.Label2)
        Me.MarginTabPage.Controls.Add(Me.MarginTextBox)
        Me.MarginTabPage.Controls.Add(Me.LogoPictureBox)
        Me.MarginTabPage.Controls.Add(Me.FrameLabelCheckBox)
        Me.MarginTabPage.Controls.Add(Me.FrameMessageLabel)
        Me.MarginTabPage.Location = New System.Drawing.Point(4, 25)
        Me.MarginTabPage.Margin = New System.Windows.Forms.Padding(2)
        Me.MarginTabPage.Name = "TabPage9"
        Me.MarginTabPage.Size = New System.Drawing.Size(394, 211)
        Me.MarginTabPage.TabIndex = 3
        Me.MarginTabPage.Text = "Rótulo"
        Me.MarginTabPage.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(200, 174)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(118, 13)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "Margen del Recuadro"
        '
        'MarginTextBox
        '
        Me.MarginTextBox._ARK_IncrementoSlider = 0.1!
        Me.MarginTextBox._ARK_MaximunValue = 0!
        Me.MarginTextBox._ARK_MinimunValue = 0!
        Me.MarginTextBox._ARK_Numero_Decimales = 2
        Me.MarginTextBox._ARK_Slider = False
        Me.MarginTextBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Decimales
        Me.MarginTextBox._ARK_Varias_Fuentes = False
        Me.MarginTextBox.Location = New System.Drawing.Point(323, 171)
        Me.MarginTextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.MarginTextBox.Name = "ConfiguracionºMargenRotulo"
        Me.MarginTextBox.Size = New System.Drawing.Size(34, 20)
        Me.MarginTextBox.TabIndex = 28
        Me.MarginTextBox.Text = ""
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.LogoPictureBox.Location = New System.Drawing.Point(31, 78)
        Me.LogoPictureBox.Margin = New System.Windows.Forms.Padding(2)
        Me.LogoPictureBox.Name = "PictureBox1"
        Me.LogoPictureBox.Size = New System.Drawing.Size(150, 120)
        Me.LogoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.LogoPictureBox.TabIndex = 27
        Me.LogoPictureBox.TabStop = False
        '
        'FrameLabelCheckBox
        '
        Me.FrameLabelCheckBox._ARK_Varias_Fuentes = False
        Me.FrameLabelCheckBox.Location = New System.Drawing.Point(203, 146)
        Me.FrameLabelCheckBox.Margin = New System.Windows.Forms.Padding(2)
        Me.FrameLabelCheckBox.Name = "ConfiguracionºRecuadrarRotulo"
        Me.FrameLabelCheckBox.Size = New System.Drawing.Size(132, 18)
        Me.FrameLabelCheckBox.TabIndex = 26
        Me.FrameLabelCheckBox.Text = "Recuadrar el Rótulo"
        Me.FrameLabelCheckBox.UseVisualStyleBackColor = True
        '
        'FrameMessageLabel
        '
        Me.FrameMessageLabel._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Rectangular
        Me.FrameMessageLabel._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Mensaje
        Me.FrameMessageLabel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.FrameMessageLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrameMessageLabel.FlatAppearance.BorderSize = 0
        Me.FrameMessageLabel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.FrameMessageLabel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FrameMessageLabel.Image = CType(resources.GetObject("LabelMensaje4.Image"), System.Drawing.Image)
        Me.FrameMessageLabel.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.FrameMessageLabel.Location = New System.Drawing.Point(6, 5)
        Me.FrameMessageLabel.Name = "LabelMensaje4"
        Me.FrameMessageLabel.Size = New System.Drawing.Size(379, 69)
        Me.FrameMessageLabel.TabIndex = 61
        Me.FrameMessageLabel.Text = resources.GetString("LabelMensaje4.Text")
        Me.FrameMessageLabel.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.FrameMessageLabel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.FrameMessageLabel.UseVisualStyleBackColor = True
        '
        'LooseFramesTabPage
        '
        Me.LooseFramesTabPage.Controls.Add(Me.LooseFramesCheckBox)
        Me.LooseFramesTabPage.Controls.Add(Me.LooseFramesMessageLabel)
        Me.LooseFramesTabPage.Location = New System.Drawing.Point(4, 25)
        Me.LooseFramesTabPage.Margin = New System.Windows.Forms.Padding(2)
        Me.LooseFramesTabPage.Name = "TabPage10"
        Me.LooseFramesTabPage.Size = New System.Drawing.Size(394, 219)
        Me.LooseFramesTabPage.TabIndex = 4
        Me.LooseFramesTabPage.Text = "Superficies Sueltas"
        Me.LooseFramesTabPage.UseVisualStyleBackColor = True
        '
        'LooseFramesCheckBox
        '
        Me.LooseFramesCheckBox._ARK_Varias_Fuentes = False
        Me.LooseFramesCheckBox.Location = New System.Drawing.Point(28, 101)
        Me.LooseFramesCheckBox.Margin = New System.Windows.Forms.Padding(2)
        Me.LooseFramesCheckBox.Name = "ConfiguracionºTramasSueltas"
        Me.LooseFramesCheckBox.Size = New System.Drawing.Size(351, 37)
        Me.LooseFramesCheckBox.TabIndex = 26
        Me.LooseFramesCheckBox.Text = "Las tramas comprendidas dentro de un polígono cerrado considerarán como superficie" & _
            "s sueltas (sin uso)"
        Me.LooseFramesCheckBox.UseVisualStyleBackColor = True
        '
        'LooseFramesMessageLabel
        '
        Me.LooseFramesMessageLabel._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Rectangular
        Me.LooseFramesMessageLabel._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Mensaje
        Me.LooseFramesMessageLabel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LooseFramesMessageLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.LooseFramesMessageLabel.FlatAppearance.BorderSize = 0
        Me.LooseFramesMessageLabel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.LooseFramesMessageLabel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LooseFramesMessageLabel.Image = CType(resources.GetObject("LabelMensaje5.Image"), System.Drawing.Image)
        Me.LooseFramesMessageLabel.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LooseFramesMessageLabel.Location = New System.Drawing.Point(3, 3)
        Me.LooseFramesMessageLabel.Name = "LabelMensaje5"
        Me.LooseFramesMessageLabel.Size = New System.Drawing.Size(388, 97)
        Me.LooseFramesMessageLabel.TabIndex = 62
        Me.LooseFramesMessageLabel.Text = resources.GetString("LabelMensaje5.Text")
        Me.LooseFramesMessageLabel.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LooseFramesMessageLabel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LooseFramesMessageLabel.UseVisualStyleBackColor = True
        '
        'StatusBar
        '
        Me.StatusBar._ARK_checkProteccion = True
        Me.StatusBar._ARK_Proteccion = "STARTDIALOG"
        Me.StatusBar._ARK_ShowNameProgram = True
        Me.StatusBar.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.StatusBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.StatusBar.Location = New System.Drawing.Point(0, 259)
        Me.StatusBar.Name = "BarraEstado1"
        Me.StatusBar.Size = New System.Drawing.Size(416, 21)
        Me.StatusBar.SizingGrip = True
        Me.StatusBar.TabIndex = 6
        '
        'OpcionesSombreado
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(416, 280)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.MainTabControl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MinimumSize = New System.Drawing.Size(432, 314)
        Me.Name = "OpcionesSombreado"
        Me.Text = "OPCIONES BASICAS"
        Me.MainTabControl.ResumeLayout(False)
        Me.SortTabPage.ResumeLayout(False)
        Me.SortPanel.ResumeLayout(False)
        Me.FormatTabPage.ResumeLayout(False)
        Me.FormatTabPage.PerformLayout()
        Me.FormatOptionsPanel.ResumeLayout(False)
        Me.FormatOptionsPanel.PerformLayout()
        Me.AssociatedTabPage.ResumeLayout(False)
        Me.MarginTabPage.ResumeLayout(False)
        Me.MarginTabPage.PerformLayout()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LooseFramesTabPage.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainTabControl As System.Windows.Forms.TabControl
    Friend WithEvents SortTabPage As System.Windows.Forms.TabPage
    Friend WithEvents SortPanel As System.Windows.Forms.Panel
    Friend WithEvents SortMessageLabel As EvteTro.LabelMensaje
    Friend WithEvents SortOptionsPanel As EvteTro.PanelOpciones
    Friend WithEvents SortHintLabel As System.Windows.Forms.Label
    Friend WithEvents FormatTabPage As System.Windows.Forms.TabPage
    Friend WithEvents FormatOptionsPanel As EvteTro.PanelFijoOpciones
    Friend WithEvents InputRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents OutputRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents FormatHintLabel As System.Windows.Forms.Label
    Friend WithEvents AssociatedTabPage As System.Windows.Forms.TabPage
    Friend WithEvents AssociatedCheckBox As EvteTro.CtlCheckBox
    Friend WithEvents AssociatedMessageLabel As EvteTro.LabelMensaje
    Friend WithEvents MarginTabPage As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MarginTextBox As EvteTro.CasillaTexto
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents FrameLabelCheckBox As EvteTro.CtlCheckBox
    Friend WithEvents FrameMessageLabel As EvteTro.LabelMensaje
    Friend WithEvents LooseFramesTabPage As System.Windows.Forms.TabPage
    Friend WithEvents LooseFramesCheckBox As EvteTro.CtlCheckBox
    Friend WithEvents LooseFramesMessageLabel As EvteTro.LabelMensaje
    Friend WithEvents StatusBar As EvteTro.BarraEstado
End Class
