<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SolicitarRegistro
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SolicitarRegistro))
        Me.Idiomas1 = New EvteTro.Idiomas(Me.components)
        Me.PanelOpciones1 = New EvteTro.PanelOpciones
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.LabelMensaje1 = New EvteTro.LabelMensaje
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Empresa = New EvteTro.CasillaTexto
        Me.Label3 = New System.Windows.Forms.Label
        Me.Apellidos = New EvteTro.CasillaTexto
        Me.Label2 = New System.Windows.Forms.Label
        Me.Nombre = New EvteTro.CasillaTexto
        Me.Label1 = New System.Windows.Forms.Label
        Me.LabelMensaje2 = New EvteTro.LabelMensaje
        Me.BandaSuperior1 = New EvteTro.BandaSuperior
        Me.BarraEstado1 = New EvteTro.BarraEstado
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Idiomas1
        '
        Me.Idiomas1.BackgroundImage = CType(resources.GetObject("Idiomas1.BackgroundImage"), System.Drawing.Image)
        Me.Idiomas1.Location = New System.Drawing.Point(3, 8)
        Me.Idiomas1.Name = "Idiomas1"
        Me.Idiomas1.Size = New System.Drawing.Size(20, 14)
        Me.Idiomas1.TabIndex = 0
        Me.Idiomas1.TabStop = False
        '
        'PanelOpciones1
        '
        Me.PanelOpciones1._ARK_AnchoControles = 200
        Me.PanelOpciones1._ARK_MultiSelect = False
        Me.PanelOpciones1._ARK_Ordenar = False
        Me.PanelOpciones1._ARK_Origen = EvteTro.PanelOpciones.Origen.RegistroW
        Me.PanelOpciones1._ARK_padding = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.PanelOpciones1._ARK_Path = "Herramientas\AutoCAD"
        Me.PanelOpciones1._ARK_PuedoBorrar = False
        Me.PanelOpciones1._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.RadioButton
        Me.PanelOpciones1._ARK_UsarClavesRegistro = True
        Me.PanelOpciones1._ARK_Varias_Fuentes = False
        Me.PanelOpciones1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelOpciones1.AutoScroll = True
        Me.PanelOpciones1.Location = New System.Drawing.Point(17, 67)
        Me.PanelOpciones1.Name = "PanelOpciones1"
        Me.PanelOpciones1.Size = New System.Drawing.Size(302, 128)
        Me.PanelOpciones1.TabIndex = 60
        Me.PanelOpciones1.Tag = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PanelOpciones1)
        Me.GroupBox1.Controls.Add(Me.LabelMensaje1)
        Me.GroupBox1.Location = New System.Drawing.Point(112, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(332, 210)
        Me.GroupBox1.TabIndex = 62
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Selección producto"
        '
        'LabelMensaje1
        '
        Me.LabelMensaje1._ARK_FormaControl = EvteTro.LabelMensaje.Forma.informacion
        Me.LabelMensaje1._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Mensaje
        Me.LabelMensaje1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje1.FlatAppearance.BorderSize = 0
        Me.LabelMensaje1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.LabelMensaje1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje1.Image = CType(resources.GetObject("LabelMensaje1.Image"), System.Drawing.Image)
        Me.LabelMensaje1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje1.Location = New System.Drawing.Point(17, 19)
        Me.LabelMensaje1.Name = "LabelMensaje1"
        Me.LabelMensaje1.Size = New System.Drawing.Size(302, 42)
        Me.LabelMensaje1.TabIndex = 63
        Me.LabelMensaje1.Text = "Seleccione el programa en el que desea registrarse."
        Me.LabelMensaje1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LabelMensaje1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Empresa)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Apellidos)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Nombre)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.LabelMensaje2)
        Me.GroupBox2.Location = New System.Drawing.Point(112, 224)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(332, 178)
        Me.GroupBox2.TabIndex = 63
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Información del usuario"
        '
        'Empresa
        '
        Me.Empresa._ARK_IncrementoSlider = 0.1!
        Me.Empresa._ARK_MaximunValue = 0.0!
        Me.Empresa._ARK_MinimunValue = 0.0!
        Me.Empresa._ARK_Numero_Decimales = 2
        Me.Empresa._ARK_Slider = False
        Me.Empresa._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Texto
        Me.Empresa._ARK_Varias_Fuentes = False
        Me.Empresa.Location = New System.Drawing.Point(92, 140)
        Me.Empresa.Name = "Empresa"
        Me.Empresa.Size = New System.Drawing.Size(217, 20)
        Me.Empresa.TabIndex = 5
        Me.Empresa.Text = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(35, 143)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Empresa:"
        '
        'Apellidos
        '
        Me.Apellidos._ARK_IncrementoSlider = 0.1!
        Me.Apellidos._ARK_MaximunValue = 0.0!
        Me.Apellidos._ARK_MinimunValue = 0.0!
        Me.Apellidos._ARK_Numero_Decimales = 2
        Me.Apellidos._ARK_Slider = False
        Me.Apellidos._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Texto
        Me.Apellidos._ARK_Varias_Fuentes = False
        Me.Apellidos.Location = New System.Drawing.Point(92, 114)
        Me.Apellidos.Name = "Apellidos"
        Me.Apellidos.Size = New System.Drawing.Size(217, 20)
        Me.Apellidos.TabIndex = 3
        Me.Apellidos.Text = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(34, 117)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Apellidos:"
        '
        'Nombre
        '
        Me.Nombre._ARK_IncrementoSlider = 0.1!
        Me.Nombre._ARK_MaximunValue = 0.0!
        Me.Nombre._ARK_MinimunValue = 0.0!
        Me.Nombre._ARK_Numero_Decimales = 2
        Me.Nombre._ARK_Slider = False
        Me.Nombre._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Texto
        Me.Nombre._ARK_Varias_Fuentes = False
        Me.Nombre.Location = New System.Drawing.Point(92, 88)
        Me.Nombre.Name = "Nombre"
        Me.Nombre.Size = New System.Drawing.Size(217, 20)
        Me.Nombre.TabIndex = 1
        Me.Nombre.Text = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(39, 91)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Nombre:"
        '
        'LabelMensaje2
        '
        Me.LabelMensaje2._ARK_FormaControl = EvteTro.LabelMensaje.Forma.informacion
        Me.LabelMensaje2._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Mensaje
        Me.LabelMensaje2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje2.FlatAppearance.BorderSize = 0
        Me.LabelMensaje2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.LabelMensaje2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje2.Image = CType(resources.GetObject("LabelMensaje2.Image"), System.Drawing.Image)
        Me.LabelMensaje2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje2.Location = New System.Drawing.Point(17, 25)
        Me.LabelMensaje2.Name = "LabelMensaje2"
        Me.LabelMensaje2.Size = New System.Drawing.Size(302, 53)
        Me.LabelMensaje2.TabIndex = 64
        Me.LabelMensaje2.Text = "Introduzca al menos uno de los datos del usuario que sirva para identificarlo y lo" & _
            "calizarle en caso de error."
        Me.LabelMensaje2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LabelMensaje2.UseVisualStyleBackColor = True
        '
        'BandaSuperior1
        '
        Me.BandaSuperior1.BackColor = System.Drawing.Color.LightYellow
        Me.BandaSuperior1.BackColor2 = System.Drawing.SystemColors.Control
        Me.BandaSuperior1.ColorSubTitulo = System.Drawing.Color.Gray
        Me.BandaSuperior1.ColorTitulo = System.Drawing.Color.LightGray
        Me.BandaSuperior1.Controls.Add(Me.Idiomas1)
        Me.BandaSuperior1.Descripcion = "Descripcion"
        Me.BandaSuperior1.Dock = System.Windows.Forms.DockStyle.Left
        Me.BandaSuperior1.FuenteSubTitulo = New System.Drawing.Font("Verdana", 10.0!)
        Me.BandaSuperior1.FuenteTitulo = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandaSuperior1.GradientMode = EvteTro.BandaSuperior.LinearGradientMode.Horizontal
        Me.BandaSuperior1.ImagenLateral = CType(resources.GetObject("BandaSuperior1.ImagenLateral"), System.Drawing.Image)
        Me.BandaSuperior1.Location = New System.Drawing.Point(0, 0)
        Me.BandaSuperior1.MargenX = 20.0!
        Me.BandaSuperior1.Margin = New System.Windows.Forms.Padding(0)
        Me.BandaSuperior1.Name = "BandaSuperior1"
        Me.BandaSuperior1.Orientacion = EvteTro.BandaSuperior.Orientado.Vertical
        Me.BandaSuperior1.SituacionImagenes = New System.Drawing.Point(0, 0)
        Me.BandaSuperior1.Size = New System.Drawing.Size(111, 431)
        Me.BandaSuperior1.TabIndex = 64
        Me.BandaSuperior1.Titulo = "Titulo"
        '
        'BarraEstado1
        '
        Me.BarraEstado1._ARK_checkProteccion = False
        Me.BarraEstado1._ARK_Proteccion = ""
        Me.BarraEstado1._ARK_ShowNameProgram = False
        Me.BarraEstado1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BarraEstado1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarraEstado1.Location = New System.Drawing.Point(111, 410)
        Me.BarraEstado1.Name = "BarraEstado1"
        Me.BarraEstado1.Size = New System.Drawing.Size(343, 21)
        Me.BarraEstado1.SizingGrip = True
        Me.BarraEstado1.TabIndex = 66
        '
        'SolicitarRegistro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(454, 431)
        Me.Controls.Add(Me.BarraEstado1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.BandaSuperior1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MinimumSize = New System.Drawing.Size(470, 465)
        Me.Name = "SolicitarRegistro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Informe de error / sugerencia"
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.BandaSuperior1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Idiomas1 As EvteTro.Idiomas
    Friend WithEvents PanelOpciones1 As EvteTro.PanelOpciones
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Empresa As EvteTro.CasillaTexto
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Apellidos As EvteTro.CasillaTexto
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Nombre As EvteTro.CasillaTexto
    Friend WithEvents BandaSuperior1 As EvteTro.BandaSuperior
    Friend WithEvents LabelMensaje1 As EvteTro.LabelMensaje
    Friend WithEvents LabelMensaje2 As EvteTro.LabelMensaje
    Friend WithEvents BarraEstado1 As EvteTro.BarraEstado
End Class
