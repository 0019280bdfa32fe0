<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BotonesOkSalir
    Inherits System.Windows.Forms.UserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.Ayuda = New System.Windows.Forms.Button
        Me.Salir = New System.Windows.Forms.Button
        Me.OK = New System.Windows.Forms.Button
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.Ayuda)
        Me.FlowLayoutPanel1.Controls.Add(Me.Salir)
        Me.FlowLayoutPanel1.Controls.Add(Me.OK)
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel1.MinimumSize = New System.Drawing.Size(234, 31)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Padding = New System.Windows.Forms.Padding(0, 1, 5, 0)
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(240, 34)
        Me.FlowLayoutPanel1.TabIndex = 3
        '
        'Ayuda
        '
        Me.Ayuda.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ayuda.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDark
        Me.Ayuda.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Ayuda.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Ayuda.Location = New System.Drawing.Point(165, 3)
        Me.Ayuda.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Ayuda.Name = "Ayuda"
        Me.Ayuda.Size = New System.Drawing.Size(67, 28)
        Me.Ayuda.TabIndex = 5
        Me.Ayuda.Tag = "Ayu"
        Me.Ayuda.Text = "&Ayuda"
        Me.Ayuda.UseVisualStyleBackColor = True
        '
        'Salir
        '
        Me.Salir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Salir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Salir.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDark
        Me.Salir.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Salir.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Salir.Location = New System.Drawing.Point(82, 3)
        Me.Salir.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Salir.Name = "Salir"
        Me.Salir.Size = New System.Drawing.Size(77, 28)
        Me.Salir.TabIndex = 4
        Me.Salir.Tag = "Sal"
        Me.Salir.Text = "S&alir"
        Me.Salir.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.ControlDark
        Me.OK.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.OK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OK.Location = New System.Drawing.Point(5, 3)
        Me.OK.Margin = New System.Windows.Forms.Padding(2)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(72, 28)
        Me.OK.TabIndex = 3
        Me.OK.Tag = "Ok"
        Me.OK.Text = "&OK"
        Me.OK.UseVisualStyleBackColor = True
        '
        'BotonesOkSalir
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "BotonesOkSalir"
        Me.Size = New System.Drawing.Size(244, 38)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Ayuda As System.Windows.Forms.Button
    Friend WithEvents Salir As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button

End Class
