<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Acc_CambiarLtScale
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Acc_CambiarLtScale))
		Me.General = New EvteTro.CtlCheckBox
		Me.Sistema = New EvteTro.PanelOpciones
		Me.escala = New EvteTro.CasillaTexto
		Me.factor = New EvteTro.CasillaTexto
		Me.LabelMensaje3 = New EvteTro.LabelMensaje
		Me.Singular = New EvteTro.CtlCheckBox
		Me.LabelMensaje1 = New EvteTro.LabelMensaje
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.GRUPO = New System.Windows.Forms.GroupBox
		Me.GroupBox2 = New System.Windows.Forms.GroupBox
		Me.Panel1 = New System.Windows.Forms.Panel
		Me.formaPresentaciones = New EvteTro.PanelOpciones
		Me.Presentaciones = New EvteTro.CtlCheckBox
		Me.Idiomas1 = New EvteTro.Idiomas(Me.components)
		Me.GroupBox1.SuspendLayout()
		Me.GRUPO.SuspendLayout()
		Me.GroupBox2.SuspendLayout()
		Me.Panel1.SuspendLayout()
		CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'General
		'
		Me.General._ARK_Varias_Fuentes = False
		Me.General.Location = New System.Drawing.Point(21, 23)
		Me.General.Name = "General"
		Me.General.Size = New System.Drawing.Size(414, 36)
		Me.General.TabIndex = 1
		Me.General.Text = "Selecciona modificar la escala de sólo los tipos de debujo seleccionados:"
		Me.General.UseVisualStyleBackColor = True
		'
		'Sistema
		'
		Me.Sistema._ARK_AnchoControles = 200
		Me.Sistema._ARK_MultiSelect = False
		Me.Sistema._ARK_Ordenar = False
		Me.Sistema._ARK_Origen = EvteTro.PanelOpciones.Origen.RegistroW
		Me.Sistema._ARK_padding = New System.Windows.Forms.Padding(0, 2, 0, 7)
		Me.Sistema._ARK_Path = "ltScale"
		Me.Sistema._ARK_PuedoBorrar = False
		Me.Sistema._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.CheckBox
		Me.Sistema._ARK_UsarClavesRegistro = False
		Me.Sistema._ARK_Varias_Fuentes = False
		Me.Sistema.AutoScroll = True
		Me.Sistema.Location = New System.Drawing.Point(23, 88)
		Me.Sistema.Name = "Sistema"
		Me.Sistema.Size = New System.Drawing.Size(332, 70)
		Me.Sistema.TabIndex = 11
		Me.Sistema.Tag = ""
		'
		'escala
		'
		Me.escala._ARK_IncrementoSlider = 0.1!
		Me.escala._ARK_MaximunValue = 0!
		Me.escala._ARK_MinimunValue = 0!
		Me.escala._ARK_Numero_Decimales = 2
		Me.escala._ARK_Slider = False
		Me.escala._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Decimal
		Me.escala._ARK_Varias_Fuentes = False
		Me.escala.Location = New System.Drawing.Point(351, 125)
		Me.escala.Name = "escala"
		Me.escala.Size = New System.Drawing.Size(39, 20)
		Me.escala.TabIndex = 16
		Me.escala.Text = "1"
		'
		'factor
		'
		Me.factor._ARK_IncrementoSlider = 0.1!
		Me.factor._ARK_MaximunValue = 0!
		Me.factor._ARK_MinimunValue = 0!
		Me.factor._ARK_Numero_Decimales = 2
		Me.factor._ARK_Slider = False
		Me.factor._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Decimal
		Me.factor._ARK_Varias_Fuentes = False
		Me.factor.Location = New System.Drawing.Point(350, 95)
		Me.factor.Name = "factor"
		Me.factor.Size = New System.Drawing.Size(39, 20)
		Me.factor.TabIndex = 15
		Me.factor.Text = "1"
		'
		'LabelMensaje3
		'
		Me.LabelMensaje3._ARK_FormaControl = EvteTro.LabelMensaje.Forma.FlechaDerecha
		Me.LabelMensaje3._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Alerta
		Me.LabelMensaje3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.LabelMensaje3.Cursor = System.Windows.Forms.Cursors.Default
		Me.LabelMensaje3.FlatAppearance.BorderSize = 0
		Me.LabelMensaje3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
		Me.LabelMensaje3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.LabelMensaje3.Image = CType(resources.GetObject("LabelMensaje3.Image"), System.Drawing.Image)
		Me.LabelMensaje3.ImageAlign = System.Drawing.ContentAlignment.TopRight
		Me.LabelMensaje3.Location = New System.Drawing.Point(20, 164)
		Me.LabelMensaje3.Name = "LabelMensaje3"
		Me.LabelMensaje3.Size = New System.Drawing.Size(375, 45)
		Me.LabelMensaje3.TabIndex = 19
		Me.LabelMensaje3.Text = "Actualmente no hay elementos seleccionados en la tabla de contenidos. Puedes sele" & _
			"ccionar elementos para esta opción inviniendo un tipo de dibujo en la tabla de c" & _
			"ontenidos."
		Me.LabelMensaje3.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.LabelMensaje3.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
		Me.LabelMensaje3.UseVisualStyleBackColor = True
		'
		'Singular
		'
		Me.Singular._ARK_Varias_Fuentes = False
		Me.Singular.Location = New System.Drawing.Point(21, 65)
		Me.Singular.Name = "Singular"
		Me.Singular.Size = New System.Drawing.Size(414, 36)
		Me.Singular.TabIndex = 3
		Me.Singular.Text = "Selecciona modificar la escala a todos los elemntos de este dibujo:"
		Me.Singular.UseVisualStyleBackColor = True
		'
		'LabelMensaje1
		'
		Me.LabelMensaje1._ARK_FormaControl = EvteTro.LabelMensaje.Forma.FlechaDerecha
		Me.LabelMensaje1._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Alerta
		Me.LabelMensaje1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.LabelMensaje1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LabelMensaje1.FlatAppearance.BorderSize = 0
		Me.LabelMensaje1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
		Me.LabelMensaje1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.LabelMensaje1.Image = CType(resources.GetObject("LabelMensaje1.Image"), System.Drawing.Image)
		Me.LabelMensaje1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
		Me.LabelMensaje1.Location = New System.Drawing.Point(20, 29)
		Me.LabelMensaje1.Name = "LabelMensaje1"
		Me.LabelMensaje1.Size = New System.Drawing.Size(376, 53)
		Me.LabelMensaje1.TabIndex = 18
		Me.LabelMensaje1.Text = "Recuerda que en general las esclas se pueden definir en diferentes niveles. Espec" & _
			"ificar un nivel siempre anula los niveles superiores, siendo el nivel superior l" & _
			"o siguiente..."
		Me.LabelMensaje1.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.LabelMensaje1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		Me.LabelMensaje1.UseVisualStyleBackColor = True
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.Add(Me.LabelMensaje1)
		Me.GroupBox1.Controls.Add(Me.LabelMensaje3)
		Me.GroupBox1.Controls.Add(Me.escala)
		Me.GroupBox1.Controls.Add(Me.factor)
		Me.GroupBox1.Controls.Add(Me.Sistema)
		Me.GroupBox1.Location = New System.Drawing.Point(21, 113)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(414, 215)
		Me.GroupBox1.TabIndex = 1
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Text = "Alcance:"
		'
		'GRUPO
		'
		Me.GRUPO.Controls.Add(Me.GroupBox2)
		Me.GRUPO.Controls.Add(Me.Singular)
		Me.GRUPO.Controls.Add(Me.GroupBox1)
		Me.GRUPO.Controls.Add(Me.General)
		Me.GRUPO.Location = New System.Drawing.Point(12, 12)
		Me.GRUPO.Name = "GRUPO"
		Me.GRUPO.Size = New System.Drawing.Size(451, 473)
		Me.GRUPO.TabIndex = 2
		Me.GRUPO.TabStop = False
		Me.GRUPO.Text = "Acción"
		'
		'GroupBox2
		'
		Me.GroupBox2.Controls.Add(Me.Panel1)
		Me.GroupBox2.Controls.Add(Me.Presentaciones)
		Me.GroupBox2.Location = New System.Drawing.Point(21, 334)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.Size = New System.Drawing.Size(414, 128)
		Me.GroupBox2.TabIndex = 4
		Me.GroupBox2.TabStop = False
		Me.GroupBox2.Text = "Composición:"
		'
		'Panel1
		'
		Me.Panel1.Controls.Add(Me.formaPresentaciones)
		Me.Panel1.Location = New System.Drawing.Point(42, 45)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(347, 78)
		Me.Panel1.TabIndex = 3
		'
		'formaPresentaciones
		'
		Me.formaPresentaciones._ARK_AnchoControles = 200
		Me.formaPresentaciones._ARK_MultiSelect = False
		Me.formaPresentaciones._ARK_Ordenar = False
		Me.formaPresentaciones._ARK_Origen = EvteTro.PanelOpciones.Origen.RegistroW
		Me.formaPresentaciones._ARK_padding = New System.Windows.Forms.Padding(0, 2, 0, 7)
		Me.formaPresentaciones._ARK_Path = "ppartido"
		Me.formaPresentaciones._ARK_PuedoBorrar = False
		Me.formaPresentaciones._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.CheckBox
		Me.formaPresentaciones._ARK_UsarClavesRegistro = False
		Me.formaPresentaciones._ARK_Varias_Fuentes = False
		Me.formaPresentaciones.AutoScroll = True
		Me.formaPresentaciones.Location = New System.Drawing.Point(3, 2)
		Me.formaPresentaciones.Name = "formaPresentaciones"
		Me.formaPresentaciones.Size = New System.Drawing.Size(321, 73)
		Me.formaPresentaciones.TabIndex = 12
		Me.formaPresentaciones.Tag = ""
		'
		'Presentaciones
		'
		Me.Presentaciones._ARK_Varias_Fuentes = False
		Me.Presentaciones.AutoSize = True
		Me.Presentaciones.Location = New System.Drawing.Point(23, 20)
		Me.Presentaciones.Name = "Presentaciones"
		Me.Presentaciones.Size = New System.Drawing.Size(360, 17)
		Me.Presentaciones.TabIndex = 2
		Me.Presentaciones.Text = "Alguna presentación en particular (una o un conjunto):"
		Me.Presentaciones.UseVisualStyleBackColor = True
		'
		'Idiomas1
		'
		Me.Idiomas1.BackgroundImage = CType(resources.GetObject("Idiomas1.BackgroundImage"), System.Drawing.Image)
		Me.Idiomas1.Location = New System.Drawing.Point(12, 491)
		Me.Idiomas1.Name = "Idiomas1"
		Me.Idiomas1.Size = New System.Drawing.Size(20, 14)
		Me.Idiomas1.TabIndex = 9
		Me.Idiomas1.TabStop = False
		'
		'Acc_CambiarLtScale
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(487, 517)
		Me.Controls.Add(Me.Idiomas1)
		Me.Controls.Add(Me.GRUPO)
		Me.Name = "Acc_CambiarLtScale"
		Me.Text = "Acc_CambiarLtScale"
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox1.PerformLayout()
		Me.GRUPO.ResumeLayout(False)
		Me.GroupBox2.ResumeLayout(False)
		Me.GroupBox2.PerformLayout()
		Me.Panel1.ResumeLayout(False)
		CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents General As EvteTro.CtlCheckBox
	Friend WithEvents Sistema As EvteTro.PanelOpciones
	Friend WithEvents escala As EvteTro.CasillaTexto
	Friend WithEvents factor As EvteTro.CasillaTexto
	Friend WithEvents Singular As EvteTro.CtlCheckBox
	Friend WithEvents LabelMensaje3 As EvteTro.LabelMensaje
	Friend WithEvents LabelMensaje1 As EvteTro.LabelMensaje
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents GRUPO As System.Windows.Forms.GroupBox
	Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Friend WithEvents Presentaciones As EvteTro.CtlCheckBox
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Friend WithEvents formaPresentaciones As EvteTro.PanelOpciones
	Friend WithEvents Idiomas1 As EvteTro.Idiomas
End Class
