<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MensajeRegistro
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MensajeRegistro))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Elmensaje = New System.Windows.Forms.Label
        Me.Registro = New System.Windows.Forms.Button
        Me.Demo = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.BandaSuperior1 = New EvteTro.BandaSuperior
        Me.Idiomas1 = New EvteTro.Idiomas(Me.components)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BandaSuperior1.SuspendLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(243, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(409, 125)
        Me.Label1.TabIndex = 58
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'Elmensaje
        '
        Me.Elmensaje.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Elmensaje.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Elmensaje.Location = New System.Drawing.Point(246, 163)
        Me.Elmensaje.Name = "Elmensaje"
        Me.Elmensaje.Size = New System.Drawing.Size(406, 21)
        Me.Elmensaje.TabIndex = 59
        Me.Elmensaje.Text = "1"
        Me.Elmensaje.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Registro
        '
        Me.Registro.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Registro.Image = CType(resources.GetObject("Registro.Image"), System.Drawing.Image)
        Me.Registro.Location = New System.Drawing.Point(130, 196)
        Me.Registro.Name = "Registro"
        Me.Registro.Size = New System.Drawing.Size(223, 38)
        Me.Registro.TabIndex = 60
        Me.Registro.Text = "Button1"
        Me.Registro.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Registro.UseVisualStyleBackColor = True
        '
        'Demo
        '
        Me.Demo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Demo.Image = CType(resources.GetObject("Demo.Image"), System.Drawing.Image)
        Me.Demo.Location = New System.Drawing.Point(399, 196)
        Me.Demo.Name = "Demo"
        Me.Demo.Size = New System.Drawing.Size(223, 38)
        Me.Demo.TabIndex = 61
        Me.Demo.Text = "Button1"
        Me.Demo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Demo.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(109, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(543, 24)
        Me.Label3.TabIndex = 62
        Me.Label3.Text = "Label1"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.ErrorImage = Nothing
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(105, 42)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(128, 128)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 63
        Me.PictureBox1.TabStop = False
        '
        'BandaSuperior1
        '
        Me.BandaSuperior1.BackColor = System.Drawing.Color.LightYellow
        Me.BandaSuperior1.BackColor2 = System.Drawing.SystemColors.Control
        Me.BandaSuperior1.ColorSubTitulo = System.Drawing.Color.Gray
        Me.BandaSuperior1.ColorTitulo = System.Drawing.Color.LightGray
        Me.BandaSuperior1.Controls.Add(Me.Idiomas1)
        Me.BandaSuperior1.Descripcion = "CAPTION"
        Me.BandaSuperior1.Dock = System.Windows.Forms.DockStyle.Left
        Me.BandaSuperior1.FuenteSubTitulo = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.BandaSuperior1.FuenteTitulo = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandaSuperior1.GradientMode = EvteTro.BandaSuperior.LinearGradientMode.Horizontal
        Me.BandaSuperior1.Location = New System.Drawing.Point(0, 0)
        Me.BandaSuperior1.MargenX = 20.0!
        Me.BandaSuperior1.Margin = New System.Windows.Forms.Padding(0)
        Me.BandaSuperior1.Name = "BandaSuperior1"
        Me.BandaSuperior1.Orientacion = EvteTro.BandaSuperior.Orientado.Vertical
        Me.BandaSuperior1.SituacionImagenes = New System.Drawing.Point(0, 0)
        Me.BandaSuperior1.Size = New System.Drawing.Size(106, 252)
        Me.BandaSuperior1.TabIndex = 57
        Me.BandaSuperior1.Titulo = "TITULO"
        '
        'Idiomas1
        '
        Me.Idiomas1.BackgroundImage = CType(resources.GetObject("Idiomas1.BackgroundImage"), System.Drawing.Image)
        Me.Idiomas1.Location = New System.Drawing.Point(7, 5)
        Me.Idiomas1.Name = "Idiomas1"
        Me.Idiomas1.Size = New System.Drawing.Size(20, 14)
        Me.Idiomas1.TabIndex = 0
        Me.Idiomas1.TabStop = False
        '
        'MensajeRegistro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(662, 252)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Demo)
        Me.Controls.Add(Me.Registro)
        Me.Controls.Add(Me.Elmensaje)
        Me.Controls.Add(Me.BandaSuperior1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MinimumSize = New System.Drawing.Size(678, 286)
        Me.Name = "MensajeRegistro"
        Me.Text = "Form2"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BandaSuperior1.ResumeLayout(False)
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Idiomas1 As EvteTro.Idiomas
    Friend WithEvents BandaSuperior1 As EvteTro.BandaSuperior
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Elmensaje As System.Windows.Forms.Label
    Friend WithEvents Registro As System.Windows.Forms.Button
    Friend WithEvents Demo As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
