<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Acc_BuscarTextos
    Inherits Accion

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Acc_BuscarTextos))
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Entidades = New EvteTro.PanelOpciones
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Borrar = New EvteTro.CtlCheckBox
        Me.PanelNoBorrar = New System.Windows.Forms.Panel
        Me.CambiarTexto = New EvteTro.CtlCheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.NewTexto = New EvteTro.CasillaTexto
        Me.Resaltar = New EvteTro.CtlCheckBox
        Me.ResaltarºEspesor = New EvteTro.CasillaTexto
        Me.ResaltarºColor = New EvteTro.SelColor
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Grupo = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.LabelMensaje3 = New EvteTro.LabelMensaje
        Me.TextoCompleto = New EvteTro.CtlCheckBox
        Me.Mayusculas = New EvteTro.CtlCheckBox
        Me.TextoLocalizar = New EvteTro.CasillaTexto
        Me.Idiomas1 = New EvteTro.Idiomas(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.PanelNoBorrar.SuspendLayout()
        Me.Grupo.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label2.Location = New System.Drawing.Point(17, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(105, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Buscar Textos en :"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Entidades)
        Me.GroupBox1.Location = New System.Drawing.Point(30, 211)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(457, 91)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Buscar en los Suguientes Tipos "
        '
        'Entidades
        '
        Me.Entidades._ARK_AjustarLineas = False
        Me.Entidades._ARK_AnchoControles = 170
        Me.Entidades._ARK_MultiSelect = False
        Me.Entidades._ARK_Ordenar = False
        Me.Entidades._ARK_Origen = EvteTro.PanelOpciones.Origen.RegistroW
        Me.Entidades._ARK_padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Entidades._ARK_Path = "@Config|OpcionesBusquedaTexto|Entidades"
        Me.Entidades._ARK_PuedoBorrar = False
        Me.Entidades._ARK_UsarClavesRegistro = False
        Me.Entidades._ARK_Varias_Fuentes = False
        Me.Entidades.AutoScroll = True
        Me.Entidades.Location = New System.Drawing.Point(34, 19)
        Me.Entidades.Name = "Entidades"
        Me.Entidades.Size = New System.Drawing.Size(395, 59)
        Me.Entidades.TabIndex = 7
        Me.Entidades.Tag = ""
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Borrar)
        Me.GroupBox2.Controls.Add(Me.PanelNoBorrar)
        Me.GroupBox2.Location = New System.Drawing.Point(30, 319)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(457, 154)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Proceso Buscar Texto "
        '
        'Borrar
        '
        Me.Borrar._ARK_Varias_Fuentes = False
        Me.Borrar.AutoSize = True
        Me.Borrar.Location = New System.Drawing.Point(24, 126)
        Me.Borrar.Name = "Borrar"
        Me.Borrar.Size = New System.Drawing.Size(182, 17)
        Me.Borrar.TabIndex = 6
        Me.Borrar.Text = "Borrar Textos Encontrados"
        Me.Borrar.UseVisualStyleBackColor = True
        '
        'PanelNoBorrar
        '
        Me.PanelNoBorrar.Controls.Add(Me.CambiarTexto)
        Me.PanelNoBorrar.Controls.Add(Me.Label5)
        Me.PanelNoBorrar.Controls.Add(Me.NewTexto)
        Me.PanelNoBorrar.Controls.Add(Me.Resaltar)
        Me.PanelNoBorrar.Controls.Add(Me.ResaltarºEspesor)
        Me.PanelNoBorrar.Controls.Add(Me.ResaltarºColor)
        Me.PanelNoBorrar.Controls.Add(Me.Label4)
        Me.PanelNoBorrar.Controls.Add(Me.Label3)
        Me.PanelNoBorrar.Location = New System.Drawing.Point(24, 21)
        Me.PanelNoBorrar.Name = "PanelNoBorrar"
        Me.PanelNoBorrar.Size = New System.Drawing.Size(414, 96)
        Me.PanelNoBorrar.TabIndex = 13
        '
        'CambiarTexto
        '
        Me.CambiarTexto._ARK_Varias_Fuentes = False
        Me.CambiarTexto.AutoSize = True
        Me.CambiarTexto.Location = New System.Drawing.Point(3, 3)
        Me.CambiarTexto.Name = "CambiarTexto"
        Me.CambiarTexto.Size = New System.Drawing.Size(166, 17)
        Me.CambiarTexto.TabIndex = 4
        Me.CambiarTexto.Text = "Resaltar los Textos con:"
        Me.CambiarTexto.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(255, 74)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Espesor"
        '
        'NewTexto
        '
        Me.NewTexto._ARK_IncrementoSlider = 0.1!
        Me.NewTexto._ARK_MaximunValue = 0!
        Me.NewTexto._ARK_MinimunValue = 0!
        Me.NewTexto._ARK_Numero_Decimales = 2
        Me.NewTexto._ARK_Slider = False
        Me.NewTexto._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Decimal
        Me.NewTexto._ARK_Varias_Fuentes = False
        Me.NewTexto.Location = New System.Drawing.Point(166, 1)
        Me.NewTexto.Name = "NewTexto"
        Me.NewTexto.Size = New System.Drawing.Size(239, 20)
        Me.NewTexto.TabIndex = 5
        Me.NewTexto.Text = ""
        '
        'Resaltar
        '
        Me.Resaltar._ARK_Varias_Fuentes = False
        Me.Resaltar.Location = New System.Drawing.Point(3, 31)
        Me.Resaltar.Name = "Resaltar"
        Me.Resaltar.Size = New System.Drawing.Size(402, 30)
        Me.Resaltar.TabIndex = 7
        Me.Resaltar.Text = "Cambiar el Texto  por :"
        Me.Resaltar.UseVisualStyleBackColor = True
        '
        'ResaltarºEspesor
        '
        Me.ResaltarºEspesor._ARK_IncrementoSlider = 0.1!
        Me.ResaltarºEspesor._ARK_MaximunValue = 0!
        Me.ResaltarºEspesor._ARK_MinimunValue = 0!
        Me.ResaltarºEspesor._ARK_Numero_Decimales = 3
        Me.ResaltarºEspesor._ARK_Slider = False
        Me.ResaltarºEspesor._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Integer
        Me.ResaltarºEspesor._ARK_Varias_Fuentes = False
        Me.ResaltarºEspesor.Location = New System.Drawing.Point(209, 71)
        Me.ResaltarºEspesor.Name = "ResaltarºEspesor"
        Me.ResaltarºEspesor.Size = New System.Drawing.Size(41, 20)
        Me.ResaltarºEspesor.TabIndex = 11
        Me.ResaltarºEspesor.Text = "100"
        '
        'ResaltarºColor
        '
        Me.ResaltarºColor._ARK_NoMostrarSeleccion = False
        Me.ResaltarºColor._ARK_Valor = "-1"
        Me.ResaltarºColor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ResaltarºColor.Location = New System.Drawing.Point(71, 70)
        Me.ResaltarºColor.Name = "ResaltarºColor"
        Me.ResaltarºColor.Size = New System.Drawing.Size(69, 20)
        Me.ResaltarºColor.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(159, 74)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Grosor 1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(31, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Color "
        '
        'Grupo
        '
        Me.Grupo.Controls.Add(Me.GroupBox3)
        Me.Grupo.Controls.Add(Me.GroupBox1)
        Me.Grupo.Controls.Add(Me.TextoLocalizar)
        Me.Grupo.Controls.Add(Me.GroupBox2)
        Me.Grupo.Controls.Add(Me.Label2)
        Me.Grupo.Location = New System.Drawing.Point(12, 12)
        Me.Grupo.Name = "Grupo"
        Me.Grupo.Size = New System.Drawing.Size(503, 487)
        Me.Grupo.TabIndex = 7
        Me.Grupo.TabStop = False
        Me.Grupo.Text = "Opciones"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.LabelMensaje3)
        Me.GroupBox3.Controls.Add(Me.TextoCompleto)
        Me.GroupBox3.Controls.Add(Me.Mayusculas)
        Me.GroupBox3.Location = New System.Drawing.Point(30, 66)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(457, 133)
        Me.GroupBox3.TabIndex = 16
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Elegir si tenemos que localizar los textos que responden al prototipo exacto o qu" & _
            "e solo contengan el prototipo.  "
        '
        'LabelMensaje3
        '
        Me.LabelMensaje3._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Borde_Flujo_Estrecho
        Me.LabelMensaje3._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.SI
        Me.LabelMensaje3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje3.FlatAppearance.BorderSize = 0
        Me.LabelMensaje3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.LabelMensaje3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje3.Image = CType(resources.GetObject("LabelMensaje3.Image"), System.Drawing.Image)
        Me.LabelMensaje3.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje3.Location = New System.Drawing.Point(24, 75)
        Me.LabelMensaje3.Name = "LabelMensaje3"
        Me.LabelMensaje3.Size = New System.Drawing.Size(414, 54)
        Me.LabelMensaje3.TabIndex = 17
        Me.LabelMensaje3.Text = "Si se elige Seleccionar Textos donde aparezcan  el prototipo de busqueda cuando p" & _
            "ase nos detectará todos los textos que contengan el prototipo pero que pueden c" & _
            "ontener muchas palabras más. "
        Me.LabelMensaje3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LabelMensaje3.UseVisualStyleBackColor = True
        '
        'TextoCompleto
        '
        Me.TextoCompleto._ARK_Varias_Fuentes = False
        Me.TextoCompleto.AutoSize = True
        Me.TextoCompleto.Location = New System.Drawing.Point(24, 52)
        Me.TextoCompleto.Name = "TextoCompleto"
        Me.TextoCompleto.Size = New System.Drawing.Size(265, 17)
        Me.TextoCompleto.TabIndex = 16
        Me.TextoCompleto.Text = "También ignorar las mayúsculas en el prototipo"
        Me.TextoCompleto.UseVisualStyleBackColor = True
        '
        'Mayusculas
        '
        Me.Mayusculas._ARK_Varias_Fuentes = False
        Me.Mayusculas.AutoSize = True
        Me.Mayusculas.Location = New System.Drawing.Point(24, 29)
        Me.Mayusculas.Name = "Mayusculas"
        Me.Mayusculas.Size = New System.Drawing.Size(287, 17)
        Me.Mayusculas.TabIndex = 15
        Me.Mayusculas.Text = "El Texto a Seleccionar debe ser igual al prototipo."
        Me.Mayusculas.UseVisualStyleBackColor = True
        '
        'TextoLocalizar
        '
        Me.TextoLocalizar._ARK_IncrementoSlider = 0.1!
        Me.TextoLocalizar._ARK_MaximunValue = 0!
        Me.TextoLocalizar._ARK_MinimunValue = 0!
        Me.TextoLocalizar._ARK_Numero_Decimales = 2
        Me.TextoLocalizar._ARK_Slider = False
        Me.TextoLocalizar._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Texto
        Me.TextoLocalizar._ARK_Varias_Fuentes = False
        Me.TextoLocalizar.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.TextoLocalizar.Location = New System.Drawing.Point(128, 27)
        Me.TextoLocalizar.Name = "TextoLocalizar"
        Me.TextoLocalizar.Size = New System.Drawing.Size(359, 20)
        Me.TextoLocalizar.TabIndex = 2
        Me.TextoLocalizar.Text = "TexTo1; TexTo2; TexTo3;"
        '
        'Idiomas1
        '
        Me.Idiomas1.BackgroundImage = CType(resources.GetObject("Idiomas1.BackgroundImage"), System.Drawing.Image)
        Me.Idiomas1.Location = New System.Drawing.Point(15, 505)
        Me.Idiomas1.Name = "Idiomas1"
        Me.Idiomas1.Size = New System.Drawing.Size(20, 14)
        Me.Idiomas1.TabIndex = 8
        Me.Idiomas1.TabStop = False
        '
        'Acc_BuscarTextos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(526, 537)
        Me.Controls.Add(Me.Idiomas1)
        Me.Controls.Add(Me.Grupo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "Acc_BuscarTextos"
        Me.Text = "Busqueda Textos"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.PanelNoBorrar.ResumeLayout(False)
        Me.PanelNoBorrar.PerformLayout()
        Me.Grupo.ResumeLayout(False)
        Me.Grupo.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TextoLocalizar As EvteTro.CasillaTexto
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ResaltarºEspesor As EvteTro.CasillaTexto
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ResaltarºColor As EvteTro.SelColor
    Friend WithEvents Resaltar As EvteTro.CtlCheckBox
    Friend WithEvents Borrar As EvteTro.CtlCheckBox
    Friend WithEvents NewTexto As EvteTro.CasillaTexto
    Friend WithEvents CambiarTexto As EvteTro.CtlCheckBox
    Friend WithEvents Grupo As System.Windows.Forms.GroupBox
    Friend WithEvents Entidades As EvteTro.PanelOpciones
    Friend WithEvents PanelNoBorrar As System.Windows.Forms.Panel
    Friend WithEvents Mayusculas As EvteTro.CtlCheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextoCompleto As EvteTro.CtlCheckBox
    Friend WithEvents LabelMensaje3 As EvteTro.LabelMensaje
    Friend WithEvents Idiomas1 As EvteTro.Idiomas
End Class
