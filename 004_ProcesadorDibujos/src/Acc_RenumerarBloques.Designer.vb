<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Acc_RenumerarBloques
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Acc_RenumerarBloques))
        Me.GRUPO = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LabelMensaje1 = New EvteTro.LabelMensaje()
        Me.SentidoDibujos = New EvteTro.PanelOpciones()
        Me.OrdenDibujos = New EvteTro.PanelOpciones()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.PanelOrden = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.OrdenEspacios = New EvteTro.PanelOpciones()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TipoEspacio = New EvteTro.PanelOpciones()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.LabelMensaje2 = New EvteTro.LabelMensaje()
        Me.MantenerValor = New EvteTro.CtlCheckBox()
        Me.Incremento = New EvteTro.CasillaTexto()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Inicial = New EvteTro.CasillaTexto()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelMensaje3 = New EvteTro.LabelMensaje()
        Me.NombreBloque = New EvteTro.CasillaTexto()
        Me.Atributo = New EvteTro.CasillaTexto()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Idiomas1 = New EvteTro.Idiomas(Me.components)
        Me.GRUPO.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.PanelOrden.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GRUPO
        '
        Me.GRUPO.Controls.Add(Me.GroupBox4)
        Me.GRUPO.Controls.Add(Me.GroupBox3)
        Me.GRUPO.Controls.Add(Me.GroupBox2)
        Me.GRUPO.Controls.Add(Me.GroupBox1)
        Me.GRUPO.Location = New System.Drawing.Point(12, 12)
        Me.GRUPO.Name = "GRUPO"
        Me.GRUPO.Size = New System.Drawing.Size(830, 399)
        Me.GRUPO.TabIndex = 0
        Me.GRUPO.TabStop = False
        Me.GRUPO.Text = "GroupBox1"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.LabelMensaje1)
        Me.GroupBox4.Controls.Add(Me.SentidoDibujos)
        Me.GroupBox4.Controls.Add(Me.OrdenDibujos)
        Me.GroupBox4.Location = New System.Drawing.Point(399, 22)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(422, 171)
        Me.GroupBox4.TabIndex = 23
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "GroupBox1"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(65, 136)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 13)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "ARK_VALOR"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(25, 71)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(225, 13)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "Valores en el siguiente Atributo de los bloques"
        '
        'LabelMensaje1
        '
        Me.LabelMensaje1._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Negrita
        Me.LabelMensaje1._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Etiqueta
        Me.LabelMensaje1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje1.FlatAppearance.BorderSize = 0
        Me.LabelMensaje1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.LabelMensaje1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje1.Image = CType(resources.GetObject("LabelMensaje1.Image"), System.Drawing.Image)
        Me.LabelMensaje1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje1.Location = New System.Drawing.Point(17, 24)
        Me.LabelMensaje1.Name = "LabelMensaje1"
        Me.LabelMensaje1.Size = New System.Drawing.Size(398, 38)
        Me.LabelMensaje1.TabIndex = 19
        Me.LabelMensaje1.Text = "Nuevos valores, solo se rellenarán si indicas un nuevo nombre para los bloques en" & _
            " el control de texto de la izquierda. "
        Me.LabelMensaje1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LabelMensaje1.UseVisualStyleBackColor = True
        '
        'SentidoDibujos
        '
        Me.SentidoDibujos._ARK_AnchoControles = 201
        Me.SentidoDibujos._ARK_MultiSelect = False
        Me.SentidoDibujos._ARK_Ordenar = False
        Me.SentidoDibujos._ARK_Origen = EvteTro.PanelOpciones.Origen.RegistroW
        Me.SentidoDibujos._ARK_padding = New System.Windows.Forms.Padding(0, 2, 40, 0)
        Me.SentidoDibujos._ARK_Path = "Nombres_Leidos"
        Me.SentidoDibujos._ARK_PuedoBorrar = False
        Me.SentidoDibujos._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.RadioButton
        Me.SentidoDibujos._ARK_UsarClavesRegistro = False
        Me.SentidoDibujos._ARK_Varias_Fuentes = False
        Me.SentidoDibujos.AutoScroll = True
        Me.SentidoDibujos.Location = New System.Drawing.Point(131, 130)
        Me.SentidoDibujos.Name = "SentidoDibujos"
        Me.SentidoDibujos.Size = New System.Drawing.Size(284, 27)
        Me.SentidoDibujos.TabIndex = 14
        Me.SentidoDibujos.Tag = ""
        '
        'OrdenDibujos
        '
        Me.OrdenDibujos._ARK_AnchoControles = 201
        Me.OrdenDibujos._ARK_MultiSelect = False
        Me.OrdenDibujos._ARK_Ordenar = False
        Me.OrdenDibujos._ARK_Origen = EvteTro.PanelOpciones.Origen.RegistroW
        Me.OrdenDibujos._ARK_padding = New System.Windows.Forms.Padding(0, 2, 40, 0)
        Me.OrdenDibujos._ARK_Path = "Nombres_Leidos"
        Me.OrdenDibujos._ARK_PuedoBorrar = False
        Me.OrdenDibujos._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.RadioButton
        Me.OrdenDibujos._ARK_UsarClavesRegistro = False
        Me.OrdenDibujos._ARK_Varias_Fuentes = False
        Me.OrdenDibujos.AutoScroll = True
        Me.OrdenDibujos.Location = New System.Drawing.Point(48, 90)
        Me.OrdenDibujos.Name = "OrdenDibujos"
        Me.OrdenDibujos.Size = New System.Drawing.Size(367, 34)
        Me.OrdenDibujos.TabIndex = 13
        Me.OrdenDibujos.Tag = ""
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.PanelOrden)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.TipoEspacio)
        Me.GroupBox3.Location = New System.Drawing.Point(399, 199)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(422, 186)
        Me.GroupBox3.TabIndex = 22
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "GroupBox2"
        '
        'PanelOrden
        '
        Me.PanelOrden.Controls.Add(Me.Label6)
        Me.PanelOrden.Controls.Add(Me.OrdenEspacios)
        Me.PanelOrden.Location = New System.Drawing.Point(68, 70)
        Me.PanelOrden.Name = "PanelOrden"
        Me.PanelOrden.Size = New System.Drawing.Size(296, 112)
        Me.PanelOrden.TabIndex = 14
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(4, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(205, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Orden en que se renumeran los espacios"
        '
        'OrdenEspacios
        '
        Me.OrdenEspacios._ARK_AnchoControles = 201
        Me.OrdenEspacios._ARK_MultiSelect = False
        Me.OrdenEspacios._ARK_Ordenar = False
        Me.OrdenEspacios._ARK_Origen = EvteTro.PanelOpciones.Origen.RegistroW
        Me.OrdenEspacios._ARK_padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.OrdenEspacios._ARK_Path = "Datos_Espacios"
        Me.OrdenEspacios._ARK_PuedoBorrar = False
        Me.OrdenEspacios._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.RadioButton
        Me.OrdenEspacios._ARK_UsarClavesRegistro = False
        Me.OrdenEspacios._ARK_Varias_Fuentes = False
        Me.OrdenEspacios.AutoScroll = True
        Me.OrdenEspacios.Location = New System.Drawing.Point(7, 20)
        Me.OrdenEspacios.Name = "OrdenEspacios"
        Me.OrdenEspacios.Size = New System.Drawing.Size(283, 88)
        Me.OrdenEspacios.TabIndex = 12
        Me.OrdenEspacios.Tag = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(22, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(324, 13)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Sentido en el que se renumeran los dibujos dentro  de los marcos"
        '
        'TipoEspacio
        '
        Me.TipoEspacio._ARK_AnchoControles = 200
        Me.TipoEspacio._ARK_MultiSelect = False
        Me.TipoEspacio._ARK_Ordenar = False
        Me.TipoEspacio._ARK_Origen = EvteTro.PanelOpciones.Origen.RegistroW
        Me.TipoEspacio._ARK_padding = New System.Windows.Forms.Padding(0, 2, 20, 0)
        Me.TipoEspacio._ARK_Path = "Datos_Flechas"
        Me.TipoEspacio._ARK_PuedoBorrar = False
        Me.TipoEspacio._ARK_UsarClavesRegistro = False
        Me.TipoEspacio._ARK_Varias_Fuentes = False
        Me.TipoEspacio.AutoScroll = True
        Me.TipoEspacio.Location = New System.Drawing.Point(45, 42)
        Me.TipoEspacio.Name = "TipoEspacio"
        Me.TipoEspacio.Size = New System.Drawing.Size(370, 25)
        Me.TipoEspacio.TabIndex = 10
        Me.TipoEspacio.Tag = ""
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LabelMensaje2)
        Me.GroupBox2.Controls.Add(Me.MantenerValor)
        Me.GroupBox2.Controls.Add(Me.Incremento)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Inicial)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 199)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(373, 186)
        Me.GroupBox2.TabIndex = 21
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "GroupBox2"
        '
        'LabelMensaje2
        '
        Me.LabelMensaje2._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Negrita
        Me.LabelMensaje2._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Etiqueta
        Me.LabelMensaje2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje2.FlatAppearance.BorderSize = 0
        Me.LabelMensaje2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.LabelMensaje2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje2.Image = CType(resources.GetObject("LabelMensaje2.Image"), System.Drawing.Image)
        Me.LabelMensaje2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje2.Location = New System.Drawing.Point(24, 78)
        Me.LabelMensaje2.Name = "LabelMensaje2"
        Me.LabelMensaje2.Size = New System.Drawing.Size(336, 54)
        Me.LabelMensaje2.TabIndex = 20
        Me.LabelMensaje2.Text = "Si quieres que se copien los valores de los bloques elegidos en los bloques de lo" & _
            "s espacios, indica si quieres que se copie el mismo nombre que el bloque del esp" & _
            "acio"
        Me.LabelMensaje2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LabelMensaje2.UseVisualStyleBackColor = True
        '
        'MantenerValor
        '
        Me.MantenerValor._ARK_Varias_Fuentes = False
        Me.MantenerValor.AutoSize = True
        Me.MantenerValor.Location = New System.Drawing.Point(32, 138)
        Me.MantenerValor.Name = "MantenerValor"
        Me.MantenerValor.Size = New System.Drawing.Size(274, 17)
        Me.MantenerValor.TabIndex = 7
        Me.MantenerValor.Text = "Asignar el mismo valor del nombre del bloque"
        Me.MantenerValor.UseVisualStyleBackColor = True
        '
        'Incremento
        '
        Me.Incremento._ARK_IncrementoSlider = CType(0.1!, Single)
        Me.Incremento._ARK_MaximunValue = CType(0.0!, Single)
        Me.Incremento._ARK_MinimunValue = CType(0.0!, Single)
        Me.Incremento._ARK_Numero_Decimales = 2
        Me.Incremento._ARK_Slider = False
        Me.Incremento._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.RealPositivo
        Me.Incremento._ARK_Varias_Fuentes = False
        Me.Incremento.Location = New System.Drawing.Point(293, 25)
        Me.Incremento.Name = "Incremento"
        Me.Incremento.Size = New System.Drawing.Size(67, 20)
        Me.Incremento.TabIndex = 6
        Me.Incremento.Text = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(181, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(106, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Incremento paso a :"
        '
        'Inicial
        '
        Me.Inicial._ARK_IncrementoSlider = CType(0.1!, Single)
        Me.Inicial._ARK_MaximunValue = CType(0.0!, Single)
        Me.Inicial._ARK_MinimunValue = CType(0.0!, Single)
        Me.Inicial._ARK_Numero_Decimales = 2
        Me.Inicial._ARK_Slider = False
        Me.Inicial._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.RealPositivo
        Me.Inicial._ARK_Varias_Fuentes = False
        Me.Inicial.Location = New System.Drawing.Point(99, 25)
        Me.Inicial.Name = "Inicial"
        Me.Inicial.Size = New System.Drawing.Size(67, 20)
        Me.Inicial.TabIndex = 2
        Me.Inicial.Text = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(29, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Valor Inicial:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.LabelMensaje3)
        Me.GroupBox1.Controls.Add(Me.NombreBloque)
        Me.GroupBox1.Controls.Add(Me.Atributo)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 22)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(373, 171)
        Me.GroupBox1.TabIndex = 20
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox3"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(21, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(149, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Nuevo nombre para los bloques:"
        '
        'LabelMensaje3
        '
        Me.LabelMensaje3._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Negrita
        Me.LabelMensaje3._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Etiqueta
        Me.LabelMensaje3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje3.FlatAppearance.BorderSize = 0
        Me.LabelMensaje3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.LabelMensaje3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje3.Image = CType(resources.GetObject("LabelMensaje3.Image"), System.Drawing.Image)
        Me.LabelMensaje3.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.LabelMensaje3.Location = New System.Drawing.Point(24, 90)
        Me.LabelMensaje3.Name = "LabelMensaje3"
        Me.LabelMensaje3.Size = New System.Drawing.Size(330, 63)
        Me.LabelMensaje3.TabIndex = 19
        Me.LabelMensaje3.Text = resources.GetString("LabelMensaje3.Text")
        Me.LabelMensaje3.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.LabelMensaje3.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.LabelMensaje3.UseVisualStyleBackColor = True
        '
        'NombreBloque
        '
        Me.NombreBloque._ARK_IncrementoSlider = CType(0.1!, Single)
        Me.NombreBloque._ARK_MaximunValue = CType(0.0!, Single)
        Me.NombreBloque._ARK_MinimunValue = CType(0.0!, Single)
        Me.NombreBloque._ARK_Numero_Decimales = 2
        Me.NombreBloque._ARK_Slider = False
        Me.NombreBloque._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Texto
        Me.NombreBloque._ARK_Varias_Fuentes = False
        Me.NombreBloque.Location = New System.Drawing.Point(176, 26)
        Me.NombreBloque.Name = "NombreBloque"
        Me.NombreBloque.Size = New System.Drawing.Size(178, 20)
        Me.NombreBloque.TabIndex = 1
        Me.NombreBloque.Text = ""
        '
        'Atributo
        '
        Me.Atributo._ARK_IncrementoSlider = CType(0.1!, Single)
        Me.Atributo._ARK_MaximunValue = CType(0.0!, Single)
        Me.Atributo._ARK_MinimunValue = CType(0.0!, Single)
        Me.Atributo._ARK_Numero_Decimales = 2
        Me.Atributo._ARK_Slider = False
        Me.Atributo._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Texto
        Me.Atributo._ARK_Varias_Fuentes = False
        Me.Atributo.Location = New System.Drawing.Point(261, 64)
        Me.Atributo.Name = "Atributo"
        Me.Atributo.Size = New System.Drawing.Size(93, 20)
        Me.Atributo.TabIndex = 5
        Me.Atributo.Text = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(21, 67)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(233, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Atributo de los bloques donde se escribe el valor:"
        '
        'Idiomas1
        '
        Me.Idiomas1.BackgroundImage = CType(resources.GetObject("Idiomas1.BackgroundImage"), System.Drawing.Image)
        Me.Idiomas1.Location = New System.Drawing.Point(19, 416)
        Me.Idiomas1.Name = "Idiomas1"
        Me.Idiomas1.Size = New System.Drawing.Size(20, 14)
        Me.Idiomas1.TabIndex = 1
        Me.Idiomas1.TabStop = False
        '
        'Acc_RenumerarBloques
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(909, 447)
        Me.Controls.Add(Me.Idiomas1)
        Me.Controls.Add(Me.GRUPO)
        Me.Name = "Acc_RenumerarBloques"
        Me.Text = "Renumerar Bloques"
        Me.GRUPO.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.PanelOrden.ResumeLayout(False)
        Me.PanelOrden.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GRUPO As System.Windows.Forms.GroupBox
    Friend WithEvents NombreBloque As EvteTro.CasillaTexto
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Atributo As EvteTro.CasillaTexto
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LabelMensaje3 As EvteTro.LabelMensaje
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents MantenerValor As EvteTro.CtlCheckBox
    Friend WithEvents Incremento As EvteTro.CasillaTexto
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Inicial As EvteTro.CasillaTexto
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TipoEspacio As EvteTro.PanelOpciones
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents OrdenEspacios As EvteTro.PanelOpciones
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents SentidoDibujos As EvteTro.PanelOpciones
    Friend WithEvents OrdenDibujos As EvteTro.PanelOpciones
    Friend WithEvents PanelOrden As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LabelMensaje1 As EvteTro.LabelMensaje
    Friend WithEvents LabelMensaje2 As EvteTro.LabelMensaje
    Friend WithEvents Idiomas1 As EvteTro.Idiomas
End Class
