<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_CAD_Tiempos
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
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(Form_CAD_Tiempos))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Examinar = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SoloValidos = New System.Windows.Forms.CheckBox()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Activo = New System.Windows.Forms.CheckBox()
        Me.BarraProgreso = New System.Windows.Forms.ProgressBar()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BarrBa = New System.Windows.Forms.ProgressBar()
        Me.GrupoActivo = New System.Windows.Forms.GroupBox()
        Me.Directorio = New EvteTro.CasillaTexto()
        Me.LabelMensaje1 = New EvteTro.LabelMensaje()
        Me.BarraEstado1 = New EvteTro.BarraEstado()
        Me.BandaSuperior1 = New EvteTro.BandaSuperior()
        Me.Idiomas1 = New EvteTro.Idiomas(Me.components)
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrupoActivo.SuspendLayout()
        Me.BandaSuperior1.SuspendLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(122, 13)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = "Directorio de proyectos:"
        '
        'Examinar
        '
        Me.Examinar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Examinar.Image = CType(resources.GetObject("Examinar.Image"), System.Drawing.Image)
        Me.Examinar.Location = New System.Drawing.Point(476, 25)
        Me.Examinar.Name = "Examinar"
        Me.Examinar.Size = New System.Drawing.Size(27, 23)
        Me.Examinar.TabIndex = 48
        Me.Examinar.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(22, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(196, 13)
        Me.Label2.TabIndex = 50
        Me.Label2.Text = "Listado de proyectos (*.dwg anteriores):"
        '
        'SoloValidos
        '
        Me.SoloValidos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SoloValidos.AutoSize = True
        Me.SoloValidos.Location = New System.Drawing.Point(25, 316)
        Me.SoloValidos.Name = "SoloValidos"
        Me.SoloValidos.Size = New System.Drawing.Size(395, 17)
        Me.SoloValidos.TabIndex = 51
        Me.SoloValidos.Text = "Solo archivos con tiempos anotados en la descripción del documento."
        Me.SoloValidos.UseVisualStyleBackColor = True
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(25, 80)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(478, 195)
        Me.ListView1.SmallImageList = Me.ImageList1
        Me.ListView1.TabIndex = 52
        Me.ToolTip1.SetToolTip(Me.ListView1, "Para ver los tiempos de cada documento, haga doble click sobre el nombre, o pinch" &
        "e con el botón izquierdo sobre él para mostar opciones adicionales.")
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "cadtools.ICO")
        Me.ImageList1.Images.SetKeyName(1, "ficha_roja.jpeg")
        Me.ImageList1.Images.SetKeyName(2, "ficha_amarilla.jpeg")
        '
        'Activo
        '
        Me.Activo.AutoSize = True
        Me.Activo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Activo.ForeColor = System.Drawing.Color.Blue
        Me.Activo.Location = New System.Drawing.Point(125, 12)
        Me.Activo.Name = "Activo"
        Me.Activo.Size = New System.Drawing.Size(428, 19)
        Me.Activo.TabIndex = 53
        Me.Activo.Text = "Realizar recuperación de tiempos"
        Me.Activo.UseVisualStyleBackColor = True
        '
        'BarraProgreso
        '
        Me.BarraProgreso.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BarraProgreso.Location = New System.Drawing.Point(150, 26)
        Me.BarraProgreso.Name = "BarraProgreso"
        Me.BarraProgreso.Size = New System.Drawing.Size(322, 20)
        Me.BarraProgreso.TabIndex = 64
        Me.BarraProgreso.Visible = False
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(392, 284)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(108, 13)
        Me.Label8.TabIndex = 63
        Me.Label8.Text = "Tiempo completado"
        '
        'PictureBox5
        '
        Me.PictureBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(369, 281)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(20, 16)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox5.TabIndex = 62
        Me.PictureBox5.TabStop = False
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(278, 284)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 13)
        Me.Label7.TabIndex = 61
        Me.Label7.Text = "Revisado"
        '
        'PictureBox4
        '
        Me.PictureBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(255, 281)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(20, 16)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 60
        Me.PictureBox4.TabStop = False
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(64, 284)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(170, 13)
        Me.Label3.TabIndex = 54
        Me.Label3.Text = "Se taparon estos tiempos en la ficha"
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(40, 281)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(20, 16)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 53
        Me.PictureBox1.TabStop = False
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'BarrBa
        '
        Me.BarrBa.Location = New System.Drawing.Point(137, 8)
        Me.BarrBa.Name = "BarrBa"
        Me.BarrBa.Size = New System.Drawing.Size(331, 20)
        Me.BarrBa.TabIndex = 64
        '
        'GrupoActivo
        '
        Me.GrupoActivo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrupoActivo.Controls.Add(Me.Label1)
        Me.GrupoActivo.Controls.Add(Me.Label8)
        Me.GrupoActivo.Controls.Add(Me.SoloValidos)
        Me.GrupoActivo.Controls.Add(Me.PictureBox5)
        Me.GrupoActivo.Controls.Add(Me.Label2)
        Me.GrupoActivo.Controls.Add(Me.Label7)
        Me.GrupoActivo.Controls.Add(Me.ListView1)
        Me.GrupoActivo.Controls.Add(Me.PictureBox4)
        Me.GrupoActivo.Controls.Add(Me.Examinar)
        Me.GrupoActivo.Controls.Add(Me.Label3)
        Me.GrupoActivo.Controls.Add(Me.Directorio)
        Me.GrupoActivo.Controls.Add(Me.PictureBox1)
        Me.GrupoActivo.Controls.Add(Me.LabelMensaje1)
        Me.GrupoActivo.Controls.Add(Me.BarraProgreso)
        Me.GrupoActivo.Location = New System.Drawing.Point(125, 42)
        Me.GrupoActivo.Name = "GrupoActivo"
        Me.GrupoActivo.Size = New System.Drawing.Size(517, 425)
        Me.GrupoActivo.TabIndex = 56
        Me.GrupoActivo.TabStop = False
        Me.GrupoActivo.Text = "Conexión con DDBB"
        '
        'Directorio
        '
        Me.Directorio._ARK_IncrementoSlider = CType(0.1!, Single)
        Me.Directorio._ARK_MaximunValue = CType(0, Single)
        Me.Directorio._ARK_MinimunValue = CType(0, Single)
        Me.Directorio._ARK_Numero_Decimales = 2
        Me.Directorio._ARK_Slider = False
        Me.Directorio._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Cadena
        Me.Directorio._ARK_Varias_Fuentes = False
        Me.Directorio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Directorio.Location = New System.Drawing.Point(150, 26)
        Me.Directorio.Name = "Directorio"
        Me.Directorio.Size = New System.Drawing.Size(322, 20)
        Me.Directorio.TabIndex = 46
        Me.Directorio.Text = ""
        '
        'LabelMensaje1
        '
        Me.LabelMensaje1._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Rectangular
        Me.LabelMensaje1._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Informacion
        Me.LabelMensaje1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelMensaje1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje1.FlatAppearance.BorderSize = 0
        Me.LabelMensaje1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje1.Image = CType(resources.GetObject("LabelMensaje1.Image"), System.Drawing.Image)
        Me.LabelMensaje1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje1.Location = New System.Drawing.Point(20, 348)
        Me.LabelMensaje1.Name = "LabelMensaje1"
        Me.LabelMensaje1.Size = New System.Drawing.Size(483, 65)
        Me.LabelMensaje1.TabIndex = 55
        Me.LabelMensaje1.Text = resources.GetString("LabelMensaje1.Text")
        Me.LabelMensaje1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LabelMensaje1.UseVisualStyleBackColor = True
        '
        'BarraEstado1
        '
        Me.BarraEstado1._ARK_checkProteccion = False
        Me.BarraEstado1._ARK_Proteccion = ""
        Me.BarraEstado1._ARK_ShowNameProgram = False
        Me.BarraEstado1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BarraEstado1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarraEstado1.Location = New System.Drawing.Point(112, 478)
        Me.BarraEstado1.Name = "BarraEstado1"
        Me.BarraEstado1.Size = New System.Drawing.Size(540, 21)
        Me.BarraEstado1.SizingGrip = True
        Me.BarraEstado1.TabIndex = 45
        '
        'BandaSuperior1
        '
        Me.BandaSuperior1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.BandaSuperior1.BackColor2 = System.Drawing.SystemColors.Control
        Me.BandaSuperior1.ColorSubTitulo = System.Drawing.Color.Gray
        Me.BandaSuperior1.ColorTitulo = System.Drawing.Color.LightGray
        Me.BandaSuperior1.Controls.Add(Me.Idiomas1)
        Me.BandaSuperior1.Descripcion = "Visualización de la información relacionada con los tiempos de las fichas de los " &
    "documentos.\nPara cada documento encontrador podremos ver los tiempos totales del " &
    "mismo."
        Me.BandaSuperior1.Dock = System.Windows.Forms.DockStyle.Left
        Me.BandaSuperior1.FuenteSubTitulo = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.BandaSuperior1.FuenteTitulo = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandaSuperior1.GradientMode = EvteTro.BandaSuperior.LinearGradientMode.Horizontal
        Me.BandaSuperior1.ImagenLateral = CType(resources.GetObject("BandaSuperior1.ImagenLateral"), System.Drawing.Image)
        Me.BandaSuperior1.Location = New System.Drawing.Point(0, 0)
        Me.BandaSuperior1.MargenX = 20.0!
        Me.BandaSuperior1.Margin = New System.Windows.Forms.Padding(0)
        Me.BandaSuperior1.Name = "BandaSuperior1"
        Me.BandaSuperior1.Orientacion = EvteTro.BandaSuperior.Orientado.Vertical
        Me.BandaSuperior1.SituacionImagenes = New System.Drawing.Point(0, 0)
        Me.BandaSuperior1.Size = New System.Drawing.Size(112, 499)
        Me.BandaSuperior1.TabIndex = 44
        Me.BandaSuperior1.Titulo = "Herramientas CAD de control de proyectos"
        '
        'Idiomas1
        '
        Me.Idiomas1.BackgroundImage = CType(resources.GetObject("Idiomas1.BackgroundImage"), System.Drawing.Image)
        Me.Idiomas1.Location = New System.Drawing.Point(12, 8)
        Me.Idiomas1.Name = "Idiomas1"
        Me.Idiomas1.Size = New System.Drawing.Size(20, 14)
        Me.Idiomas1.TabIndex = 0
        Me.Idiomas1.TabStop = False
        Me.Idiomas1.Visible = False
        '
        'Form_CAD_Tiempos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(652, 499)
        Me.Controls.Add(Me.GrupoActivo)
        Me.Controls.Add(Me.Activo)
        Me.Controls.Add(Me.BarraEstado1)
        Me.Controls.Add(Me.BandaSuperior1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MinimumSize = New System.Drawing.Size(668, 533)
        Me.Name = "Form_CAD_Tiempos"
        Me.Text = "Tiempos de documentos"
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrupoActivo.ResumeLayout(False)
        Me.GrupoActivo.PerformLayout()
        Me.BandaSuperior1.ResumeLayout(False)
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BandaSuperior1 As EvteTro.BandaSuperior
    Friend WithEvents Idiomas1 As EvteTro.Idiomas
    Friend WithEvents BarraEstado1 As EvteTro.BarraEstado
    Friend WithEvents Directorio As EvteTro.CasillaTexto
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Examinar As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents SoloValidos As System.Windows.Forms.CheckBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Activo As System.Windows.Forms.CheckBox
    Friend WithEvents LabelMensaje1 As EvteTro.LabelMensaje
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents BarrBa As System.Windows.Forms.ProgressBar
    Friend WithEvents BarraProgreso As System.Windows.Forms.ProgressBar
    Friend WithEvents GrupoActivo As System.Windows.Forms.GroupBox
End Class
