<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Acc_CambioUnidades
    Inherits Accion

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Acc_CambioUnidades))
        Me.GRUPO = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.LabelMensaje1 = New EvteTro.LabelMensaje
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Nuevo = New System.Windows.Forms.ListBox
        Me.Actual = New System.Windows.Forms.ListBox
        Me.Idiomas1 = New EvteTro.Idiomas(Me.components)
        Me.GRUPO.SuspendLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GRUPO
        '
        Me.GRUPO.Controls.Add(Me.Label3)
        Me.GRUPO.Controls.Add(Me.LabelMensaje1)
        Me.GRUPO.Controls.Add(Me.Label2)
        Me.GRUPO.Controls.Add(Me.Label1)
        Me.GRUPO.Controls.Add(Me.Nuevo)
        Me.GRUPO.Controls.Add(Me.Actual)
        Me.GRUPO.Location = New System.Drawing.Point(12, 12)
        Me.GRUPO.Name = "GRUPO"
        Me.GRUPO.Size = New System.Drawing.Size(429, 225)
        Me.GRUPO.TabIndex = 0
        Me.GRUPO.TabStop = False
        Me.GRUPO.Text = "GroupBox1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(234, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(177, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Nueva unidad de trabajo"
        '
        'LabelMensaje1
        '
        Me.LabelMensaje1._ARK_FormaControl = EvteTro.LabelMensaje.Forma.PadronGrupoDialogo
        Me.LabelMensaje1._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Pregunta
        Me.LabelMensaje1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje1.FlatAppearance.BorderSize = 0
        Me.LabelMensaje1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.LabelMensaje1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje1.Image = CType(resources.GetObject("LabelMensaje1.Image"), System.Drawing.Image)
        Me.LabelMensaje1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje1.Location = New System.Drawing.Point(30, 162)
        Me.LabelMensaje1.Name = "LabelMensaje1"
        Me.LabelMensaje1.Size = New System.Drawing.Size(381, 43)
        Me.LabelMensaje1.TabIndex = 18
        Me.LabelMensaje1.Text = "Cuidado, este cambio resultará en modificaciones irreversibles en los dibujos. Si"& _
            " duda, realice una copia de seguridad de sus dibujos."
        Me.LabelMensaje1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LabelMensaje1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(209, 98)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(22, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "==>"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(27, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(176, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Unidad de trabajo actual"
        '
        'Nuevo
        '
        Me.Nuevo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nuevo.FormattingEnabled = True
        Me.Nuevo.ItemHeight = 15
        Me.Nuevo.Items.AddRange(New Object() {"Metro", "Centímetro", "Milímetro", "Micra", "Nanómetro"})
        Me.Nuevo.Location = New System.Drawing.Point(237, 60)
        Me.Nuevo.Name = "Nuevo"
        Me.Nuevo.Size = New System.Drawing.Size(152, 94)
        Me.Nuevo.TabIndex = 1
        '
        'Actual
        '
        Me.Actual.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Actual.FormattingEnabled = True
        Me.Actual.ItemHeight = 15
        Me.Actual.Items.AddRange(New Object() {"Metro", "Centímetro", "Milímetro", "Micra", "Nanómetro"})
        Me.Actual.Location = New System.Drawing.Point(46, 60)
        Me.Actual.Name = "Actual"
        Me.Actual.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Actual.Size = New System.Drawing.Size(157, 94)
        Me.Actual.TabIndex = 0
        '
        'Idiomas1
        '
        Me.Idiomas1.BackgroundImage = CType(resources.GetObject("Idiomas1.BackgroundImage"), System.Drawing.Image)
        Me.Idiomas1.Location = New System.Drawing.Point(12, 243)
        Me.Idiomas1.Name = "Idiomas1"
        Me.Idiomas1.Size = New System.Drawing.Size(20, 14)
        Me.Idiomas1.TabIndex = 9
        Me.Idiomas1.TabStop = False
        '
        'Acc_CambioUnidades
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 332)
        Me.Controls.Add(Me.Idiomas1)
        Me.Controls.Add(Me.GRUPO)
        Me.Name = "Acc_CambioUnidades"
        Me.Text = "Acc_CambioUnidades"
        Me.GRUPO.ResumeLayout(False)
        Me.GRUPO.PerformLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GRUPO As System.Windows.Forms.GroupBox
    Friend WithEvents Actual As System.Windows.Forms.ListBox
    Friend WithEvents Nuevo As System.Windows.Forms.ListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LabelMensaje1 As EvteTro.LabelMensaje
    Friend WithEvents Idiomas1 As EvteTro.Idiomas
End Class
