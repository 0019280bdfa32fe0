<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_CAD_Zoom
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_CAD_Zoom))
        Me.ImagenBase = New System.Windows.Forms.PictureBox
        Me.Contenedor = New System.Windows.Forms.SplitContainer
        Me.formLup = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Transparencia = New System.Windows.Forms.TrackBar
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.BarraEstado = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.Idiomas1 = New EvteTro.Idiomas(Me.components)
        CType(Me.ImagenBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Contenedor.Panel1.SuspendLayout()
        Me.Contenedor.Panel2.SuspendLayout()
        Me.Contenedor.SuspendLayout()
        CType(Me.Transparencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BarraEstado.SuspendLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImagenBase
        '
        Me.ImagenBase.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImagenBase.Location = New System.Drawing.Point(0, 0)
        Me.ImagenBase.Name = "ImagenBase"
        Me.ImagenBase.Size = New System.Drawing.Size(40, 226)
        Me.ImagenBase.TabIndex = 0
        Me.ImagenBase.TabStop = False
        Me.ImagenBase.Visible = False
        '
        'Contenedor
        '
        Me.Contenedor.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Contenedor.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.Contenedor.Location = New System.Drawing.Point(0, -1)
        Me.Contenedor.Name = "Contenedor"
        '
        'Contenedor.Panel1
        '
        Me.Contenedor.Panel1.Controls.Add(Me.ImagenBase)
        '
        'Contenedor.Panel2
        '
        Me.Contenedor.Panel2.Controls.Add(Me.formLup)
        Me.Contenedor.Panel2.Controls.Add(Me.Idiomas1)
        Me.Contenedor.Panel2.Controls.Add(Me.Label4)
        Me.Contenedor.Panel2.Controls.Add(Me.Label2)
        Me.Contenedor.Panel2.Controls.Add(Me.Label3)
        Me.Contenedor.Panel2.Controls.Add(Me.Button3)
        Me.Contenedor.Panel2.Controls.Add(Me.Button2)
        Me.Contenedor.Panel2.Controls.Add(Me.Button1)
        Me.Contenedor.Panel2.Controls.Add(Me.Transparencia)
        Me.Contenedor.Panel2.Controls.Add(Me.PictureBox1)
        Me.Contenedor.Panel2.Controls.Add(Me.PictureBox2)
        Me.Contenedor.Size = New System.Drawing.Size(244, 226)
        Me.Contenedor.SplitterDistance = 38
        Me.Contenedor.TabIndex = 2
        '
        'formLup
        '
        Me.formLup.FlatAppearance.BorderSize = 0
        Me.formLup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.formLup.Image = CType(resources.GetObject("formLup.Image"), System.Drawing.Image)
        Me.formLup.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.formLup.Location = New System.Drawing.Point(6, 172)
        Me.formLup.Name = "formLup"
        Me.formLup.Size = New System.Drawing.Size(194, 42)
        Me.formLup.TabIndex = 12
        Me.formLup.Text = "Minimizar Horizontal"
        Me.formLup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.formLup.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.formLup.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(56, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 18)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Opciones"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(62, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(127, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "TransparenciaVentana"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(57, 239)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(138, 30)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = ""
        '
        'Button3
        '
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button3.Location = New System.Drawing.Point(6, 124)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(194, 42)
        Me.Button3.TabIndex = 7
        Me.Button3.Text = "Hacer Foto con etiquetas"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button2.Location = New System.Drawing.Point(6, 75)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(194, 43)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "Marcar zona impresion"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.AutoSize = True
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.Button1.Location = New System.Drawing.Point(178, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(24, 23)
        Me.Button1.TabIndex = 5
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Transparencia
        '
        Me.Transparencia.Location = New System.Drawing.Point(59, 46)
        Me.Transparencia.Maximum = 100
        Me.Transparencia.Minimum = 40
        Me.Transparencia.Name = "Transparencia"
        Me.Transparencia.Size = New System.Drawing.Size(130, 45)
        Me.Transparencia.SmallChange = 5
        Me.Transparencia.TabIndex = 2
        Me.Transparencia.TickFrequency = 5
        Me.Transparencia.Value = 40
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(11, 32)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(55, 35)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(6, 236)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(55, 35)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 8
        Me.PictureBox2.TabStop = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 228)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(233, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "visualizar área de impresión (relocalizar con el zoom)"
        '
        'BarraEstado
        '
        Me.BarraEstado.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.BarraEstado.Location = New System.Drawing.Point(0, 221)
        Me.BarraEstado.Name = "BarraEstado"
        Me.BarraEstado.Size = New System.Drawing.Size(258, 22)
        Me.BarraEstado.TabIndex = 4
        Me.BarraEstado.Text = "StatusStrip1"
        Me.BarraEstado.Visible = False
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(202, 17)
        Me.ToolStripStatusLabel1.Text = "soporte @ ejemplo dot example"
        '
        'Idiomas1
        '
        Me.Idiomas1.BackgroundImage = CType(resources.GetObject("Idiomas1.BackgroundImage"), System.Drawing.Image)
        Me.Idiomas1.Location = New System.Drawing.Point(11, 3)
        Me.Idiomas1.Name = "Idiomas1"
        Me.Idiomas1.Size = New System.Drawing.Size(20, 14)
        Me.Idiomas1.TabIndex = 11
        Me.Idiomas1.TabStop = False
        Me.Idiomas1.Visible = False
        '
        'Form_CAD_Zoom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(243, 243)
        Me.ControlBox = False
        Me.Controls.Add(Me.BarraEstado)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Contenedor)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(259, 259)
        Me.Name = "Form_CAD_Zoom"
        Me.Opacity = 0.8
        CType(Me.ImagenBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Contenedor.Panel1.ResumeLayout(False)
        Me.Contenedor.Panel2.ResumeLayout(False)
        Me.Contenedor.Panel2.PerformLayout()
        Me.Contenedor.ResumeLayout(False)
        CType(Me.Transparencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BarraEstado.ResumeLayout(False)
        Me.BarraEstado.PerformLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ImagenBase As System.Windows.Forms.PictureBox
    Friend WithEvents Contenedor As System.Windows.Forms.SplitContainer
    Friend WithEvents Transparencia As System.Windows.Forms.TrackBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents BarraEstado As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Idiomas1 As EvteTro.Idiomas
    Friend WithEvents formLup As System.Windows.Forms.Button
End Class
