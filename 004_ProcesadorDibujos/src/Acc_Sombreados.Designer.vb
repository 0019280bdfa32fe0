<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Acc_Sombreados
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Acc_Sombreados))
        Me.GRUPO = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PanelColor = New System.Windows.Forms.Panel()
        Me.Color = New EvteTro.SelColor()
        Me.PanelPatron = New System.Windows.Forms.Panel()
        Me.Patron = New EvteTro.CasillaTexto()
        Me.ColorOn = New EvteTro.CtlCheckBox()
        Me.PatronOn = New EvteTro.CtlCheckBox()
        Me.RotacionOn = New EvteTro.CtlCheckBox()
        Me.EscalaOn = New EvteTro.CtlCheckBox()
        Me.PanelRotacion = New System.Windows.Forms.Panel()
        Me.RotacionPor = New EvteTro.CtlCheckBox()
        Me.Rotacion = New EvteTro.CasillaTexto()
        Me.PanelEscala = New System.Windows.Forms.Panel()
        Me.EscalaPor = New EvteTro.CtlCheckBox()
        Me.Escala = New EvteTro.CasillaTexto()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PatronBuscar = New EvteTro.CasillaTexto()
        Me.LabelMensaje3 = New EvteTro.LabelMensaje()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CapasBuscar = New EvteTro.CasillaTexto()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Idiomas1 = New EvteTro.Idiomas(Me.components)
        Me.GRUPO.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.PanelColor.SuspendLayout()
        Me.PanelPatron.SuspendLayout()
        Me.PanelRotacion.SuspendLayout()
        Me.PanelEscala.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GRUPO
        '
        Me.GRUPO.Controls.Add(Me.GroupBox2)
        Me.GRUPO.Controls.Add(Me.GroupBox1)
        Me.GRUPO.Location = New System.Drawing.Point(12, 12)
        Me.GRUPO.Name = "GRUPO"
        Me.GRUPO.Size = New System.Drawing.Size(540, 361)
        Me.GRUPO.TabIndex = 0
        Me.GRUPO.TabStop = False
        Me.GRUPO.Text = "Sombreados"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PanelColor)
        Me.GroupBox2.Controls.Add(Me.PanelPatron)
        Me.GroupBox2.Controls.Add(Me.ColorOn)
        Me.GroupBox2.Controls.Add(Me.PatronOn)
        Me.GroupBox2.Controls.Add(Me.RotacionOn)
        Me.GroupBox2.Controls.Add(Me.EscalaOn)
        Me.GroupBox2.Controls.Add(Me.PanelRotacion)
        Me.GroupBox2.Controls.Add(Me.PanelEscala)
        Me.GroupBox2.Location = New System.Drawing.Point(19, 172)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(509, 171)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Aspecto"
        '
        'PanelColor
        '
        Me.PanelColor.Controls.Add(Me.Color)
        Me.PanelColor.Location = New System.Drawing.Point(425, 123)
        Me.PanelColor.Name = "PanelColor"
        Me.PanelColor.Size = New System.Drawing.Size(71, 39)
        Me.PanelColor.TabIndex = 27
        '
        'Color
        '
        Me.Color._ARK_NoMostrarSeleccion = False
        Me.Color._ARK_Valor = ""
        Me.Color.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Color.Location = New System.Drawing.Point(6, 6)
        Me.Color.Name = "Color"
        Me.Color.Size = New System.Drawing.Size(52, 23)
        Me.Color.TabIndex = 23
        '
        'PanelPatron
        '
        Me.PanelPatron.Controls.Add(Me.Patron)
        Me.PanelPatron.Location = New System.Drawing.Point(144, 123)
        Me.PanelPatron.Name = "PanelPatron"
        Me.PanelPatron.Size = New System.Drawing.Size(151, 40)
        Me.PanelPatron.TabIndex = 26
        '
        'Patron
        '
        Me.Patron._ARK_IncrementoSlider = 0.1!
        Me.Patron._ARK_MaximunValue = 0!
        Me.Patron._ARK_MinimunValue = 0!
        Me.Patron._ARK_Numero_Decimales = 2
        Me.Patron._ARK_Slider = False
        Me.Patron._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Real
        Me.Patron._ARK_Varias_Fuentes = False
        Me.Patron.Location = New System.Drawing.Point(6, 9)
        Me.Patron.Name = "Patron"
        Me.Patron.Size = New System.Drawing.Size(130, 20)
        Me.Patron.TabIndex = 22
        Me.Patron.Text = ""
        '
        'ColorOn
        '
        Me.ColorOn._ARK_Varias_Fuentes = False
        Me.ColorOn.AutoSize = True
        Me.ColorOn.Location = New System.Drawing.Point(316, 134)
        Me.ColorOn.Name = "ColorOn"
        Me.ColorOn.Size = New System.Drawing.Size(109, 17)
        Me.ColorOn.TabIndex = 7
        Me.ColorOn.Text = "Patrón por bloque"
        Me.ColorOn.UseVisualStyleBackColor = True
        '
        'PatronOn
        '
        Me.PatronOn._ARK_Varias_Fuentes = False
        Me.PatronOn.AutoSize = True
        Me.PatronOn.Location = New System.Drawing.Point(23, 134)
        Me.PatronOn.Name = "PatronOn"
        Me.PatronOn.Size = New System.Drawing.Size(116, 17)
        Me.PatronOn.TabIndex = 6
        Me.PatronOn.Text = "Rotación por bloque"
        Me.PatronOn.UseVisualStyleBackColor = True
        '
        'RotacionOn
        '
        Me.RotacionOn._ARK_Varias_Fuentes = False
        Me.RotacionOn.AutoSize = True
        Me.RotacionOn.Location = New System.Drawing.Point(23, 82)
        Me.RotacionOn.Name = "RotacionOn"
        Me.RotacionOn.Size = New System.Drawing.Size(124, 17)
        Me.RotacionOn.TabIndex = 5
        Me.RotacionOn.Text = "Patrón por contorno"
        Me.RotacionOn.UseVisualStyleBackColor = True
        '
        'EscalaOn
        '
        Me.EscalaOn._ARK_Varias_Fuentes = False
        Me.EscalaOn.AutoSize = True
        Me.EscalaOn.Location = New System.Drawing.Point(23, 36)
        Me.EscalaOn.Name = "EscalaOn"
        Me.EscalaOn.Size = New System.Drawing.Size(121, 17)
        Me.EscalaOn.TabIndex = 4
        Me.EscalaOn.Text = "Escala"
        Me.EscalaOn.UseVisualStyleBackColor = True
        '
        'PanelRotacion
        '
        Me.PanelRotacion.Controls.Add(Me.RotacionPor)
        Me.PanelRotacion.Controls.Add(Me.Rotacion)
        Me.PanelRotacion.Location = New System.Drawing.Point(134, 68)
        Me.PanelRotacion.Name = "PanelRotacion"
        Me.PanelRotacion.Size = New System.Drawing.Size(373, 49)
        Me.PanelRotacion.TabIndex = 25
        '
        'RotacionPor
        '
        Me.RotacionPor._ARK_Varias_Fuentes = False
        Me.RotacionPor.Location = New System.Drawing.Point(77, 5)
        Me.RotacionPor.Name = "RotacionPor"
        Me.RotacionPor.Size = New System.Drawing.Size(271, 35)
        Me.RotacionPor.TabIndex = 21
        Me.RotacionPor.Text = "Rotación por contorno"
        Me.RotacionPor.UseVisualStyleBackColor = True
        '
        'Rotacion
        '
        Me.Rotacion._ARK_IncrementoSlider = 0.1!
        Me.Rotacion._ARK_MaximunValue = 0!
        Me.Rotacion._ARK_MinimunValue = 0!
        Me.Rotacion._ARK_Numero_Decimales = 2
        Me.Rotacion._ARK_Slider = False
        Me.Rotacion._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Real
        Me.Rotacion._ARK_Varias_Fuentes = False
        Me.Rotacion.Location = New System.Drawing.Point(16, 12)
        Me.Rotacion.Name = "Rotacion"
        Me.Rotacion.Size = New System.Drawing.Size(45, 20)
        Me.Rotacion.TabIndex = 19
        Me.Rotacion.Text = ""
        '
        'PanelEscala
        '
        Me.PanelEscala.Controls.Add(Me.EscalaPor)
        Me.PanelEscala.Controls.Add(Me.Escala)
        Me.PanelEscala.Location = New System.Drawing.Point(140, 17)
        Me.PanelEscala.Name = "PanelEscala"
        Me.PanelEscala.Size = New System.Drawing.Size(368, 56)
        Me.PanelEscala.TabIndex = 24
        '
        'EscalaPor
        '
        Me.EscalaPor._ARK_Varias_Fuentes = False
        Me.EscalaPor.Location = New System.Drawing.Point(71, 10)
        Me.EscalaPor.Name = "EscalaPor"
        Me.EscalaPor.Size = New System.Drawing.Size(277, 35)
        Me.EscalaPor.TabIndex = 20
        Me.EscalaPor.Text = "Escala por contorno"
        Me.EscalaPor.UseVisualStyleBackColor = True
        '
        'Escala
        '
        Me.Escala._ARK_IncrementoSlider = 0.1!
        Me.Escala._ARK_MaximunValue = 0!
        Me.Escala._ARK_MinimunValue = 0!
        Me.Escala._ARK_Numero_Decimales = 2
        Me.Escala._ARK_Slider = False
        Me.Escala._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Real
        Me.Escala._ARK_Varias_Fuentes = False
        Me.Escala.Location = New System.Drawing.Point(10, 17)
        Me.Escala.Name = "Escala"
        Me.Escala.Size = New System.Drawing.Size(45, 20)
        Me.Escala.TabIndex = 3
        Me.Escala.Text = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PatronBuscar)
        Me.GroupBox1.Controls.Add(Me.LabelMensaje3)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.CapasBuscar)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(19, 28)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(509, 129)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Contorno"
        '
        'PatronBuscar
        '
        Me.PatronBuscar._ARK_IncrementoSlider = 0.1!
        Me.PatronBuscar._ARK_MaximunValue = 0!
        Me.PatronBuscar._ARK_MinimunValue = 0!
        Me.PatronBuscar._ARK_Numero_Decimales = 2
        Me.PatronBuscar._ARK_Slider = False
        Me.PatronBuscar._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Real
        Me.PatronBuscar._ARK_Varias_Fuentes = False
        Me.PatronBuscar.Location = New System.Drawing.Point(333, 56)
        Me.PatronBuscar.Name = "PatronBuscar"
        Me.PatronBuscar.Size = New System.Drawing.Size(149, 20)
        Me.PatronBuscar.TabIndex = 18
        Me.PatronBuscar.Text = ""
        '
        'LabelMensaje3
        '
        Me.LabelMensaje3._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Lateral
        Me.LabelMensaje3._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Peligro
        Me.LabelMensaje3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje3.FlatAppearance.BorderSize = 0
        Me.LabelMensaje3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.LabelMensaje3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje3.Image = CType(resources.GetObject("LabelMensaje3.Image"), System.Drawing.Image)
        Me.LabelMensaje3.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.LabelMensaje3.Location = New System.Drawing.Point(46, 85)
        Me.LabelMensaje3.Name = "LabelMensaje3"
        Me.LabelMensaje3.Size = New System.Drawing.Size(442, 28)
        Me.LabelMensaje3.TabIndex = 17
        Me.LabelMensaje3.Text = "El patrón se fija en las polilíneas que no se hayan seleccionado previamente"
        Me.LabelMensaje3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelMensaje3.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.LabelMensaje3.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(271, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Capas cuyos contornos recogen los sombreados:"
        '
        'CapasBuscar
        '
        Me.CapasBuscar._ARK_IncrementoSlider = 0.1!
        Me.CapasBuscar._ARK_MaximunValue = 0!
        Me.CapasBuscar._ARK_MinimunValue = 0!
        Me.CapasBuscar._ARK_Numero_Decimales = 2
        Me.CapasBuscar._ARK_Slider = False
        Me.CapasBuscar._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Texto
        Me.CapasBuscar._ARK_Varias_Fuentes = False
        Me.CapasBuscar.Location = New System.Drawing.Point(295, 24)
        Me.CapasBuscar.Name = "CapasBuscar"
        Me.CapasBuscar.Size = New System.Drawing.Size(187, 20)
        Me.CapasBuscar.TabIndex = 1
        Me.CapasBuscar.Text = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(307, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Requisito de lejanía (índice de escala) a sus bloques de texto:"
        '
        'Idiomas1
        '
        Me.Idiomas1.BackgroundImage = CType(resources.GetObject("Idiomas1.BackgroundImage"), System.Drawing.Image)
        Me.Idiomas1.Location = New System.Drawing.Point(20, 377)
        Me.Idiomas1.Name = "Idiomas1"
        Me.Idiomas1.Size = New System.Drawing.Size(20, 14)
        Me.Idiomas1.TabIndex = 1
        Me.Idiomas1.TabStop = False
        '
        'Acc_Sombreados
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(599, 415)
        Me.Controls.Add(Me.Idiomas1)
        Me.Controls.Add(Me.GRUPO)
        Me.Name = "Acc_Sombreados"
        Me.Text = "Acc_Sombreados"
        Me.GRUPO.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.PanelColor.ResumeLayout(False)
        Me.PanelPatron.ResumeLayout(False)
        Me.PanelPatron.PerformLayout()
        Me.PanelRotacion.ResumeLayout(False)
        Me.PanelRotacion.PerformLayout()
        Me.PanelEscala.ResumeLayout(False)
        Me.PanelEscala.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GRUPO As System.Windows.Forms.GroupBox
    Friend WithEvents CapasBuscar As EvteTro.CasillaTexto
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents EscalaOn As EvteTro.CtlCheckBox
    Friend WithEvents Escala As EvteTro.CasillaTexto
    Friend WithEvents LabelMensaje3 As EvteTro.LabelMensaje
    Friend WithEvents ColorOn As EvteTro.CtlCheckBox
    Friend WithEvents PatronOn As EvteTro.CtlCheckBox
    Friend WithEvents RotacionOn As EvteTro.CtlCheckBox
    Friend WithEvents EscalaPor As EvteTro.CtlCheckBox
    Friend WithEvents Rotacion As EvteTro.CasillaTexto
    Friend WithEvents Color As EvteTro.SelColor
    Friend WithEvents Patron As EvteTro.CasillaTexto
    Friend WithEvents RotacionPor As EvteTro.CtlCheckBox
    Friend WithEvents PatronBuscar As EvteTro.CasillaTexto
    Friend WithEvents PanelEscala As System.Windows.Forms.Panel
    Friend WithEvents PanelColor As System.Windows.Forms.Panel
    Friend WithEvents PanelPatron As System.Windows.Forms.Panel
    Friend WithEvents PanelRotacion As System.Windows.Forms.Panel
    Friend WithEvents Idiomas1 As EvteTro.Idiomas
End Class
