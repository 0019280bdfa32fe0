<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Lay_Ordenar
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
        Dim ResourceManager As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Lay_Ordenar))
        Me.SmallImages = New System.Windows.Forms.ImageList(Me.components)
        Me.TitleLabel = New System.Windows.Forms.Label
        Me.ActionButton = New System.Windows.Forms.Button
        Me.MoveTopButton = New System.Windows.Forms.Button
        Me.MoveUpButton = New System.Windows.Forms.Button
        Me.MoveDownButton = New System.Windows.Forms.Button
        Me.MoveBottomButton = New System.Windows.Forms.Button
        Me.Store = New EvteTro.Almacen
        Me.SaveCheckBox = New EvteTro.CtlCheckBox
        Me.SearchBox = New EvteTro.CasillaTexto
        Me.ItemList = New EvteTro.Propiedades
        Me.StatusBar = New EvteTro.BarraEstado
        Me.TopBand = New EvteTro.BandaSuperior
        Me.LanguageSelector = New EvteTro.Idiomas(Me.components)
        Me.TopBand.SuspendLayout()
        CType(Me.LanguageSelector, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SmallImages
        '
        Me.SmallImages.ImageStream = CType(ResourceManager.GetObject(StringLookup.StringDecoder.GetString(9524)), System.Windows.Forms.ImageListStreamer)
        Me.SmallImages.TransparentColor = System.Drawing.Color.Transparent
        Me.SmallImages.Images.SetKeyName(0, StringLookup.StringDecoder.GetString(9572))
        Me.SmallImages.Images.SetKeyName(1, StringLookup.StringDecoder.GetString(9582))
        Me.SmallImages.Images.SetKeyName(2, StringLookup.StringDecoder.GetString(9590))
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Location = New System.Drawing.Point(110, 39)
        Me.TitleLabel.Name = StringLookup.StringDecoder.GetString(9600)
        Me.TitleLabel.Size = New System.Drawing.Size(40, 13)
        Me.TitleLabel.TabIndex = 33
        Me.TitleLabel.Text = StringLookup.StringDecoder.GetString(9616)
        '
        'ActionButton
        '
        Me.ActionButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ActionButton.Location = New System.Drawing.Point(371, 37)
        Me.ActionButton.Name = StringLookup.StringDecoder.GetString(9632)
        Me.ActionButton.Size = New System.Drawing.Size(83, 20)
        Me.ActionButton.TabIndex = 35
        Me.ActionButton.Text = StringLookup.StringDecoder.GetString(9650)
        Me.ActionButton.UseVisualStyleBackColor = True
        '
        'MoveTopButton
        '
        Me.MoveTopButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MoveTopButton.Image = CType(ResourceManager.GetObject(StringLookup.StringDecoder.GetString(9676)), System.Drawing.Image)
        Me.MoveTopButton.Location = New System.Drawing.Point(421, 62)
        Me.MoveTopButton.Name = StringLookup.StringDecoder.GetString(9712)
        Me.MoveTopButton.Size = New System.Drawing.Size(33, 30)
        Me.MoveTopButton.TabIndex = 37
        Me.MoveTopButton.UseVisualStyleBackColor = True
        '
        'MoveUpButton
        '
        Me.MoveUpButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MoveUpButton.Image = CType(ResourceManager.GetObject(StringLookup.StringDecoder.GetString(9736)), System.Drawing.Image)
        Me.MoveUpButton.Location = New System.Drawing.Point(421, 98)
        Me.MoveUpButton.Name = StringLookup.StringDecoder.GetString(9764)
        Me.MoveUpButton.Size = New System.Drawing.Size(33, 30)
        Me.MoveUpButton.TabIndex = 38
        Me.MoveUpButton.UseVisualStyleBackColor = True
        '
        'MoveDownButton
        '
        Me.MoveDownButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MoveDownButton.Image = CType(ResourceManager.GetObject(StringLookup.StringDecoder.GetString(9780)), System.Drawing.Image)
        Me.MoveDownButton.Location = New System.Drawing.Point(421, 134)
        Me.MoveDownButton.Name = StringLookup.StringDecoder.GetString(9806)
        Me.MoveDownButton.Size = New System.Drawing.Size(33, 30)
        Me.MoveDownButton.TabIndex = 39
        Me.MoveDownButton.UseVisualStyleBackColor = True
        '
        'MoveBottomButton
        '
        Me.MoveBottomButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MoveBottomButton.Image = CType(ResourceManager.GetObject(StringLookup.StringDecoder.GetString(9820)), System.Drawing.Image)
        Me.MoveBottomButton.Location = New System.Drawing.Point(421, 170)
        Me.MoveBottomButton.Name = StringLookup.StringDecoder.GetString(9854)
        Me.MoveBottomButton.Size = New System.Drawing.Size(33, 30)
        Me.MoveBottomButton.TabIndex = 40
        Me.MoveBottomButton.UseVisualStyleBackColor = True
        '
        'Store
        '
        Me.Store._ARK_Almacen = StringLookup.StringDecoder.GetString(9876)
        Me.Store._ARK_AlmacenGeneral = Nothing
        Me.Store._ARK_Automatico = False
        Me.Store._ARK_BotonBorrar = True
        Me.Store._ARK_BotonBorrarGeneral = False
        Me.Store._ARK_BotonExportar = False
        Me.Store._ARK_BotonGuardar = True
        Me.Store._ARK_BotonImportar = False
        Me.Store._ARK_BotonResetear = True
        Me.Store._ARK_DirRegistro = StringLookup.StringDecoder.GetString(9920)
        Me.Store._ARK_DirRegistroGeneral = StringLookup.StringDecoder.GetString(9942)
        Me.Store._ARK_GuardarAutomatico = True
        Me.Store._ARK_MensajeActualizar = True
        Me.Store._ARK_ModoListBox = False
        Me.Store._ARK_Titular = StringLookup.StringDecoder.GetString(9964)
        Me.Store.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Store.AutoSize = True
        Me.Store.Location = New System.Drawing.Point(120, 3)
        Me.Store.Margin = New System.Windows.Forms.Padding(2)
        Me.Store.Name = StringLookup.StringDecoder.GetString(9982)
        Me.Store.Size = New System.Drawing.Size(336, 29)
        Me.Store.TabIndex = 41
        '
        'SaveCheckBox
        '
        Me.SaveCheckBox._ARK_Varias_Fuentes = False
        Me.SaveCheckBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SaveCheckBox.AutoSize = True
        Me.SaveCheckBox.Location = New System.Drawing.Point(110, 389)
        Me.SaveCheckBox.Name = StringLookup.StringDecoder.GetString(10002)
        Me.SaveCheckBox.Size = New System.Drawing.Size(322, 17)
        Me.SaveCheckBox.TabIndex = 36
        Me.SaveCheckBox.Text = StringLookup.StringDecoder.GetString(10020)
        Me.SaveCheckBox.UseVisualStyleBackColor = True
        '
        'SearchBox
        '
        Me.SearchBox._ARK_IncrementoSlider = CType(0.1!, Single)
        Me.SearchBox._ARK_MaximunValue = CType(0, Single)
        Me.SearchBox._ARK_MinimunValue = CType(0, Single)
        Me.SearchBox._ARK_Numero_Decimales = 2
        Me.SearchBox._ARK_Slider = False
        Me.SearchBox._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.TextoNormal
        Me.SearchBox._ARK_Varias_Fuentes = False
        Me.SearchBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SearchBox.Location = New System.Drawing.Point(156, 37)
        Me.SearchBox.Name = StringLookup.StringDecoder.GetString(10150)
        Me.SearchBox.Size = New System.Drawing.Size(209, 20)
        Me.SearchBox.TabIndex = 34
        Me.SearchBox.Text = ""
        '
        'ItemList
        '
        Me.ItemList._ARK_GloboGeneral = False
        Me.ItemList._ARK_IconoArrastre = CType(ResourceManager.GetObject(StringLookup.StringDecoder.GetString(10164)), System.Drawing.Icon)
        Me.ItemList._ARK_Ordenar_Columnas = True
        Me.ItemList._Inf_Col = CType(ResourceManager.GetObject(StringLookup.StringDecoder.GetString(10226)), System.Collections.Generic.Dictionary(Of Integer, String))
        Me.ItemList._titulo_col = Nothing
        Me.ItemList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ItemList.FullRowSelect = True
        Me.ItemList.GridLines = True
        Me.ItemList.IsDrag = False
        Me.ItemList.IsDrop = False
        Me.ItemList.isDropSelf = False
        Me.ItemList.Location = New System.Drawing.Point(110, 63)
        Me.ItemList.Name = StringLookup.StringDecoder.GetString(10268)
        Me.ItemList.OwnerDraw = True
        Me.ItemList.Size = New System.Drawing.Size(307, 320)
        Me.ItemList.SmallImageList = Me.SmallImages
        Me.ItemList.TabIndex = 12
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
        Me.StatusBar.Location = New System.Drawing.Point(100, 421)
        Me.StatusBar.Name = StringLookup.StringDecoder.GetString(10292)
        Me.StatusBar.Size = New System.Drawing.Size(359, 21)
        Me.StatusBar.SizingGrip = True
        Me.StatusBar.TabIndex = 11
        '
        'TopBand
        '
        Me.TopBand.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TopBand.BackColor2 = System.Drawing.SystemColors.Control
        Me.TopBand.ColorSubTitulo = System.Drawing.Color.Gray
        Me.TopBand.ColorTitulo = System.Drawing.Color.LightGray
        Me.TopBand.Controls.Add(Me.LanguageSelector)
        Me.TopBand.Descripcion = StringLookup.StringDecoder.GetString(10320)
        Me.TopBand.Dock = System.Windows.Forms.DockStyle.Left
        Me.TopBand.FuenteSubTitulo = New System.Drawing.Font(StringLookup.StringDecoder.GetString(10406), 10.0!)
        Me.TopBand.FuenteTitulo = New System.Drawing.Font(StringLookup.StringDecoder.GetString(10420), 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TopBand.GradientMode = EvteTro.BandaSuperior.LinearGradientMode.Horizontal
        Me.TopBand.ImagenLateral = CType(ResourceManager.GetObject(StringLookup.StringDecoder.GetString(10466)), System.Drawing.Image)
        Me.TopBand.Location = New System.Drawing.Point(0, 0)
        Me.TopBand.MargenX = 20.0!
        Me.TopBand.Margin = New System.Windows.Forms.Padding(0)
        Me.TopBand.Name = StringLookup.StringDecoder.GetString(10526)
        Me.TopBand.Orientacion = EvteTro.BandaSuperior.Orientado.Vertical
        Me.TopBand.SituacionImagenes = New System.Drawing.Point(0, 0)
        Me.TopBand.Size = New System.Drawing.Size(100, 442)
        Me.TopBand.TabIndex = 10
        Me.TopBand.Titulo = StringLookup.StringDecoder.GetString(10558)
        '
        'LanguageSelector
        '
        Me.LanguageSelector.BackgroundImage = CType(ResourceManager.GetObject(StringLookup.StringDecoder.GetString(10584)), System.Drawing.Image)
        Me.LanguageSelector.Location = New System.Drawing.Point(12, 8)
        Me.LanguageSelector.Name = StringLookup.StringDecoder.GetString(10636)
        Me.LanguageSelector.Size = New System.Drawing.Size(20, 14)
        Me.LanguageSelector.TabIndex = 0
        Me.LanguageSelector.TabStop = False
        '
        'Lay_Ordenar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(459, 442)
        Me.Controls.Add(Me.Store)
        Me.Controls.Add(Me.MoveBottomButton)
        Me.Controls.Add(Me.MoveDownButton)
        Me.Controls.Add(Me.MoveUpButton)
        Me.Controls.Add(Me.MoveTopButton)
        Me.Controls.Add(Me.SaveCheckBox)
        Me.Controls.Add(Me.ActionButton)
        Me.Controls.Add(Me.SearchBox)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.ItemList)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.TopBand)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MinimumSize = New System.Drawing.Size(475, 401)
        Me.Name = StringLookup.StringDecoder.GetString(10656)
        Me.Text = StringLookup.StringDecoder.GetString(10682)
        Me.TopBand.ResumeLayout(False)
        CType(Me.LanguageSelector, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusBar As EvteTro.BarraEstado
    Friend WithEvents TopBand As EvteTro.BandaSuperior
    Friend WithEvents ItemList As EvteTro.Propiedades
    Friend WithEvents SmallImages As System.Windows.Forms.ImageList
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents SearchBox As EvteTro.CasillaTexto
    Friend WithEvents ActionButton As System.Windows.Forms.Button
    Friend WithEvents SaveCheckBox As EvteTro.CtlCheckBox
    Friend WithEvents MoveTopButton As System.Windows.Forms.Button
    Friend WithEvents MoveUpButton As System.Windows.Forms.Button
    Friend WithEvents MoveDownButton As System.Windows.Forms.Button
    Friend WithEvents MoveBottomButton As System.Windows.Forms.Button
    Friend WithEvents LanguageSelector As EvteTro.Idiomas
    Friend WithEvents Store As EvteTro.Almacen
End Class
