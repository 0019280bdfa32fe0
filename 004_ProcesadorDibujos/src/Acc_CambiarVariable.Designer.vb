<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Acc_CambiarVariable
    Inherits Accion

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Acc_CambiarVariable))
        Me.GRUPO = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Variables = New System.Windows.Forms.ListBox()
        Me.Eliminar = New EvteTro.LabelMensaje()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.VarModificar = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelMensaje3 = New EvteTro.LabelMensaje()
        Me.Idiomas1 = New EvteTro.Idiomas(Me.components)
        Me.GRUPO.SuspendLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GRUPO
        '
        Me.GRUPO.Controls.Add(Me.Label3)
        Me.GRUPO.Controls.Add(Me.Variables)
        Me.GRUPO.Controls.Add(Me.Eliminar)
        Me.GRUPO.Controls.Add(Me.Label2)
        Me.GRUPO.Controls.Add(Me.VarModificar)
        Me.GRUPO.Controls.Add(Me.Label1)
        Me.GRUPO.Controls.Add(Me.LabelMensaje3)
        Me.GRUPO.Location = New System.Drawing.Point(12, 12)
        Me.GRUPO.Name = "GRUPO"
        Me.GRUPO.Size = New System.Drawing.Size(602, 431)
        Me.GRUPO.TabIndex = 0
        Me.GRUPO.TabStop = False
        Me.GRUPO.Text = "GRUPO"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(33, 307)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(170, 13)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "Pulse para borrar una variable"
        '
        'Variables
        '
        Me.Variables.FormattingEnabled = True
        Me.Variables.Location = New System.Drawing.Point(27, 53)
        Me.Variables.Name = "Variables"
        Me.Variables.Size = New System.Drawing.Size(238, 251)
        Me.Variables.TabIndex = 23
        '
        'Eliminar
        '
        Me.Eliminar._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Cuadrado
        Me.Eliminar._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Modificar
        Me.Eliminar.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Eliminar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Eliminar.Image = CType(resources.GetObject("Eliminar.Image"), System.Drawing.Image)
        Me.Eliminar.Location = New System.Drawing.Point(271, 310)
        Me.Eliminar.Name = "Eliminar"
        Me.Eliminar.Size = New System.Drawing.Size(311, 23)
        Me.Eliminar.TabIndex = 22
        Me.Eliminar.Text = "Modificar las variable"
        Me.Eliminar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Eliminar.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(306, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(180, 13)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Variables a modificar en la regla"
        '
        'VarModificar
        '
        Me.VarModificar.FormattingEnabled = True
        Me.VarModificar.Location = New System.Drawing.Point(271, 53)
        Me.VarModificar.Name = "VarModificar"
        Me.VarModificar.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.VarModificar.Size = New System.Drawing.Size(311, 251)
        Me.VarModificar.TabIndex = 19
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(155, 13)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Variables a las que se aplica"
        '
        'LabelMensaje3
        '
        Me.LabelMensaje3._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Circulo
        Me.LabelMensaje3._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Normal
        Me.LabelMensaje3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje3.FlatAppearance.BorderSize = 0
        Me.LabelMensaje3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.LabelMensaje3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje3.Image = CType(resources.GetObject("LabelMensaje3.Image"), System.Drawing.Image)
        Me.LabelMensaje3.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje3.Location = New System.Drawing.Point(27, 353)
        Me.LabelMensaje3.Name = "LabelMensaje3"
        Me.LabelMensaje3.Size = New System.Drawing.Size(555, 69)
        Me.LabelMensaje3.TabIndex = 17
        Me.LabelMensaje3.Text = resources.GetString("LabelMensaje3.Text")
        Me.LabelMensaje3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LabelMensaje3.UseVisualStyleBackColor = True
        '
        'Idiomas1
        '
        Me.Idiomas1.BackgroundImage = CType(resources.GetObject("Idiomas1.BackgroundImage"), System.Drawing.Image)
        Me.Idiomas1.Location = New System.Drawing.Point(12, 449)
        Me.Idiomas1.Name = "Idiomas1"
        Me.Idiomas1.Size = New System.Drawing.Size(20, 14)
        Me.Idiomas1.TabIndex = 9
        Me.Idiomas1.TabStop = False
        '
        'Acc_CambiarVariable
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(723, 482)
        Me.Controls.Add(Me.Idiomas1)
        Me.Controls.Add(Me.GRUPO)
        Me.Name = "Acc_CambiarVariable"
        Me.Text = "Acc_CambiarVariable"
        Me.GRUPO.ResumeLayout(False)
        Me.GRUPO.PerformLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GRUPO As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelMensaje3 As EvteTro.LabelMensaje
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents VarModificar As System.Windows.Forms.ListBox
    Friend WithEvents Eliminar As EvteTro.LabelMensaje
    Friend WithEvents Variables As System.Windows.Forms.ListBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Idiomas1 As EvteTro.Idiomas
End Class
