<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Acc_ModificarPuntos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Acc_ModificarPuntos))
        Me.GRUPO = New System.Windows.Forms.GroupBox()
        Me.PanelRepresenta = New System.Windows.Forms.GroupBox()
        Me.FactorEscala = New EvteTro.CasillaTexto()
        Me.FormaPuntos = New EvteTro.CtlCheckBox()
        Me.EscalaPuntos = New EvteTro.CtlCheckBox()
        Me.LabelMensaje1 = New EvteTro.LabelMensaje()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.EscalaBloque = New EvteTro.CasillaTexto()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.radioCirculo = New EvteTro.CasillaTexto()
        Me.Modificacion = New EvteTro.PanelOpciones()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PanelDirectorio = New System.Windows.Forms.Panel()
        Me.LabelMensaje3 = New EvteTro.LabelMensaje()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NombreCapas = New EvteTro.CasillaTexto()
        Me.Destino = New EvteTro.PanelOpciones()
        Me.Idiomas1 = New EvteTro.Idiomas(Me.components)
        Me.GRUPO.SuspendLayout()
        Me.PanelRepresenta.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.PanelDirectorio.SuspendLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GRUPO
        '
        Me.GRUPO.Controls.Add(Me.PanelRepresenta)
        Me.GRUPO.Controls.Add(Me.GroupBox2)
        Me.GRUPO.Controls.Add(Me.GroupBox1)
        Me.GRUPO.Location = New System.Drawing.Point(12, 12)
        Me.GRUPO.Name = "GRUPO"
        Me.GRUPO.Size = New System.Drawing.Size(482, 523)
        Me.GRUPO.TabIndex = 0
        Me.GRUPO.TabStop = False
        Me.GRUPO.Text = "Opciones Modificacion de Puntos"
        '
        'PanelRepresenta
        '
        Me.PanelRepresenta.Controls.Add(Me.FactorEscala)
        Me.PanelRepresenta.Controls.Add(Me.FormaPuntos)
        Me.PanelRepresenta.Controls.Add(Me.EscalaPuntos)
        Me.PanelRepresenta.Controls.Add(Me.LabelMensaje1)
        Me.PanelRepresenta.Location = New System.Drawing.Point(20, 381)
        Me.PanelRepresenta.Name = "PanelRepresenta"
        Me.PanelRepresenta.Size = New System.Drawing.Size(443, 126)
        Me.PanelRepresenta.TabIndex = 8
        Me.PanelRepresenta.TabStop = False
        Me.PanelRepresenta.Text = "Modificar los Colores"
        '
        'FactorEscala
        '
        Me.FactorEscala._ARK_IncrementoSlider = 0.1!
        Me.FactorEscala._ARK_MaximunValue = 0.0!
        Me.FactorEscala._ARK_MinimunValue = 0.0!
        Me.FactorEscala._ARK_Numero_Decimales = 2
        Me.FactorEscala._ARK_Slider = False
        Me.FactorEscala._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Numerico_Real
        Me.FactorEscala._ARK_Varias_Fuentes = False
        Me.FactorEscala.Location = New System.Drawing.Point(271, 22)
        Me.FactorEscala.Name = "FactorEscala"
        Me.FactorEscala.Size = New System.Drawing.Size(36, 20)
        Me.FactorEscala.TabIndex = 5
        Me.FactorEscala.Text = "1.00"
        '
        'FormaPuntos
        '
        Me.FormaPuntos._ARK_Varias_Fuentes = False
        Me.FormaPuntos.AutoSize = True
        Me.FormaPuntos.Location = New System.Drawing.Point(19, 56)
        Me.FormaPuntos.Name = "FormaPuntos"
        Me.FormaPuntos.Size = New System.Drawing.Size(204, 17)
        Me.FormaPuntos.TabIndex = 6
        Me.FormaPuntos.Text = "Formas asignadas a las capas activas"
        Me.FormaPuntos.UseVisualStyleBackColor = True
        '
        'EscalaPuntos
        '
        Me.EscalaPuntos._ARK_Varias_Fuentes = False
        Me.EscalaPuntos.AutoSize = True
        Me.EscalaPuntos.Location = New System.Drawing.Point(19, 24)
        Me.EscalaPuntos.Name = "EscalaPuntos"
        Me.EscalaPuntos.Size = New System.Drawing.Size(246, 17)
        Me.EscalaPuntos.TabIndex = 4
        Me.EscalaPuntos.Text = "Escalar todos los puntos en las capas activas"
        Me.EscalaPuntos.UseVisualStyleBackColor = True
        '
        'LabelMensaje1
        '
        Me.LabelMensaje1._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Cuadrada
        Me.LabelMensaje1._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.AreaTexto
        Me.LabelMensaje1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje1.FlatAppearance.BorderSize = 0
        Me.LabelMensaje1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.LabelMensaje1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje1.Image = CType(resources.GetObject("LabelMensaje1.Image"), System.Drawing.Image)
        Me.LabelMensaje1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje1.Location = New System.Drawing.Point(31, 79)
        Me.LabelMensaje1.Name = "LabelMensaje1"
        Me.LabelMensaje1.Size = New System.Drawing.Size(391, 41)
        Me.LabelMensaje1.TabIndex = 18
        Me.LabelMensaje1.Text = "Cambios sobre todas las capas activas."
        Me.LabelMensaje1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LabelMensaje1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.EscalaBloque)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.radioCirculo)
        Me.GroupBox2.Controls.Add(Me.Modificacion)
        Me.GroupBox2.Location = New System.Drawing.Point(18, 209)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(446, 158)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Representacion"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(320, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(18, 13)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "%"
        '
        'EscalaBloque
        '
        Me.EscalaBloque._ARK_IncrementoSlider = 0.1!
        Me.EscalaBloque._ARK_MaximunValue = 0.0!
        Me.EscalaBloque._ARK_MinimunValue = 0.0!
        Me.EscalaBloque._ARK_Numero_Decimales = 2
        Me.EscalaBloque._ARK_Slider = False
        Me.EscalaBloque._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Numerico_Real
        Me.EscalaBloque._ARK_Varias_Fuentes = False
        Me.EscalaBloque.Location = New System.Drawing.Point(274, 101)
        Me.EscalaBloque.Name = "EscalaBloque"
        Me.EscalaBloque.Size = New System.Drawing.Size(39, 20)
        Me.EscalaBloque.TabIndex = 14
        Me.EscalaBloque.Text = "10.00"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(318, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(18, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "%"
        '
        'radioCirculo
        '
        Me.radioCirculo._ARK_IncrementoSlider = 0.1!
        Me.radioCirculo._ARK_MaximunValue = 0.0!
        Me.radioCirculo._ARK_MinimunValue = 0.0!
        Me.radioCirculo._ARK_Numero_Decimales = 2
        Me.radioCirculo._ARK_Slider = False
        Me.radioCirculo._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Numerico_Real
        Me.radioCirculo._ARK_Varias_Fuentes = False
        Me.radioCirculo.Location = New System.Drawing.Point(273, 71)
        Me.radioCirculo.Name = "radioCirculo"
        Me.radioCirculo.Size = New System.Drawing.Size(39, 20)
        Me.radioCirculo.TabIndex = 2
        Me.radioCirculo.Text = "10.00"
        '
        'Modificacion
        '
        Me.Modificacion._ARK_AnchoControles = 200
        Me.Modificacion._ARK_MultiSelect = False
        Me.Modificacion._ARK_Ordenar = False
        Me.Modificacion._ARK_Origen = EvteTro.PanelOpciones.Origen.RegistroW
        Me.Modificacion._ARK_padding = New System.Windows.Forms.Padding(0, 2, 0, 5)
        Me.Modificacion._ARK_Path = "Input"
        Me.Modificacion._ARK_PuedoBorrar = False
        Me.Modificacion._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.RadioButton
        Me.Modificacion._ARK_UsarClavesRegistro = False
        Me.Modificacion._ARK_Varias_Fuentes = False
        Me.Modificacion.AutoScroll = True
        Me.Modificacion.Location = New System.Drawing.Point(21, 35)
        Me.Modificacion.Name = "Modificacion"
        Me.Modificacion.Size = New System.Drawing.Size(256, 104)
        Me.Modificacion.TabIndex = 13
        Me.Modificacion.Tag = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PanelDirectorio)
        Me.GroupBox1.Controls.Add(Me.Destino)
        Me.GroupBox1.Location = New System.Drawing.Point(18, 26)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(446, 177)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Cambio de la representacion del punto"
        '
        'PanelDirectorio
        '
        Me.PanelDirectorio.Controls.Add(Me.LabelMensaje3)
        Me.PanelDirectorio.Controls.Add(Me.Label2)
        Me.PanelDirectorio.Controls.Add(Me.NombreCapas)
        Me.PanelDirectorio.Location = New System.Drawing.Point(44, 92)
        Me.PanelDirectorio.Name = "PanelDirectorio"
        Me.PanelDirectorio.Size = New System.Drawing.Size(390, 76)
        Me.PanelDirectorio.TabIndex = 13
        '
        'LabelMensaje3
        '
        Me.LabelMensaje3._ARK_FormaControl = EvteTro.LabelMensaje.Forma.RoundedRectangle
        Me.LabelMensaje3._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.AreaTexto
        Me.LabelMensaje3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje3.FlatAppearance.BorderSize = 0
        Me.LabelMensaje3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.LabelMensaje3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje3.Image = CType(resources.GetObject("LabelMensaje3.Image"), System.Drawing.Image)
        Me.LabelMensaje3.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.LabelMensaje3.Location = New System.Drawing.Point(5, 29)
        Me.LabelMensaje3.Name = "LabelMensaje3"
        Me.LabelMensaje3.Size = New System.Drawing.Size(375, 45)
        Me.LabelMensaje3.TabIndex = 18
        Me.LabelMensaje3.Text = "Esta opcion no tiene efecto sobre los contornos (Polilineas) ya que estas no tiene" & _
            " asociadas ningun circulo"
        Me.LabelMensaje3.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.LabelMensaje3.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.LabelMensaje3.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(2, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Path del Directorio"
        '
        'NombreCapas
        '
        Me.NombreCapas._ARK_IncrementoSlider = 0.1!
        Me.NombreCapas._ARK_MaximunValue = 0.0!
        Me.NombreCapas._ARK_MinimunValue = 0.0!
        Me.NombreCapas._ARK_Numero_Decimales = 2
        Me.NombreCapas._ARK_Slider = False
        Me.NombreCapas._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Texto
        Me.NombreCapas._ARK_Varias_Fuentes = False
        Me.NombreCapas.Location = New System.Drawing.Point(107, 3)
        Me.NombreCapas.Name = "NombreCapas"
        Me.NombreCapas.Size = New System.Drawing.Size(273, 20)
        Me.NombreCapas.TabIndex = 0
        Me.NombreCapas.Text = ""
        '
        'Destino
        '
        Me.Destino._ARK_AnchoControles = 200
        Me.Destino._ARK_MultiSelect = False
        Me.Destino._ARK_Ordenar = False
        Me.Destino._ARK_Origen = EvteTro.PanelOpciones.Origen.RegistroW
        Me.Destino._ARK_padding = New System.Windows.Forms.Padding(0, 2, 0, 10)
        Me.Destino._ARK_Path = "Input"
        Me.Destino._ARK_PuedoBorrar = False
        Me.Destino._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.RadioButton
        Me.Destino._ARK_UsarClavesRegistro = False
        Me.Destino._ARK_Varias_Fuentes = False
        Me.Destino.AutoScroll = True
        Me.Destino.Location = New System.Drawing.Point(21, 29)
        Me.Destino.Name = "Destino"
        Me.Destino.Size = New System.Drawing.Size(289, 75)
        Me.Destino.TabIndex = 12
        Me.Destino.Tag = ""
        '
        'Idiomas1
        '
        Me.Idiomas1.BackgroundImage = CType(resources.GetObject("Idiomas1.BackgroundImage"), System.Drawing.Image)
        Me.Idiomas1.Location = New System.Drawing.Point(20, 538)
        Me.Idiomas1.Name = "Idiomas1"
        Me.Idiomas1.Size = New System.Drawing.Size(20, 14)
        Me.Idiomas1.TabIndex = 1
        Me.Idiomas1.TabStop = False
        '
        'Acc_ModificarPuntos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(513, 596)
        Me.Controls.Add(Me.Idiomas1)
        Me.Controls.Add(Me.GRUPO)
        Me.Name = "Acc_ModificarPuntos"
        Me.Text = "Modificacion del Punto"
        Me.GRUPO.ResumeLayout(False)
        Me.PanelRepresenta.ResumeLayout(False)
        Me.PanelRepresenta.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.PanelDirectorio.ResumeLayout(False)
        Me.PanelDirectorio.PerformLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GRUPO As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PanelDirectorio As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NombreCapas As EvteTro.CasillaTexto
    Friend WithEvents Destino As EvteTro.PanelOpciones
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelMensaje3 As EvteTro.LabelMensaje
    Friend WithEvents radioCirculo As EvteTro.CasillaTexto
    Friend WithEvents FormaPuntos As EvteTro.CtlCheckBox
    Friend WithEvents FactorEscala As EvteTro.CasillaTexto
    Friend WithEvents EscalaPuntos As EvteTro.CtlCheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PanelRepresenta As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents EscalaBloque As EvteTro.CasillaTexto
    Friend WithEvents Modificacion As EvteTro.PanelOpciones
    Friend WithEvents LabelMensaje1 As EvteTro.LabelMensaje
    Friend WithEvents Idiomas1 As EvteTro.Idiomas
End Class
