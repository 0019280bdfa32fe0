<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class top_solido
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(top_solido))
        Me.BarraEstado1 = New EvteTro.BarraEstado()
        Me.BandaSuperior1 = New EvteTro.BandaSuperior()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LabelMensaje4 = New EvteTro.LabelMensaje()
        Me.Espesor = New EvteTro.CasillaTexto()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Idiomas1 = New EvteTro.Idiomas(Me.components)
        Me.BandaSuperior1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarraEstado1
        '
        Me.BarraEstado1._ARK_checkProteccion = False
        Me.BarraEstado1._ARK_Proteccion = ""
        Me.BarraEstado1._ARK_ShowNameProgram = False
        Me.BarraEstado1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BarraEstado1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarraEstado1.Location = New System.Drawing.Point(100, 370)
        Me.BarraEstado1.Name = "BarraEstado1"
        Me.BarraEstado1.Size = New System.Drawing.Size(460, 21)
        Me.BarraEstado1.SizingGrip = True
        Me.BarraEstado1.TabIndex = 5
        '
        'BandaSuperior1
        '
        Me.BandaSuperior1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.BandaSuperior1.BackColor2 = System.Drawing.SystemColors.Control
        Me.BandaSuperior1.ColorSubTitulo = System.Drawing.Color.Gray
        Me.BandaSuperior1.ColorTitulo = System.Drawing.Color.LightGray
        Me.BandaSuperior1.Controls.Add(Me.Idiomas1)
        Me.BandaSuperior1.Descripcion = "Descripcion"
        Me.BandaSuperior1.Dock = System.Windows.Forms.DockStyle.Left
        Me.BandaSuperior1.FuenteSubTitulo = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.BandaSuperior1.FuenteTitulo = New System.Drawing.Font("Segoe UI", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandaSuperior1.GradientMode = EvteTro.BandaSuperior.LinearGradientMode.topToBottom
        Me.BandaSuperior1.ImagenLateral = CType(resources.GetObject("BandaSuperior1.ImagenLateral"), System.Drawing.Image)
        Me.BandaSuperior1.Location = New System.Drawing.Point(0, 0)
        Me.BandaSuperior1.MargenX = 20!
        Me.BandaSuperior1.Margin = New System.Windows.Forms.Padding(0)
        Me.BandaSuperior1.Name = "BandaSuperior1"
        Me.BandaSuperior1.Orientacion = EvteTro.BandaSuperior.Orientado.Vertical
        Me.BandaSuperior1.SituacionImagenes = New System.Drawing.Point(0, 0)
        Me.BandaSuperior1.Size = New System.Drawing.Size(100, 391)
        Me.BandaSuperior1.TabIndex = 4
        Me.BandaSuperior1.Titulo = "Titulo"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(113, 86)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(408, 276)
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'LabelMensaje4
        '
        Me.LabelMensaje4._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Ninguna
        Me.LabelMensaje4._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Label
        Me.LabelMensaje4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje4.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje4.FlatAppearance.BorderSize = 0
        Me.LabelMensaje4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje4.Image = CType(resources.GetObject("LabelMensaje4.Image"), System.Drawing.Image)
        Me.LabelMensaje4.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje4.Location = New System.Drawing.Point(107, 12)
        Me.LabelMensaje4.Name = "LabelMensaje4"
        Me.LabelMensaje4.Size = New System.Drawing.Size(441, 68)
        Me.LabelMensaje4.TabIndex = 30
        Me.LabelMensaje4.Text = resources.GetString("LabelMensaje4.Text")
        Me.LabelMensaje4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LabelMensaje4.UseVisualStyleBackColor = True
        '
        'Espesor
        '
        Me.Espesor._ARK_IncrementoSlider = 0.1!
        Me.Espesor._ARK_MaximunValue = 0.0!
        Me.Espesor._ARK_MinimunValue = 0.0!
        Me.Espesor._ARK_Numero_Decimales = 2
        Me.Espesor._ARK_Slider = False
        Me.Espesor._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.float_positivoNegativo
        Me.Espesor._ARK_Varias_Fuentes = False
        Me.Espesor.Location = New System.Drawing.Point(469, 209)
        Me.Espesor.Name = "Espesor"
        Me.Espesor.Size = New System.Drawing.Size(40, 20)
        Me.Espesor.TabIndex = 31
        Me.Espesor.Text = "0"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(515, 212)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "Label1"
        '
        'Idiomas1
        '
        Me.Idiomas1.BackgroundImage = CType(resources.GetObject("Idiomas1.BackgroundImage"), System.Drawing.Image)
        Me.Idiomas1.Location = New System.Drawing.Point(11, 9)
        Me.Idiomas1.Name = "Idiomas1"
        Me.Idiomas1.Size = New System.Drawing.Size(20, 14)
        Me.Idiomas1.TabIndex = 0
        Me.Idiomas1.TabStop = False
        '
        'top_solido
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 391)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Espesor)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.BarraEstado1)
        Me.Controls.Add(Me.BandaSuperior1)
        Me.Controls.Add(Me.LabelMensaje4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MinimumSize = New System.Drawing.Size(576, 425)
        Me.Name = "top_solido"
        Me.Text = "Form1"
        Me.BandaSuperior1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarraEstado1 As EvteTro.BarraEstado
    Friend WithEvents BandaSuperior1 As EvteTro.BandaSuperior
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelMensaje4 As EvteTro.LabelMensaje
    Friend WithEvents Espesor As EvteTro.CasillaTexto
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Idiomas1 As EvteTro.Idiomas

End Class
