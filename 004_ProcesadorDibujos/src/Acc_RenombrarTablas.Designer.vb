<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Acc_RenombrarTablas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Acc_RenombrarTablas))
        Me.GRUPO = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Mayusculas = New EvteTro.CtlCheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.NuevoTexto = New EvteTro.CasillaTexto
        Me.LabelMensaje1 = New EvteTro.LabelMensaje
        Me.Label2 = New System.Windows.Forms.Label
        Me.Abuscar = New EvteTro.CasillaTexto
        Me.Texto = New EvteTro.CasillaTexto
        Me.Label4 = New System.Windows.Forms.Label
        Me.Prefijo = New EvteTro.CasillaTexto
        Me.Sufijo = New EvteTro.CasillaTexto
        Me.FormaModif = New EvteTro.PanelOpciones
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TipoTabla = New EvteTro.PanelOpciones
        Me.LabelMensaje3 = New EvteTro.LabelMensaje
        Me.Idiomas1 = New EvteTro.Idiomas(Me.components)
        Me.GRUPO.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GRUPO
        '
        Me.GRUPO.Controls.Add(Me.GroupBox2)
        Me.GRUPO.Controls.Add(Me.GroupBox1)
        Me.GRUPO.Controls.Add(Me.LabelMensaje3)
        Me.GRUPO.Location = New System.Drawing.Point(12, 12)
        Me.GRUPO.Name = "GRUPO"
        Me.GRUPO.Size = New System.Drawing.Size(690, 390)
        Me.GRUPO.TabIndex = 0
        Me.GRUPO.TabStop = False
        Me.GRUPO.Text = "GRUPO"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Mayusculas)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.NuevoTexto)
        Me.GroupBox2.Controls.Add(Me.LabelMensaje1)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Abuscar)
        Me.GroupBox2.Controls.Add(Me.Texto)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Prefijo)
        Me.GroupBox2.Controls.Add(Me.Sufijo)
        Me.GroupBox2.Controls.Add(Me.FormaModif)
        Me.GroupBox2.Location = New System.Drawing.Point(236, 78)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(437, 294)
        Me.GroupBox2.TabIndex = 27
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Opcion"
        '
        'Mayusculas
        '
        Me.Mayusculas._ARK_Varias_Fuentes = False
        Me.Mayusculas.AutoSize = True
        Me.Mayusculas.Location = New System.Drawing.Point(96, 246)
        Me.Mayusculas.Name = "Mayusculas"
        Me.Mayusculas.Size = New System.Drawing.Size(313, 17)
        Me.Mayusculas.TabIndex = 30
        Me.Mayusculas.Text = "RenombrarTablas_Mayusculas"
        Me.Mayusculas.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(240, 220)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 13)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "RELLENO"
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
        Me.NuevoTexto.Location = New System.Drawing.Point(311, 217)
        Me.NuevoTexto.Name = "NuevoTexto"
        Me.NuevoTexto.Size = New System.Drawing.Size(103, 20)
        Me.NuevoTexto.TabIndex = 28
        Me.NuevoTexto.Text = ""
        '
        'LabelMensaje1
        '
        Me.LabelMensaje1._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Rectangulo
        Me.LabelMensaje1._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Imagen
        Me.LabelMensaje1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje1.FlatAppearance.BorderSize = 0
        Me.LabelMensaje1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.LabelMensaje1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje1.Image = CType(resources.GetObject("LabelMensaje1.Image"), System.Drawing.Image)
        Me.LabelMensaje1.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.LabelMensaje1.Location = New System.Drawing.Point(96, 44)
        Me.LabelMensaje1.Name = "LabelMensaje1"
        Me.LabelMensaje1.Size = New System.Drawing.Size(318, 42)
        Me.LabelMensaje1.TabIndex = 26
        Me.LabelMensaje1.Text = "RenombrarTablas_Opcion_TextoCompleto"
        Me.LabelMensaje1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.LabelMensaje1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.LabelMensaje1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(173, 13)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "RenombrarTablas_Prefijo"
        '
        'Abuscar
        '
        Me.Abuscar._ARK_IncrementoSlider = 0.1!
        Me.Abuscar._ARK_MaximunValue = 0!
        Me.Abuscar._ARK_MinimunValue = 0!
        Me.Abuscar._ARK_Numero_Decimales = 2
        Me.Abuscar._ARK_Slider = False
        Me.Abuscar._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Texto
        Me.Abuscar._ARK_Varias_Fuentes = False
        Me.Abuscar.Location = New System.Drawing.Point(191, 18)
        Me.Abuscar.Name = "Abuscar"
        Me.Abuscar.Size = New System.Drawing.Size(223, 20)
        Me.Abuscar.TabIndex = 16
        Me.Abuscar.Text = ""
        '
        'Texto
        '
        Me.Texto._ARK_IncrementoSlider = 0.1!
        Me.Texto._ARK_MaximunValue = 0!
        Me.Texto._ARK_MinimunValue = 0!
        Me.Texto._ARK_Numero_Decimales = 2
        Me.Texto._ARK_Slider = False
        Me.Texto._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Texto
        Me.Texto._ARK_Varias_Fuentes = False
        Me.Texto.Location = New System.Drawing.Point(96, 217)
        Me.Texto.Name = "Texto"
        Me.Texto.Size = New System.Drawing.Size(131, 20)
        Me.Texto.TabIndex = 18
        Me.Texto.Text = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 89)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(215, 13)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Label4"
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
        Me.Prefijo.Location = New System.Drawing.Point(243, 114)
        Me.Prefijo.Name = "Prefijo"
        Me.Prefijo.Size = New System.Drawing.Size(171, 20)
        Me.Prefijo.TabIndex = 21
        Me.Prefijo.Text = ""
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
        Me.Sufijo.Location = New System.Drawing.Point(243, 149)
        Me.Sufijo.Name = "Sufijo"
        Me.Sufijo.Size = New System.Drawing.Size(171, 20)
        Me.Sufijo.TabIndex = 20
        Me.Sufijo.Text = ""
        '
        'FormaModif
        '
        Me.FormaModif._ARK_AnchoControles = 200
        Me.FormaModif._ARK_MultiSelect = False
        Me.FormaModif._ARK_Ordenar = False
        Me.FormaModif._ARK_Origen = EvteTro.PanelOpciones.Origen.RegistroW
        Me.FormaModif._ARK_padding = New System.Windows.Forms.Padding(10, 2, 0, 17)
        Me.FormaModif._ARK_Path = "RenombrarTablas_Forma_Modif"
        Me.FormaModif._ARK_PuedoBorrar = False
        Me.FormaModif._ARK_UsarClavesRegistro = False
        Me.FormaModif._ARK_Varias_Fuentes = False
        Me.FormaModif.AutoScroll = True
        Me.FormaModif.Location = New System.Drawing.Point(18, 114)
        Me.FormaModif.Name = "FormaModif"
        Me.FormaModif.Size = New System.Drawing.Size(230, 108)
        Me.FormaModif.TabIndex = 25
        Me.FormaModif.Tag = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TipoTabla)
        Me.GroupBox1.Location = New System.Drawing.Point(19, 78)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(201, 294)
        Me.GroupBox1.TabIndex = 26
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "RenombrarTablas_Elegir_Tablas"
        '
        'TipoTabla
        '
        Me.TipoTabla._ARK_AnchoControles = 200
        Me.TipoTabla._ARK_MultiSelect = False
        Me.TipoTabla._ARK_Ordenar = False
        Me.TipoTabla._ARK_Origen = EvteTro.PanelOpciones.Origen.RegistroW
        Me.TipoTabla._ARK_padding = New System.Windows.Forms.Padding(10, 2, 0, 5)
        Me.TipoTabla._ARK_Path = "CaminoMenu_TiposTabla"
        Me.TipoTabla._ARK_PuedoBorrar = False
        Me.TipoTabla._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.RadioButton
        Me.TipoTabla._ARK_UsarClavesRegistro = False
        Me.TipoTabla._ARK_Varias_Fuentes = False
        Me.TipoTabla.AutoScroll = True
        Me.TipoTabla.Location = New System.Drawing.Point(10, 21)
        Me.TipoTabla.Name = "TipoTabla"
        Me.TipoTabla.Size = New System.Drawing.Size(178, 255)
        Me.TipoTabla.TabIndex = 14
        Me.TipoTabla.Tag = ""
        '
        'LabelMensaje3
        '
        Me.LabelMensaje3._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Rectangulo
        Me.LabelMensaje3._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Imagen
        Me.LabelMensaje3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje3.FlatAppearance.BorderSize = 0
        Me.LabelMensaje3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.LabelMensaje3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje3.Image = CType(resources.GetObject("LabelMensaje3.Image"), System.Drawing.Image)
        Me.LabelMensaje3.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje3.Location = New System.Drawing.Point(28, 19)
        Me.LabelMensaje3.Name = "LabelMensaje3"
        Me.LabelMensaje3.Size = New System.Drawing.Size(562, 43)
        Me.LabelMensaje3.TabIndex = 22
        Me.LabelMensaje3.Text = "RenombrarTablas_Texto_Guia"
        Me.LabelMensaje3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LabelMensaje3.UseVisualStyleBackColor = True
        '
        'Idiomas1
        '
        Me.Idiomas1.BackgroundImage = CType(resources.GetObject("Idiomas1.BackgroundImage"), System.Drawing.Image)
        Me.Idiomas1.Location = New System.Drawing.Point(15, 406)
        Me.Idiomas1.Name = "Idiomas1"
        Me.Idiomas1.Size = New System.Drawing.Size(20, 14)
        Me.Idiomas1.TabIndex = 1
        Me.Idiomas1.TabStop = False
        '
        'Acc_RenombrarTablas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(748, 450)
        Me.Controls.Add(Me.Idiomas1)
        Me.Controls.Add(Me.GRUPO)
        Me.Name = "Acc_RenombrarTablas"
        Me.Text = "Acc_RenombrarTablas"
        Me.GRUPO.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GRUPO As System.Windows.Forms.GroupBox
    Friend WithEvents Prefijo As EvteTro.CasillaTexto
    Friend WithEvents Sufijo As EvteTro.CasillaTexto
    Friend WithEvents Texto As EvteTro.CasillaTexto
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Abuscar As EvteTro.CasillaTexto
    Friend WithEvents TipoTabla As EvteTro.PanelOpciones
    Friend WithEvents LabelMensaje3 As EvteTro.LabelMensaje
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents FormaModif As EvteTro.PanelOpciones
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelMensaje1 As EvteTro.LabelMensaje
    Friend WithEvents NuevoTexto As EvteTro.CasillaTexto
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Mayusculas As EvteTro.CtlCheckBox
    Friend WithEvents Idiomas1 As EvteTro.Idiomas
End Class
