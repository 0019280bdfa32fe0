<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Acc_SustituirBloque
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Acc_SustituirBloque))
        Me.GRUPO = New System.Windows.Forms.GroupBox
        Me.NombreNewBlock = New EvteTro.CasillaTexto
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.PanelCambios = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.Rotacion = New EvteTro.CasillaTexto
        Me.Label6 = New System.Windows.Forms.Label
        Me.FactorEscala = New EvteTro.CasillaTexto
        Me.Label3 = New System.Windows.Forms.Label
        Me.HacerCambios = New EvteTro.CtlCheckBox
        Me.LabelMensaje1 = New EvteTro.LabelMensaje
        Me.Button1 = New System.Windows.Forms.Button
        Me.NombreWblock = New EvteTro.CasillaTexto
        Me.Label1 = New System.Windows.Forms.Label
        Me.NombreBloque = New EvteTro.CasillaTexto
        Me.TipoBloque = New EvteTro.PanelOpciones
        Me.Idiomas1 = New EvteTro.Idiomas(Me.components)
        Me.GRUPO.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.PanelCambios.SuspendLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GRUPO
        '
        Me.GRUPO.Controls.Add(Me.NombreNewBlock)
        Me.GRUPO.Controls.Add(Me.Label4)
        Me.GRUPO.Controls.Add(Me.GroupBox1)
        Me.GRUPO.Controls.Add(Me.Button1)
        Me.GRUPO.Controls.Add(Me.NombreWblock)
        Me.GRUPO.Controls.Add(Me.Label1)
        Me.GRUPO.Controls.Add(Me.NombreBloque)
        Me.GRUPO.Controls.Add(Me.TipoBloque)
        Me.GRUPO.Location = New System.Drawing.Point(12, 12)
        Me.GRUPO.Name = "GRUPO"
        Me.GRUPO.Size = New System.Drawing.Size(524, 438)
        Me.GRUPO.TabIndex = 0
        Me.GRUPO.TabStop = False
        Me.GRUPO.Text = "IDIOMA_Configuracion"
        '
        'NombreNewBlock
        '
        Me.NombreNewBlock._ARK_IncrementoSlider = 0.1!
        Me.NombreNewBlock._ARK_MaximunValue = 0!
        Me.NombreNewBlock._ARK_MinimunValue = 0!
        Me.NombreNewBlock._ARK_Numero_Decimales = 2
        Me.NombreNewBlock._ARK_Slider = False
        Me.NombreNewBlock._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Cadena
        Me.NombreNewBlock._ARK_Varias_Fuentes = False
        Me.NombreNewBlock.Location = New System.Drawing.Point(300, 83)
        Me.NombreNewBlock.Name = "NombreNewBlock"
        Me.NombreNewBlock.Size = New System.Drawing.Size(208, 20)
        Me.NombreNewBlock.TabIndex = 23
        Me.NombreNewBlock.Text = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(21, 61)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(154, 13)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "IDIOMA_Nombre_Obstaculo"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PanelCambios)
        Me.GroupBox1.Controls.Add(Me.HacerCambios)
        Me.GroupBox1.Controls.Add(Me.LabelMensaje1)
        Me.GroupBox1.Location = New System.Drawing.Point(24, 170)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(484, 249)
        Me.GroupBox1.TabIndex = 20
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "IDIOMA_Configuracion_Sustituir"
        '
        'PanelCambios
        '
        Me.PanelCambios.Controls.Add(Me.Label7)
        Me.PanelCambios.Controls.Add(Me.Rotacion)
        Me.PanelCambios.Controls.Add(Me.Label6)
        Me.PanelCambios.Controls.Add(Me.FactorEscala)
        Me.PanelCambios.Controls.Add(Me.Label3)
        Me.PanelCambios.Location = New System.Drawing.Point(62, 164)
        Me.PanelCambios.Name = "PanelCambios"
        Me.PanelCambios.Size = New System.Drawing.Size(360, 72)
        Me.PanelCambios.TabIndex = 21
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(336, 46)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(14, 13)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "°"
        '
        'Rotacion
        '
        Me.Rotacion._ARK_IncrementoSlider = 0.1!
        Me.Rotacion._ARK_MaximunValue = 0!
        Me.Rotacion._ARK_MinimunValue = 0!
        Me.Rotacion._ARK_Numero_Decimales = 2
        Me.Rotacion._ARK_Slider = False
        Me.Rotacion._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Cadena
        Me.Rotacion._ARK_Varias_Fuentes = False
        Me.Rotacion.Location = New System.Drawing.Point(272, 43)
        Me.Rotacion.Name = "Rotacion"
        Me.Rotacion.Size = New System.Drawing.Size(58, 20)
        Me.Rotacion.TabIndex = 13
        Me.Rotacion.Text = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 46)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(256, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "IDIOMA_Factor_Escala_Sustitucion_Bloque"
        '
        'FactorEscala
        '
        Me.FactorEscala._ARK_IncrementoSlider = 0.1!
        Me.FactorEscala._ARK_MaximunValue = 0!
        Me.FactorEscala._ARK_MinimunValue = 0!
        Me.FactorEscala._ARK_Numero_Decimales = 2
        Me.FactorEscala._ARK_Slider = False
        Me.FactorEscala._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Cadena
        Me.FactorEscala._ARK_Varias_Fuentes = False
        Me.FactorEscala.Location = New System.Drawing.Point(272, 11)
        Me.FactorEscala.Name = "FactorEscala"
        Me.FactorEscala.Size = New System.Drawing.Size(58, 20)
        Me.FactorEscala.TabIndex = 8
        Me.FactorEscala.Text = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(250, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "IDIOMA_Factor_Escala_Construccion_Bloque"
        '
        'HacerCambios
        '
        Me.HacerCambios._ARK_Varias_Fuentes = False
        Me.HacerCambios.AutoSize = True
        Me.HacerCambios.Location = New System.Drawing.Point(43, 141)
        Me.HacerCambios.Name = "HacerCambios"
        Me.HacerCambios.Size = New System.Drawing.Size(392, 17)
        Me.HacerCambios.TabIndex = 20
        Me.HacerCambios.Text = "IDIOMA_SustituirBloque_HacerCambios"
        Me.HacerCambios.UseVisualStyleBackColor = True
        '
        'LabelMensaje1
        '
        Me.LabelMensaje1._ARK_FormaControl = EvteTro.LabelMensaje.Forma.TEXTO_DEFECTO
        Me.LabelMensaje1._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.TEXTO
        Me.LabelMensaje1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje1.FlatAppearance.BorderSize = 0
        Me.LabelMensaje1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.LabelMensaje1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje1.Image = CType(resources.GetObject("LabelMensaje1.Image"), System.Drawing.Image)
        Me.LabelMensaje1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje1.Location = New System.Drawing.Point(14, 30)
        Me.LabelMensaje1.Name = "LabelMensaje1"
        Me.LabelMensaje1.Size = New System.Drawing.Size(464, 105)
        Me.LabelMensaje1.TabIndex = 19
        Me.LabelMensaje1.Text = resources.GetString("LabelMensaje1.Text")
        Me.LabelMensaje1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LabelMensaje1.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(481, 114)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(27, 21)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'NombreWblock
        '
        Me.NombreWblock._ARK_IncrementoSlider = 0.1!
        Me.NombreWblock._ARK_MaximunValue = 0!
        Me.NombreWblock._ARK_MinimunValue = 0!
        Me.NombreWblock._ARK_Numero_Decimales = 2
        Me.NombreWblock._ARK_Slider = False
        Me.NombreWblock._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Cadena
        Me.NombreWblock._ARK_Varias_Fuentes = False
        Me.NombreWblock.Location = New System.Drawing.Point(300, 115)
        Me.NombreWblock.Name = "NombreWblock"
        Me.NombreWblock.Size = New System.Drawing.Size(179, 20)
        Me.NombreWblock.TabIndex = 5
        Me.NombreWblock.Text = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(21, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(146, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "IDIOMA_Nombre_Wblock"
        '
        'NombreBloque
        '
        Me.NombreBloque._ARK_IncrementoSlider = 0.1!
        Me.NombreBloque._ARK_MaximunValue = 0!
        Me.NombreBloque._ARK_MinimunValue = 0!
        Me.NombreBloque._ARK_Numero_Decimales = 2
        Me.NombreBloque._ARK_Slider = False
        Me.NombreBloque._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Cadena
        Me.NombreBloque._ARK_Varias_Fuentes = False
        Me.NombreBloque.Location = New System.Drawing.Point(173, 27)
        Me.NombreBloque.Name = "NombreBloque"
        Me.NombreBloque.Size = New System.Drawing.Size(335, 20)
        Me.NombreBloque.TabIndex = 3
        Me.NombreBloque.Text = ""
        '
        'TipoBloque
        '
        Me.TipoBloque._ARK_AnchoControles = 200
        Me.TipoBloque._ARK_MultiSelect = False
        Me.TipoBloque._ARK_Ordenar = False
        Me.TipoBloque._ARK_Origen = EvteTro.PanelOpciones.Origen.RegistroW
        Me.TipoBloque._ARK_padding = New System.Windows.Forms.Padding(0, 2, 0, 5)
        Me.TipoBloque._ARK_Path = "IDIOMA_Lista_Blocks"
        Me.TipoBloque._ARK_PuedoBorrar = False
        Me.TipoBloque._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.Lista
        Me.TipoBloque._ARK_UsarClavesRegistro = False
        Me.TipoBloque._ARK_Varias_Fuentes = False
        Me.TipoBloque.AutoScroll = True
        Me.TipoBloque.Location = New System.Drawing.Point(65, 79)
        Me.TipoBloque.Name = "TipoBloque"
        Me.TipoBloque.Size = New System.Drawing.Size(239, 70)
        Me.TipoBloque.TabIndex = 21
        Me.TipoBloque.Tag = ""
        '
        'Idiomas1
        '
        Me.Idiomas1.BackgroundImage = CType(resources.GetObject("Idiomas1.BackgroundImage"), System.Drawing.Image)
        Me.Idiomas1.Location = New System.Drawing.Point(20, 457)
        Me.Idiomas1.Name = "Idiomas1"
        Me.Idiomas1.Size = New System.Drawing.Size(20, 14)
        Me.Idiomas1.TabIndex = 1
        Me.Idiomas1.TabStop = False
        '
        'Acc_SustituirBloque
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(612, 482)
        Me.Controls.Add(Me.Idiomas1)
        Me.Controls.Add(Me.GRUPO)
        Me.Name = "Acc_SustituirBloque"
        Me.Text = "IDIOMA_SustituirBloque_Titulo"
        Me.GRUPO.ResumeLayout(False)
        Me.GRUPO.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.PanelCambios.ResumeLayout(False)
        Me.PanelCambios.PerformLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GRUPO As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents NombreWblock As EvteTro.CasillaTexto
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NombreBloque As EvteTro.CasillaTexto
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Rotacion As EvteTro.CasillaTexto
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents FactorEscala As EvteTro.CasillaTexto
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelMensaje1 As EvteTro.LabelMensaje
    Friend WithEvents PanelCambios As System.Windows.Forms.Panel
    Friend WithEvents HacerCambios As EvteTro.CtlCheckBox
    Friend WithEvents NombreNewBlock As EvteTro.CasillaTexto
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TipoBloque As EvteTro.PanelOpciones
    Friend WithEvents Idiomas1 As EvteTro.Idiomas
End Class
