<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BarraEstado
    Inherits System.Windows.Forms.UserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BarraEstado))
        Me.Barra = New System.Windows.Forms.StatusStrip()
        Me.Programa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Cancelar = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Mensaje = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Aceptar = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Barra.SuspendLayout()
        Me.SuspendLayout()
        '
        'Barra
        '
        resources.ApplyResources(Me.Barra, "Barra")
        Me.Barra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Programa, Me.Cancelar, Me.Mensaje, Me.Aceptar})
        Me.Barra.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.Barra.Name = "Barra"
        Me.Barra.ShowItemToolTips = True
        '
        'Programa
        '
        Me.Programa.BorderStyle = System.Windows.Forms.Border3DStyle.Bump
        Me.Programa.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        resources.ApplyResources(Me.Programa, "Programa")
        Me.Programa.Margin = New System.Windows.Forms.Padding(1, 3, 25, 2)
        Me.Programa.Name = "Programa"
        Me.Programa.Spring = True
        '
        'Cancelar
        '
        Me.Cancelar.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Cancelar.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        resources.ApplyResources(Me.Cancelar, "Cancelar")
        Me.Cancelar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Cancelar.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.Cancelar.Name = "Cancelar"
        '
        'Mensaje
        '
        resources.ApplyResources(Me.Mensaje, "Mensaje")
        Me.Mensaje.Name = "Mensaje"
        '
        'Aceptar
        '
        Me.Aceptar.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Aceptar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        resources.ApplyResources(Me.Aceptar, "Aceptar")
        Me.Aceptar.Name = "Aceptar"
        Me.Aceptar.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        '
        'BarraEstado
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Barra)
        Me.Name = "BarraEstado"
        Me.Barra.ResumeLayout(False)
        Me.Barra.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Barra As System.Windows.Forms.StatusStrip
    Friend WithEvents Programa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Mensaje As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Aceptar As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Cancelar As System.Windows.Forms.ToolStripStatusLabel

End Class
