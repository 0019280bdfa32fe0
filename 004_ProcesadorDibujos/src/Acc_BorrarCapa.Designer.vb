<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Acc_BorrarCapa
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Acc_BorrarCapa))
        Me.GRUPO = New System.Windows.Forms.GroupBox
        Me.Purgar = New EvteTro.CtlCheckBox
        Me.LabelMensaje3 = New EvteTro.LabelMensaje
        Me.Label1 = New System.Windows.Forms.Label
        Me.Capas = New EvteTro.CasillaTexto
        Me.Idiomas1 = New EvteTro.Idiomas(Me.components)
        Me.GRUPO.SuspendLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GRUPO
        '
        Me.GRUPO.Controls.Add(Me.Purgar)
        Me.GRUPO.Controls.Add(Me.LabelMensaje3)
        Me.GRUPO.Controls.Add(Me.Label1)
        Me.GRUPO.Controls.Add(Me.Capas)
        Me.GRUPO.Location = New System.Drawing.Point(12, 12)
        Me.GRUPO.Name = "GRUPO"
        Me.GRUPO.Size = New System.Drawing.Size(570, 189)
        Me.GRUPO.TabIndex = 0
        Me.GRUPO.TabStop = False
        Me.GRUPO.Text = "Capa"
        '
        'Purgar
        '
        Me.Purgar._ARK_Varias_Fuentes = False
        Me.Purgar.Location = New System.Drawing.Point(34, 126)
        Me.Purgar.Name = "Purgar"
        Me.Purgar.Size = New System.Drawing.Size(508, 37)
        Me.Purgar.TabIndex = 18
        Me.Purgar.Text = "Borra la capa y además la purga"
        Me.Purgar.UseVisualStyleBackColor = True
        '
        'LabelMensaje3
        '
        Me.LabelMensaje3._ARK_FormaControl = EvteTro.LabelMensaje.Forma.SinCuadrado
        Me.LabelMensaje3._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Pares
        Me.LabelMensaje3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje3.FlatAppearance.BorderSize = 0
        Me.LabelMensaje3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.LabelMensaje3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje3.Image = CType(resources.GetObject("LabelMensaje3.Image"), System.Drawing.Image)
        Me.LabelMensaje3.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.LabelMensaje3.Location = New System.Drawing.Point(138, 60)
        Me.LabelMensaje3.Name = "LabelMensaje3"
        Me.LabelMensaje3.Size = New System.Drawing.Size(404, 45)
        Me.LabelMensaje3.TabIndex = 17
        Me.LabelMensaje3.Text = "Si dejas el campo vacio se adoptará la capa actual como capa a borrar"
        Me.LabelMensaje3.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.LabelMensaje3.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.LabelMensaje3.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(31, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(149, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Nombre de la capa a borar:"
        '
        'Capas
        '
        Me.Capas._ARK_IncrementoSlider = 0.1!
        Me.Capas._ARK_MaximunValue = 0.0!
        Me.Capas._ARK_MinimunValue = 0.0!
        Me.Capas._ARK_Numero_Decimales = 2
        Me.Capas._ARK_Slider = False
        Me.Capas._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Texto
        Me.Capas._ARK_Varias_Fuentes = False
        Me.Capas.Location = New System.Drawing.Point(186, 34)
        Me.Capas.Name = "Capas"
        Me.Capas.Size = New System.Drawing.Size(356, 20)
        Me.Capas.TabIndex = 0
        Me.Capas.Text = ""
        '
        'Idiomas1
        '
        Me.Idiomas1.BackgroundImage = CType(resources.GetObject("Idiomas1.BackgroundImage"), System.Drawing.Image)
        Me.Idiomas1.Location = New System.Drawing.Point(12, 207)
        Me.Idiomas1.Name = "Idiomas1"
        Me.Idiomas1.Size = New System.Drawing.Size(20, 14)
        Me.Idiomas1.TabIndex = 9
        Me.Idiomas1.TabStop = False
        '
        'Acc_BorrarCapa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(671, 422)
        Me.Controls.Add(Me.Idiomas1)
        Me.Controls.Add(Me.GRUPO)
        Me.Name = "Acc_BorrarCapa"
        Me.Text = "Borrar Capa"
        Me.GRUPO.ResumeLayout(False)
        Me.GRUPO.PerformLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GRUPO As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Capas As EvteTro.CasillaTexto
    Friend WithEvents LabelMensaje3 As EvteTro.LabelMensaje
    Friend WithEvents Purgar As EvteTro.CtlCheckBox
    Friend WithEvents Idiomas1 As EvteTro.Idiomas
End Class
