<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Acc_RenombrarDWG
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Acc_RenombrarDWG))
        Me.GRUPO = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.PanelSustituir = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextoSustituir = New EvteTro.CasillaTexto
        Me.Label2 = New System.Windows.Forms.Label
        Me.NuevoTexto = New EvteTro.CasillaTexto
        Me.Sustituir = New EvteTro.CtlCheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.PanelNumerar = New System.Windows.Forms.Panel
        Me.SufNumer = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.NombreNum = New EvteTro.CasillaTexto
        Me.NumerarOn = New EvteTro.CtlCheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.SufijoOn = New EvteTro.CtlCheckBox
        Me.Sufijo = New EvteTro.CasillaTexto
        Me.PrefijoOn = New EvteTro.CtlCheckBox
        Me.Prefijo = New EvteTro.CasillaTexto
        Me.Idiomas1 = New EvteTro.Idiomas(Me.components)
        Me.GRUPO.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.PanelSustituir.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.PanelNumerar.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GRUPO
        '
        Me.GRUPO.Controls.Add(Me.GroupBox3)
        Me.GRUPO.Controls.Add(Me.GroupBox2)
        Me.GRUPO.Controls.Add(Me.GroupBox1)
        Me.GRUPO.Location = New System.Drawing.Point(12, 12)
        Me.GRUPO.Name = "GRUPO"
        Me.GRUPO.Size = New System.Drawing.Size(447, 433)
        Me.GRUPO.TabIndex = 0
        Me.GRUPO.TabStop = False
        Me.GRUPO.Text = "GroupBox1"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.PanelSustituir)
        Me.GroupBox3.Controls.Add(Me.Sustituir)
        Me.GroupBox3.Location = New System.Drawing.Point(22, 28)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(412, 133)
        Me.GroupBox3.TabIndex = 22
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "GroupBox1"
        '
        'PanelSustituir
        '
        Me.PanelSustituir.Controls.Add(Me.Label1)
        Me.PanelSustituir.Controls.Add(Me.TextoSustituir)
        Me.PanelSustituir.Controls.Add(Me.Label2)
        Me.PanelSustituir.Controls.Add(Me.NuevoTexto)
        Me.PanelSustituir.Location = New System.Drawing.Point(5, 42)
        Me.PanelSustituir.Name = "PanelSustituir"
        Me.PanelSustituir.Size = New System.Drawing.Size(397, 80)
        Me.PanelSustituir.TabIndex = 24
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(1, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(148, 43)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Realizar la sustitución en todo el nombre:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextoSustituir
        '
        Me.TextoSustituir._ARK_IncrementoSlider = 0.1!
        Me.TextoSustituir._ARK_MaximunValue = 0!
        Me.TextoSustituir._ARK_MinimunValue = 0!
        Me.TextoSustituir._ARK_Numero_Decimales = 2
        Me.TextoSustituir._ARK_Slider = False
        Me.TextoSustituir._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Texto
        Me.TextoSustituir._ARK_Varias_Fuentes = False
        Me.TextoSustituir.Location = New System.Drawing.Point(155, 18)
        Me.TextoSustituir.Name = "TextoSustituir"
        Me.TextoSustituir.Size = New System.Drawing.Size(236, 20)
        Me.TextoSustituir.TabIndex = 1
        Me.TextoSustituir.Text = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(41, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(108, 13)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Nuevo texto a poner:"
        '
        'NuevoTexto
        '
        Me.NuevoTexto._ARK_IncrementoSlider = 0.1!
        Me.NuevoTexto._ARK_MaximunValue = 0!
        Me.NuevoTexto._ARK_MinimunValue = 0!
        Me.NuevoTexto._ARK_Numero_Decimales = 2
        Me.NuevoTexto._ARK_Slider = False
        Me.NuevoTexto._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Texto
        Me.NuevoTexto._ARK_Varias_Fuentes = False
        Me.NuevoTexto.Location = New System.Drawing.Point(155, 48)
        Me.NuevoTexto.Name = "NuevoTexto"
        Me.NuevoTexto.Size = New System.Drawing.Size(236, 20)
        Me.NuevoTexto.TabIndex = 19
        Me.NuevoTexto.Text = ""
        '
        'Sustituir
        '
        Me.Sustituir._ARK_Varias_Fuentes = False
        Me.Sustituir.AutoSize = True
        Me.Sustituir.Location = New System.Drawing.Point(18, 23)
        Me.Sustituir.Name = "Sustituir"
        Me.Sustituir.Size = New System.Drawing.Size(266, 17)
        Me.Sustituir.TabIndex = 23
        Me.Sustituir.Text = "Sustituir texto del nombre"
        Me.Sustituir.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PanelNumerar)
        Me.GroupBox2.Controls.Add(Me.NumerarOn)
        Me.GroupBox2.Location = New System.Drawing.Point(22, 293)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(412, 124)
        Me.GroupBox2.TabIndex = 21
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "GroupBox3"
        '
        'PanelNumerar
        '
        Me.PanelNumerar.Controls.Add(Me.SufNumer)
        Me.PanelNumerar.Controls.Add(Me.Label3)
        Me.PanelNumerar.Controls.Add(Me.NombreNum)
        Me.PanelNumerar.Location = New System.Drawing.Point(28, 46)
        Me.PanelNumerar.Name = "PanelNumerar"
        Me.PanelNumerar.Size = New System.Drawing.Size(364, 68)
        Me.PanelNumerar.TabIndex = 26
        '
        'SufNumer
        '
        Me.SufNumer.FormattingEnabled = True
        Me.SufNumer.Items.AddRange(New Object() {"---", ".00", "_00", "-00", ".000", "_000", "-000"})
        Me.SufNumer.Location = New System.Drawing.Point(263, 35)
        Me.SufNumer.Name = "SufNumer"
        Me.SufNumer.Size = New System.Drawing.Size(85, 21)
        Me.SufNumer.TabIndex = 25
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(247, 34)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "El sufijo se le añade al nombre por el numero:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'NombreNum
        '
        Me.NombreNum._ARK_IncrementoSlider = 0.1!
        Me.NombreNum._ARK_MaximunValue = 0!
        Me.NombreNum._ARK_MinimunValue = 0!
        Me.NombreNum._ARK_Numero_Decimales = 2
        Me.NombreNum._ARK_Slider = False
        Me.NombreNum._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Dato_numerico_real
        Me.NombreNum._ARK_Varias_Fuentes = False
        Me.NombreNum.Location = New System.Drawing.Point(54, 3)
        Me.NombreNum.Name = "NombreNum"
        Me.NombreNum.Size = New System.Drawing.Size(298, 20)
        Me.NombreNum.TabIndex = 21
        Me.NombreNum.Text = ""
        '
        'NumerarOn
        '
        Me.NumerarOn._ARK_Varias_Fuentes = False
        Me.NumerarOn.AutoSize = True
        Me.NumerarOn.Location = New System.Drawing.Point(18, 26)
        Me.NumerarOn.Name = "NumerarOn"
        Me.NumerarOn.Size = New System.Drawing.Size(283, 17)
        Me.NumerarOn.TabIndex = 22
        Me.NumerarOn.Text = "Numerar los dibujos si el nombre ya existe"
        Me.NumerarOn.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.NumerarOn.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.SufijoOn)
        Me.GroupBox1.Controls.Add(Me.Sufijo)
        Me.GroupBox1.Controls.Add(Me.PrefijoOn)
        Me.GroupBox1.Controls.Add(Me.Prefijo)
        Me.GroupBox1.Location = New System.Drawing.Point(22, 182)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(412, 92)
        Me.GroupBox1.TabIndex = 20
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox2"
        '
        'SufijoOn
        '
        Me.SufijoOn._ARK_Varias_Fuentes = False
        Me.SufijoOn.AutoSize = True
        Me.SufijoOn.Location = New System.Drawing.Point(18, 58)
        Me.SufijoOn.Name = "SufijoOn"
        Me.SufijoOn.Size = New System.Drawing.Size(144, 17)
        Me.SufijoOn.TabIndex = 24
        Me.SufijoOn.Text = "Añadirle un sufijo"
        Me.SufijoOn.UseVisualStyleBackColor = True
        '
        'Sufijo
        '
        Me.Sufijo._ARK_IncrementoSlider = 0.1!
        Me.Sufijo._ARK_MaximunValue = 0!
        Me.Sufijo._ARK_MinimunValue = 0!
        Me.Sufijo._ARK_Numero_Decimales = 2
        Me.Sufijo._ARK_Slider = False
        Me.Sufijo._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Texto
        Me.Sufijo._ARK_Varias_Fuentes = False
        Me.Sufijo.Location = New System.Drawing.Point(171, 56)
        Me.Sufijo.Name = "Sufijo"
        Me.Sufijo.Size = New System.Drawing.Size(209, 20)
        Me.Sufijo.TabIndex = 23
        Me.Sufijo.Text = ""
        '
        'PrefijoOn
        '
        Me.PrefijoOn._ARK_Varias_Fuentes = False
        Me.PrefijoOn.AutoSize = True
        Me.PrefijoOn.Location = New System.Drawing.Point(18, 25)
        Me.PrefijoOn.Name = "PrefijoOn"
        Me.PrefijoOn.Size = New System.Drawing.Size(147, 17)
        Me.PrefijoOn.TabIndex = 22
        Me.PrefijoOn.Text = "Añadirle un prefijo"
        Me.PrefijoOn.UseVisualStyleBackColor = True
        '
        'Prefijo
        '
        Me.Prefijo._ARK_IncrementoSlider = 0.1!
        Me.Prefijo._ARK_MaximunValue = 0!
        Me.Prefijo._ARK_MinimunValue = 0!
        Me.Prefijo._ARK_Numero_Decimales = 2
        Me.Prefijo._ARK_Slider = False
        Me.Prefijo._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Texto
        Me.Prefijo._ARK_Varias_Fuentes = False
        Me.Prefijo.Location = New System.Drawing.Point(171, 23)
        Me.Prefijo.Name = "Prefijo"
        Me.Prefijo.Size = New System.Drawing.Size(209, 20)
        Me.Prefijo.TabIndex = 21
        Me.Prefijo.Text = ""
        '
        'Idiomas1
        '
        Me.Idiomas1.BackgroundImage = CType(resources.GetObject("Idiomas1.BackgroundImage"), System.Drawing.Image)
        Me.Idiomas1.Location = New System.Drawing.Point(12, 449)
        Me.Idiomas1.Name = "Idiomas1"
        Me.Idiomas1.Size = New System.Drawing.Size(20, 14)
        Me.Idiomas1.TabIndex = 1
        Me.Idiomas1.TabStop = False
        '
        'Acc_RenombrarDWG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(517, 510)
        Me.Controls.Add(Me.Idiomas1)
        Me.Controls.Add(Me.GRUPO)
        Me.Name = "Acc_RenombrarDWG"
        Me.Text = "Cambiar el nombre de los dibujos"
        Me.GRUPO.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.PanelSustituir.ResumeLayout(False)
        Me.PanelSustituir.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.PanelNumerar.ResumeLayout(False)
        Me.PanelNumerar.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GRUPO As System.Windows.Forms.GroupBox
    Friend WithEvents TextoSustituir As EvteTro.CasillaTexto
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents SufijoOn As EvteTro.CtlCheckBox
    Friend WithEvents Sufijo As EvteTro.CasillaTexto
    Friend WithEvents PrefijoOn As EvteTro.CtlCheckBox
    Friend WithEvents Prefijo As EvteTro.CasillaTexto
    Friend WithEvents NuevoTexto As EvteTro.CasillaTexto
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents SufNumer As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NumerarOn As EvteTro.CtlCheckBox
    Friend WithEvents NombreNum As EvteTro.CasillaTexto
    Friend WithEvents PanelNumerar As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents PanelSustituir As System.Windows.Forms.Panel
    Friend WithEvents Sustituir As EvteTro.CtlCheckBox
    Friend WithEvents Idiomas1 As EvteTro.Idiomas
End Class
