<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_CAD_Review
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_CAD_Review))
        Me.BarraEstado1 = New EvteTro.BarraEstado()
        Me.BandaSuperior1 = New EvteTro.BandaSuperior()
        Me.Idiomas1 = New EvteTro.Idiomas(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.formaVentanas = New EvteTro.PanelFijoOpciones()
        Me.hor = New System.Windows.Forms.RadioButton()
        Me.vert = New System.Windows.Forms.RadioButton()
        Me.LabelMensaje1 = New EvteTro.LabelMensaje()
        Me.LabelMensaje2 = New EvteTro.LabelMensaje()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.BandaSuperior1.SuspendLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.formaVentanas.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarraEstado1
        '
        Me.BarraEstado1._ARK_checkProteccion = false
        Me.BarraEstado1._ARK_Proteccion = ""
        Me.BarraEstado1._ARK_ShowNameProgram = false
        Me.BarraEstado1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BarraEstado1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarraEstado1.Location = New System.Drawing.Point(109, 404)
        Me.BarraEstado1.Name = "BarraEstado1"
        Me.BarraEstado1.Size = New System.Drawing.Size(502, 21)
        Me.BarraEstado1.SizingGrip = true
        Me.BarraEstado1.TabIndex = 46
        '
        'BandaSuperior1
        '
        Me.BandaSuperior1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.BandaSuperior1.BackColor2 = System.Drawing.SystemColors.Control
        Me.BandaSuperior1.ColorSubTitulo = System.Drawing.Color.Gray
        Me.BandaSuperior1.ColorTitulo = System.Drawing.Color.LightGray
        Me.BandaSuperior1.Controls.Add(Me.Idiomas1)
        Me.BandaSuperior1.Descripcion = "Caja de herramientas"
        Me.BandaSuperior1.Dock = System.Windows.Forms.DockStyle.Left
        Me.BandaSuperior1.FuenteSubTitulo = New System.Drawing.Font("Times New Roman", 10!)
        Me.BandaSuperior1.FuenteTitulo = New System.Drawing.Font("Arial Black", 18!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandaSuperior1.GradientMode = EvteTro.BandaSuperior.LinearGradientMode.Vertical
        Me.BandaSuperior1.ImagenLateral = CType(resources.GetObject("BandaSuperior1.ImagenLateral"), System.Drawing.Image)
        Me.BandaSuperior1.Location = New System.Drawing.Point(0, 0)
        Me.BandaSuperior1.MargenX = 20!
        Me.BandaSuperior1.Margin = New System.Windows.Forms.Padding(0)
        Me.BandaSuperior1.Name = "BandaSuperior1"
        Me.BandaSuperior1.Orientacion = EvteTro.BandaSuperior.Orientado.Hor_Pos_123
        Me.BandaSuperior1.SituacionImagenes = New System.Drawing.Point(0, 0)
        Me.BandaSuperior1.Size = New System.Drawing.Size(109, 425)
        Me.BandaSuperior1.TabIndex = 45
        Me.BandaSuperior1.Titulo = "CALDATO SOFTWARE"
        '
        'Idiomas1
        '
        Me.Idiomas1.BackgroundImage = CType(resources.GetObject("Idiomas1.BackgroundImage"), System.Drawing.Image)
        Me.Idiomas1.Location = New System.Drawing.Point(12, 8)
        Me.Idiomas1.Name = "Idiomas1"
        Me.Idiomas1.Size = New System.Drawing.Size(20, 14)
        Me.Idiomas1.TabIndex = 0
        Me.Idiomas1.TabStop = false
        Me.Idiomas1.Visible = false
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.formaVentanas)
        Me.GroupBox1.Controls.Add(Me.LabelMensaje1)
        Me.GroupBox1.Location = New System.Drawing.Point(115, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(487, 295)
        Me.GroupBox1.TabIndex = 48
        Me.GroupBox1.TabStop = false
        Me.GroupBox1.Text = "Forma de Revisar Ventanas"
        '
        'formaVentanas
        '
        Me.formaVentanas._ARK_Apariencia_marcado = 1
        Me.formaVentanas._ARK_Apariencia_normal = 0
        Me.formaVentanas._ARK_Varias_Fuentes = false
        Me.formaVentanas.Controls.Add(Me.hor)
        Me.formaVentanas.Controls.Add(Me.vert)
        Me.formaVentanas.Location = New System.Drawing.Point(30, 67)
        Me.formaVentanas.Name = "formaVentanas"
        Me.formaVentanas.Size = New System.Drawing.Size(446, 212)
        Me.formaVentanas.TabIndex = 2
        '
        'hor
        '
        Me.hor.Appearance = System.Windows.Forms.Appearance.Button
        Me.hor.AutoSize = true
        Me.hor.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.hor.FlatAppearance.BorderSize = 0
        Me.hor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hor.Image = CType(resources.GetObject("hor.Image"), System.Drawing.Image)
        Me.hor.Location = New System.Drawing.Point(7, 9)
        Me.hor.Name = "hor"
        Me.hor.Size = New System.Drawing.Size(206, 195)
        Me.hor.TabIndex = 51
        Me.hor.TabStop = true
        Me.hor.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.hor.UseVisualStyleBackColor = true
        '
        'vert
        '
        Me.vert.Appearance = System.Windows.Forms.Appearance.Button
        Me.vert.AutoSize = true
        Me.vert.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.vert.FlatAppearance.BorderSize = 0
        Me.vert.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.vert.Image = CType(resources.GetObject("vert.Image"), System.Drawing.Image)
        Me.vert.Location = New System.Drawing.Point(234, 9)
        Me.vert.Name = "vert"
        Me.vert.Size = New System.Drawing.Size(206, 195)
        Me.vert.TabIndex = 50
        Me.vert.TabStop = true
        Me.vert.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.vert.UseVisualStyleBackColor = true
        '
        'LabelMensaje1
        '
        Me.LabelMensaje1._ARK_FormaControl = EvteTro.LabelMensaje.Forma.arriba
        Me.LabelMensaje1._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.RadioButton
        Me.LabelMensaje1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje1.FlatAppearance.BorderSize = 0
        Me.LabelMensaje1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje1.Image = CType(resources.GetObject("LabelMensaje1.Image"), System.Drawing.Image)
        Me.LabelMensaje1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje1.Location = New System.Drawing.Point(17, 23)
        Me.LabelMensaje1.Name = "LabelMensaje1"
        Me.LabelMensaje1.Size = New System.Drawing.Size(457, 38)
        Me.LabelMensaje1.TabIndex = 48
        Me.LabelMensaje1.Text = "¿Como se van a revisar las ventanas CAD?"
        Me.LabelMensaje1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LabelMensaje1.UseVisualStyleBackColor = true
        '
        'LabelMensaje2
        '
        Me.LabelMensaje2._ARK_FormaControl = EvteTro.LabelMensaje.Forma.subrayado
        Me.LabelMensaje2._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.RadioButton
        Me.LabelMensaje2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje2.FlatAppearance.BorderSize = 0
        Me.LabelMensaje2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje2.Image = CType(resources.GetObject("LabelMensaje2.Image"), System.Drawing.Image)
        Me.LabelMensaje2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje2.Location = New System.Drawing.Point(17, 28)
        Me.LabelMensaje2.Name = "LabelMensaje2"
        Me.LabelMensaje2.Size = New System.Drawing.Size(453, 38)
        Me.LabelMensaje2.TabIndex = 49
        Me.LabelMensaje2.Text = "Solo se revisan las ventanas con la leyenda '@venta'" & Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10) & "al final del nombre de los objetos."
        Me.LabelMensaje2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LabelMensaje2.UseVisualStyleBackColor = true
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LabelMensaje2)
        Me.GroupBox2.Location = New System.Drawing.Point(115, 309)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(487, 86)
        Me.GroupBox2.TabIndex = 50
        Me.GroupBox2.TabStop = false
        Me.GroupBox2.Text = "Descripcion"
        '
        'Form_CAD_Review
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(611, 425)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.BarraEstado1)
        Me.Controls.Add(Me.BandaSuperior1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MinimumSize = New System.Drawing.Size(627, 459)
        Me.Name = "Form_CAD_Review"
        Me.Text = "Form1"
        Me.BandaSuperior1.ResumeLayout(false)
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(false)
        Me.formaVentanas.ResumeLayout(false)
        Me.formaVentanas.PerformLayout()
        Me.GroupBox2.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents BarraEstado1 As EvteTro.BarraEstado
    Friend WithEvents BandaSuperior1 As EvteTro.BandaSuperior
    Friend WithEvents Idiomas1 As EvteTro.Idiomas
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelMensaje1 As EvteTro.LabelMensaje
    Friend WithEvents formaVentanas As EvteTro.PanelFijoOpciones
    Friend WithEvents hor As System.Windows.Forms.RadioButton
    Friend WithEvents vert As System.Windows.Forms.RadioButton
    Friend WithEvents LabelMensaje2 As EvteTro.LabelMensaje
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
End Class
