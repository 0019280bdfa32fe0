<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAyuda
    Inherits System.Windows.Forms.Form

    'Form invalida a Dispose para limpiar la lista de componentes.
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
        Me.Mensaje = New System.Windows.Forms.RichTextBox()
        Me.titulo = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Mensaje
        '
        Me.Mensaje.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Mensaje.BackColor = System.Drawing.SystemColors.Info
        Me.Mensaje.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Mensaje.Cursor = System.Windows.Forms.Cursors.Help
        Me.Mensaje.Location = New System.Drawing.Point(3, 22)
        Me.Mensaje.Name = "Mensaje"
        Me.Mensaje.ReadOnly = True
        Me.Mensaje.Size = New System.Drawing.Size(250, 61)
        Me.Mensaje.TabIndex = 0
        Me.Mensaje.Text = ""
        '
        'titulo
        '
        Me.titulo.AutoEllipsis = True
        Me.titulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.titulo.ForeColor = System.Drawing.Color.Black
        Me.titulo.Location = New System.Drawing.Point(1, 4)
        Me.titulo.Name = "titulo"
        Me.titulo.Size = New System.Drawing.Size(252, 15)
        Me.titulo.TabIndex = 1
        Me.titulo.Text = "Ayuda sobre :"
        '
        'FormAyuda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Info
        Me.ClientSize = New System.Drawing.Size(256, 85)
        Me.ControlBox = False
        Me.Controls.Add(Me.titulo)
        Me.Controls.Add(Me.Mensaje)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.Color.Transparent
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(2, 63)
        Me.Name = "FormAyuda"
        Me.Opacity = 0.9
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Mensaje As System.Windows.Forms.RichTextBox
    Friend WithEvents titulo As System.Windows.Forms.Label
End Class
