<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Top_Exportar
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Top_Exportar))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PanelArchivo = New System.Windows.Forms.Panel()
        Me.separador2 = New EvteTro.CasillaTexto()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Examinar = New System.Windows.Forms.Button()
        Me.NombreArchivo = New EvteTro.CasillaTexto()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Destino = New EvteTro.PanelOpciones()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.LabelMensaje2 = New EvteTro.LabelMensaje()
        Me.PanelFormaPuntos = New System.Windows.Forms.Panel()
        Me.FormaSeleccion = New EvteTro.PanelOpciones()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Entidades = New EvteTro.PanelOpciones()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.NuevoOrigenCoor = New EvteTro.CtlCheckBox()
        Me.LabelMensaje1 = New EvteTro.LabelMensaje()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.decimales = New EvteTro.PanelOpciones()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.AlturaTextoTabla = New EvteTro.CasillaTexto()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.LabelMensaje3 = New EvteTro.LabelMensaje()
        Me.FormaDistancias = New EvteTro.CtlCheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Titulo = New EvteTro.CasillaTexto()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.FormatoAngulos = New EvteTro.PanelOpciones()
        Me.Columnas = New EvteTro.Propiedades()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Identificar = New EvteTro.PanelOpciones()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PanelRotular = New System.Windows.Forms.Panel()
        Me.NombreCapa = New EvteTro.CasillaTexto()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Recuadro = New EvteTro.PanelOpciones()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.AlturaIdentificador = New EvteTro.CasillaTexto()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.PanelPosicionManual = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.DespY = New EvteTro.CasillaTexto()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.DespX = New EvteTro.CasillaTexto()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.FormaPosicion = New EvteTro.PanelOpciones()
        Me.PanelposicionAuto = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.DespAuto = New EvteTro.CasillaTexto()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.PanelBloque = New System.Windows.Forms.Panel()
        Me.SelBloque = New System.Windows.Forms.Button()
        Me.EscalaBloque = New EvteTro.CasillaTexto()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.BloqueRemarcar = New EvteTro.CasillaTexto()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Remarcar = New EvteTro.PanelOpciones()
        Me.Almacen1 = New EvteTro.Almacen()
        Me.BarraEstado1 = New EvteTro.BarraEstado()
        Me.BandaSuperior1 = New EvteTro.BandaSuperior()
        Me.Idiomas1 = New EvteTro.Idiomas(Me.components)
        Me.ColumnasMarcadas = New EvteTro.CasillaTexto()
        Me.GroupBox1.SuspendLayout()
        Me.PanelArchivo.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.PanelFormaPuntos.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.PanelRotular.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.PanelPosicionManual.SuspendLayout()
        Me.PanelposicionAuto.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.PanelBloque.SuspendLayout()
        Me.BandaSuperior1.SuspendLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PanelArchivo)
        Me.GroupBox1.Controls.Add(Me.Destino)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 11)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(368, 122)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Destino"
        '
        'PanelArchivo
        '
        Me.PanelArchivo.Controls.Add(Me.separador2)
        Me.PanelArchivo.Controls.Add(Me.Label3)
        Me.PanelArchivo.Controls.Add(Me.Examinar)
        Me.PanelArchivo.Controls.Add(Me.NombreArchivo)
        Me.PanelArchivo.Controls.Add(Me.Label1)
        Me.PanelArchivo.Location = New System.Drawing.Point(18, 54)
        Me.PanelArchivo.Name = "PanelArchivo"
        Me.PanelArchivo.Size = New System.Drawing.Size(341, 60)
        Me.PanelArchivo.TabIndex = 32
        '
        'separador2
        '
        Me.separador2._ARK_IncrementoSlider = 0.1!
        Me.separador2._ARK_MaximunValue = 0.0!
        Me.separador2._ARK_MinimunValue = 0.0!
        Me.separador2._ARK_Numero_Decimales = 2
        Me.separador2._ARK_Slider = False
        Me.separador2._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.T_numerico
        Me.separador2._ARK_Varias_Fuentes = False
        Me.separador2.Location = New System.Drawing.Point(302, 31)
        Me.separador2.Name = "separador2"
        Me.separador2.Size = New System.Drawing.Size(30, 20)
        Me.separador2.TabIndex = 26
        Me.separador2.Text = "_"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(4, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(290, 13)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "Separador entre elementos de columnas compuestas"
        '
        'Examinar
        '
        Me.Examinar.Location = New System.Drawing.Point(305, 1)
        Me.Examinar.Name = "Examinar"
        Me.Examinar.Size = New System.Drawing.Size(27, 21)
        Me.Examinar.TabIndex = 24
        Me.Examinar.Text = "..."
        Me.Examinar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Examinar.UseVisualStyleBackColor = True
        '
        'NombreArchivo
        '
        Me.NombreArchivo._ARK_IncrementoSlider = 0.1!
        Me.NombreArchivo._ARK_MaximunValue = 0.0!
        Me.NombreArchivo._ARK_MinimunValue = 0.0!
        Me.NombreArchivo._ARK_Numero_Decimales = 2
        Me.NombreArchivo._ARK_Slider = False
        Me.NombreArchivo._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.T_numerico
        Me.NombreArchivo._ARK_Varias_Fuentes = False
        Me.NombreArchivo.Location = New System.Drawing.Point(56, 1)
        Me.NombreArchivo.Name = "NombreArchivo"
        Me.NombreArchivo.Size = New System.Drawing.Size(243, 20)
        Me.NombreArchivo.TabIndex = 1
        Me.NombreArchivo.Text = "_"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Fichero"
        '
        'Destino
        '
        Me.Destino._ARK_AnchoControles = 200
        Me.Destino._ARK_MultiSelect = False
        Me.Destino._ARK_Ordenar = False
        Me.Destino._ARK_Origen = EvteTro.PanelOpciones.Origen.Texto
        Me.Destino._ARK_padding = New System.Windows.Forms.Padding(0, 0, 20, 0)
        Me.Destino._ARK_Path = "Directorio"
        Me.Destino._ARK_PuedoBorrar = False
        Me.Destino._ARK_UsarClavesRegistro = False
        Me.Destino._ARK_Varias_Fuentes = False
        Me.Destino.AutoScroll = True
        Me.Destino.Location = New System.Drawing.Point(18, 24)
        Me.Destino.Margin = New System.Windows.Forms.Padding(2)
        Me.Destino.Name = "Destino"
        Me.Destino.Size = New System.Drawing.Size(341, 31)
        Me.Destino.TabIndex = 31
        Me.Destino.Tag = ""
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LabelMensaje2)
        Me.GroupBox2.Controls.Add(Me.PanelFormaPuntos)
        Me.GroupBox2.Controls.Add(Me.Entidades)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 256)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(368, 182)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Estructura"
        '
        'LabelMensaje2
        '
        Me.LabelMensaje2._ARK_FormaControl = EvteTro.LabelMensaje.Forma.T_Grupos
        Me.LabelMensaje2._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.T_Interruptor
        Me.LabelMensaje2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje2.FlatAppearance.BorderSize = 0
        Me.LabelMensaje2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje2.Image = CType(resources.GetObject("LabelMensaje2.Image"), System.Drawing.Image)
        Me.LabelMensaje2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje2.Location = New System.Drawing.Point(10, 19)
        Me.LabelMensaje2.Name = "LabelMensaje2"
        Me.LabelMensaje2.Size = New System.Drawing.Size(349, 49)
        Me.LabelMensaje2.TabIndex = 36
        Me.LabelMensaje2.Text = "LabelMensaje2"
        Me.LabelMensaje2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LabelMensaje2.UseVisualStyleBackColor = True
        '
        'PanelFormaPuntos
        '
        Me.PanelFormaPuntos.Controls.Add(Me.FormaSeleccion)
        Me.PanelFormaPuntos.Controls.Add(Me.Label2)
        Me.PanelFormaPuntos.Location = New System.Drawing.Point(37, 114)
        Me.PanelFormaPuntos.Name = "PanelFormaPuntos"
        Me.PanelFormaPuntos.Size = New System.Drawing.Size(313, 54)
        Me.PanelFormaPuntos.TabIndex = 35
        '
        'FormaSeleccion
        '
        Me.FormaSeleccion._ARK_AnchoControles = 200
        Me.FormaSeleccion._ARK_MultiSelect = False
        Me.FormaSeleccion._ARK_Ordenar = False
        Me.FormaSeleccion._ARK_Origen = EvteTro.PanelOpciones.Origen.Texto
        Me.FormaSeleccion._ARK_padding = New System.Windows.Forms.Padding(0, 0, 30, 0)
        Me.FormaSeleccion._ARK_Path = "Directorio\CLAVE"
        Me.FormaSeleccion._ARK_PuedoBorrar = False
        Me.FormaSeleccion._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.T_Payload
        Me.FormaSeleccion._ARK_UsarClavesRegistro = False
        Me.FormaSeleccion._ARK_Varias_Fuentes = False
        Me.FormaSeleccion.Location = New System.Drawing.Point(14, 21)
        Me.FormaSeleccion.Margin = New System.Windows.Forms.Padding(2)
        Me.FormaSeleccion.Name = "FormaSeleccion"
        Me.FormaSeleccion.Size = New System.Drawing.Size(297, 29)
        Me.FormaSeleccion.TabIndex = 32
        Me.FormaSeleccion.Tag = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(2, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(281, 13)
        Me.Label2.TabIndex = 33
        Me.Label2.Text = "Definir una estructura jerárquica en formato Payload"
        '
        'Entidades
        '
        Me.Entidades._ARK_AnchoControles = 300
        Me.Entidades._ARK_MultiSelect = False
        Me.Entidades._ARK_Ordenar = False
        Me.Entidades._ARK_Origen = EvteTro.PanelOpciones.Origen.Texto
        Me.Entidades._ARK_padding = New System.Windows.Forms.Padding(0, 0, 0, -2)
        Me.Entidades._ARK_Path = "Directorio\CLAVE\SUB_CLAVE"
        Me.Entidades._ARK_PuedoBorrar = False
        Me.Entidades._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.T_Payload
        Me.Entidades._ARK_UsarClavesRegistro = False
        Me.Entidades._ARK_Varias_Fuentes = False
        Me.Entidades.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.Entidades.Location = New System.Drawing.Point(35, 66)
        Me.Entidades.Margin = New System.Windows.Forms.Padding(2)
        Me.Entidades.Name = "Entidades"
        Me.Entidades.Size = New System.Drawing.Size(313, 32)
        Me.Entidades.TabIndex = 33
        Me.Entidades.Tag = ""
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.NuevoOrigenCoor)
        Me.GroupBox3.Controls.Add(Me.LabelMensaje1)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 142)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(368, 102)
        Me.GroupBox3.TabIndex = 12
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Preferencias"
        '
        'NuevoOrigenCoor
        '
        Me.NuevoOrigenCoor._ARK_Varias_Fuentes = False
        Me.NuevoOrigenCoor.AutoSize = True
        Me.NuevoOrigenCoor.Location = New System.Drawing.Point(37, 69)
        Me.NuevoOrigenCoor.Name = "NuevoOrigenCoor"
        Me.NuevoOrigenCoor.Size = New System.Drawing.Size(287, 17)
        Me.NuevoOrigenCoor.TabIndex = 32
        Me.NuevoOrigenCoor.Text = "Almacenar todas las asignaciones en el directorio GENERAL"
        Me.NuevoOrigenCoor.UseVisualStyleBackColor = True
        '
        'LabelMensaje1
        '
        Me.LabelMensaje1._ARK_FormaControl = EvteTro.LabelMensaje.Forma.T_Grupos
        Me.LabelMensaje1._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.T_Interruptor
        Me.LabelMensaje1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje1.FlatAppearance.BorderSize = 0
        Me.LabelMensaje1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje1.Image = CType(resources.GetObject("LabelMensaje1.Image"), System.Drawing.Image)
        Me.LabelMensaje1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje1.Location = New System.Drawing.Point(10, 19)
        Me.LabelMensaje1.Name = "LabelMensaje1"
        Me.LabelMensaje1.Size = New System.Drawing.Size(349, 49)
        Me.LabelMensaje1.TabIndex = 31
        Me.LabelMensaje1.Text = "Preferencias de los controladores y estructura de directorios. "
        Me.LabelMensaje1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LabelMensaje1.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.decimales)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.AlturaTextoTabla)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 373)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(367, 65)
        Me.GroupBox4.TabIndex = 13
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Atributo específico del elemento"
        '
        'decimales
        '
        Me.decimales._ARK_AnchoControles = 300
        Me.decimales._ARK_MultiSelect = False
        Me.decimales._ARK_Ordenar = False
        Me.decimales._ARK_Origen = EvteTro.PanelOpciones.Origen.Texto
        Me.decimales._ARK_padding = New System.Windows.Forms.Padding(0)
        Me.decimales._ARK_Path = "Directorio\CLAVE\SUB_CLAVE\ATRIBUTO"
        Me.decimales._ARK_PuedoBorrar = False
        Me.decimales._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.T_Payload
        Me.decimales._ARK_UsarClavesRegistro = False
        Me.decimales._ARK_Varias_Fuentes = False
        Me.decimales.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.decimales.Location = New System.Drawing.Point(235, 24)
        Me.decimales.Margin = New System.Windows.Forms.Padding(2)
        Me.decimales.Name = "decimales"
        Me.decimales.Size = New System.Drawing.Size(115, 31)
        Me.decimales.TabIndex = 45
        Me.decimales.Tag = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(171, 30)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 13)
        Me.Label8.TabIndex = 43
        Me.Label8.Text = "Anchura %"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(138, 30)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(18, 13)
        Me.Label5.TabIndex = 39
        Me.Label5.Text = "px"
        '
        'AlturaTextoTabla
        '
        Me.AlturaTextoTabla._ARK_IncrementoSlider = 0.1!
        Me.AlturaTextoTabla._ARK_MaximunValue = 0.0!
        Me.AlturaTextoTabla._ARK_MinimunValue = 0.0!
        Me.AlturaTextoTabla._ARK_Numero_Decimales = 2
        Me.AlturaTextoTabla._ARK_Slider = False
        Me.AlturaTextoTabla._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.T_Entero
        Me.AlturaTextoTabla._ARK_Varias_Fuentes = False
        Me.AlturaTextoTabla.Location = New System.Drawing.Point(85, 27)
        Me.AlturaTextoTabla.Name = "AlturaTextoTabla"
        Me.AlturaTextoTabla.Size = New System.Drawing.Size(47, 20)
        Me.AlturaTextoTabla.TabIndex = 38
        Me.AlturaTextoTabla.Text = "_"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(16, 30)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 13)
        Me.Label4.TabIndex = 37
        Me.Label4.Text = "FACTOR : "
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.LabelMensaje3)
        Me.GroupBox5.Controls.Add(Me.FormaDistancias)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Controls.Add(Me.Titulo)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.FormatoAngulos)
        Me.GroupBox5.Controls.Add(Me.Columnas)
        Me.GroupBox5.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(365, 356)
        Me.GroupBox5.TabIndex = 14
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Parámetros"
        '
        'LabelMensaje3
        '
        Me.LabelMensaje3._ARK_FormaControl = EvteTro.LabelMensaje.Forma.T_Grupos
        Me.LabelMensaje3._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.T_Interruptor
        Me.LabelMensaje3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje3.FlatAppearance.BorderSize = 0
        Me.LabelMensaje3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje3.Image = CType(resources.GetObject("LabelMensaje3.Image"), System.Drawing.Image)
        Me.LabelMensaje3.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje3.Location = New System.Drawing.Point(23, 231)
        Me.LabelMensaje3.Name = "LabelMensaje3"
        Me.LabelMensaje3.Size = New System.Drawing.Size(327, 54)
        Me.LabelMensaje3.TabIndex = 47
        Me.LabelMensaje3.Text = "Estructura descendente en la que se van a ordenar los elementos incluidos añadirá " & _
            "de forma automáica a los directorios exportados"
        Me.LabelMensaje3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LabelMensaje3.UseVisualStyleBackColor = True
        '
        'FormaDistancias
        '
        Me.FormaDistancias._ARK_Varias_Fuentes = False
        Me.FormaDistancias.AutoSize = True
        Me.FormaDistancias.Location = New System.Drawing.Point(46, 289)
        Me.FormaDistancias.Name = "FormaDistancias"
        Me.FormaDistancias.Size = New System.Drawing.Size(304, 17)
        Me.FormaDistancias.TabIndex = 46
        Me.FormaDistancias.Text = "Almacenar información de unidades y formato en el directorio GENERAL"
        Me.FormaDistancias.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 26)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(62, 13)
        Me.Label14.TabIndex = 45
        Me.Label14.Text = "Separador"
        '
        'Titulo
        '
        Me.Titulo._ARK_IncrementoSlider = 0.1!
        Me.Titulo._ARK_MaximunValue = 0.0!
        Me.Titulo._ARK_MinimunValue = 0.0!
        Me.Titulo._ARK_Numero_Decimales = 2
        Me.Titulo._ARK_Slider = False
        Me.Titulo._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.T_numerico
        Me.Titulo._ARK_Varias_Fuentes = False
        Me.Titulo.Location = New System.Drawing.Point(80, 23)
        Me.Titulo.Name = "Titulo"
        Me.Titulo.Size = New System.Drawing.Size(270, 20)
        Me.Titulo.TabIndex = 44
        Me.Titulo.Text = "_"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(43, 324)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(128, 13)
        Me.Label13.TabIndex = 43
        Me.Label13.Text = "Formato visualización ángulos"
        '
        'FormatoAngulos
        '
        Me.FormatoAngulos._ARK_AnchoControles = 200
        Me.FormatoAngulos._ARK_MultiSelect = False
        Me.FormatoAngulos._ARK_Ordenar = False
        Me.FormatoAngulos._ARK_Origen = EvteTro.PanelOpciones.Origen.Texto
        Me.FormatoAngulos._ARK_padding = New System.Windows.Forms.Padding(0, 0, 30, 0)
        Me.FormatoAngulos._ARK_Path = "PARAMETROS"
        Me.FormatoAngulos._ARK_PuedoBorrar = False
        Me.FormatoAngulos._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.T_Payload
        Me.FormatoAngulos._ARK_UsarClavesRegistro = False
        Me.FormatoAngulos._ARK_Varias_Fuentes = False
        Me.FormatoAngulos.Location = New System.Drawing.Point(174, 317)
        Me.FormatoAngulos.Margin = New System.Windows.Forms.Padding(2)
        Me.FormatoAngulos.Name = "FormatoAngulos"
        Me.FormatoAngulos.Size = New System.Drawing.Size(176, 28)
        Me.FormatoAngulos.TabIndex = 42
        Me.FormatoAngulos.Tag = ""
        '
        'Columnas
        '
        Me.Columnas._ARK_GloboGeneral = True
        Me.Columnas._ARK_Ordenar_Columnas = True
        Me.Columnas._Inf_Col = CType(resources.GetObject("Columnas._Inf_Col"), System.Collections.Generic.Dictionary(Of Integer, String))
        Me.Columnas._titulo_col = Nothing
        Me.Columnas.CheckBoxes = True
        Me.Columnas.GridLines = True
        Me.Columnas.IsDrag = False
        Me.Columnas.IsDrop = False
        Me.Columnas.isDropSelf = False
        Me.Columnas.Location = New System.Drawing.Point(23, 49)
        Me.Columnas.Name = "Columnas"
        Me.Columnas.OwnerDraw = True
        Me.Columnas.Size = New System.Drawing.Size(327, 176)
        Me.Columnas.TabIndex = 39
        Me.Columnas.UseCompatibleStateImageBehavior = False
        Me.Columnas.View = System.Windows.Forms.View.Details
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Identificar)
        Me.GroupBox6.Controls.Add(Me.Label6)
        Me.GroupBox6.Controls.Add(Me.PanelRotular)
        Me.GroupBox6.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(373, 214)
        Me.GroupBox6.TabIndex = 15
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Vista de decimales"
        '
        'Identificar
        '
        Me.Identificar._ARK_AnchoControles = 300
        Me.Identificar._ARK_MultiSelect = False
        Me.Identificar._ARK_Ordenar = False
        Me.Identificar._ARK_Origen = EvteTro.PanelOpciones.Origen.Texto
        Me.Identificar._ARK_padding = New System.Windows.Forms.Padding(0)
        Me.Identificar._ARK_Path = "Directorio\CLAVE\SUB_CLAVE\ATRIBUTO"
        Me.Identificar._ARK_PuedoBorrar = False
        Me.Identificar._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.T_Payload
        Me.Identificar._ARK_UsarClavesRegistro = False
        Me.Identificar._ARK_Varias_Fuentes = False
        Me.Identificar.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.Identificar.Location = New System.Drawing.Point(17, 44)
        Me.Identificar.Margin = New System.Windows.Forms.Padding(2)
        Me.Identificar.Name = "Identificar"
        Me.Identificar.Size = New System.Drawing.Size(332, 31)
        Me.Identificar.TabIndex = 34
        Me.Identificar.Tag = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 26)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(314, 13)
        Me.Label6.TabIndex = 37
        Me.Label6.Text = "Formato de presentación decimales en datos generales no perteneciente a atributos"
        '
        'PanelRotular
        '
        Me.PanelRotular.Controls.Add(Me.NombreCapa)
        Me.PanelRotular.Controls.Add(Me.Label11)
        Me.PanelRotular.Controls.Add(Me.Label12)
        Me.PanelRotular.Controls.Add(Me.Recuadro)
        Me.PanelRotular.Controls.Add(Me.Label10)
        Me.PanelRotular.Controls.Add(Me.Label9)
        Me.PanelRotular.Controls.Add(Me.Label7)
        Me.PanelRotular.Controls.Add(Me.AlturaIdentificador)
        Me.PanelRotular.Location = New System.Drawing.Point(33, 81)
        Me.PanelRotular.Name = "PanelRotular"
        Me.PanelRotular.Size = New System.Drawing.Size(316, 127)
        Me.PanelRotular.TabIndex = 43
        '
        'NombreCapa
        '
        Me.NombreCapa._ARK_IncrementoSlider = 0.1!
        Me.NombreCapa._ARK_MaximunValue = 0.0!
        Me.NombreCapa._ARK_MinimunValue = 0.0!
        Me.NombreCapa._ARK_Numero_Decimales = 2
        Me.NombreCapa._ARK_Slider = False
        Me.NombreCapa._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.T_numerico
        Me.NombreCapa._ARK_Varias_Fuentes = False
        Me.NombreCapa.Location = New System.Drawing.Point(113, 58)
        Me.NombreCapa.Name = "NombreCapa"
        Me.NombreCapa.Size = New System.Drawing.Size(135, 20)
        Me.NombreCapa.TabIndex = 1
        Me.NombreCapa.Text = "_"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(3, 6)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(157, 13)
        Me.Label11.TabIndex = 45
        Me.Label11.Text = "Posición del punto de separación"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(33, 61)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(74, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Punto de ""."""
        '
        'Recuadro
        '
        Me.Recuadro._ARK_AnchoControles = 300
        Me.Recuadro._ARK_MultiSelect = False
        Me.Recuadro._ARK_Ordenar = False
        Me.Recuadro._ARK_Origen = EvteTro.PanelOpciones.Origen.Texto
        Me.Recuadro._ARK_padding = New System.Windows.Forms.Padding(0)
        Me.Recuadro._ARK_Path = "PARAMETROS\PUNTO_COMA"
        Me.Recuadro._ARK_PuedoBorrar = False
        Me.Recuadro._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.T_Payload
        Me.Recuadro._ARK_UsarClavesRegistro = False
        Me.Recuadro._ARK_Varias_Fuentes = False
        Me.Recuadro.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.Recuadro.Location = New System.Drawing.Point(115, 86)
        Me.Recuadro.Margin = New System.Windows.Forms.Padding(2)
        Me.Recuadro.Name = "Recuadro"
        Me.Recuadro.Size = New System.Drawing.Size(132, 31)
        Me.Recuadro.TabIndex = 44
        Me.Recuadro.Tag = ""
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(13, 94)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(97, 13)
        Me.Label10.TabIndex = 43
        Me.Label10.Text = "Punto y la coma."""
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(27, 31)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 13)
        Me.Label9.TabIndex = 40
        Me.Label9.Text = "Sólo caracter"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(166, 31)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 13)
        Me.Label7.TabIndex = 42
        Me.Label7.Text = "cifras."
        '
        'AlturaIdentificador
        '
        Me.AlturaIdentificador._ARK_IncrementoSlider = 0.1!
        Me.AlturaIdentificador._ARK_MaximunValue = 0.0!
        Me.AlturaIdentificador._ARK_MinimunValue = 0.0!
        Me.AlturaIdentificador._ARK_Numero_Decimales = 2
        Me.AlturaIdentificador._ARK_Slider = False
        Me.AlturaIdentificador._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.T_Entero
        Me.AlturaIdentificador._ARK_Varias_Fuentes = False
        Me.AlturaIdentificador.Location = New System.Drawing.Point(113, 28)
        Me.AlturaIdentificador.Name = "AlturaIdentificador"
        Me.AlturaIdentificador.Size = New System.Drawing.Size(47, 20)
        Me.AlturaIdentificador.TabIndex = 41
        Me.AlturaIdentificador.Text = "_"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(104, 40)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(400, 475)
        Me.TabControl1.TabIndex = 16
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(5)
        Me.TabPage1.Size = New System.Drawing.Size(392, 449)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Estructura"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(5)
        Me.TabPage2.Size = New System.Drawing.Size(392, 449)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Controlador"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox8)
        Me.TabPage3.Controls.Add(Me.GroupBox7)
        Me.TabPage3.Controls.Add(Me.GroupBox6)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(5)
        Me.TabPage3.Size = New System.Drawing.Size(392, 449)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Valores"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.PanelPosicionManual)
        Me.GroupBox8.Controls.Add(Me.Label15)
        Me.GroupBox8.Controls.Add(Me.FormaPosicion)
        Me.GroupBox8.Controls.Add(Me.PanelposicionAuto)
        Me.GroupBox8.Location = New System.Drawing.Point(9, 329)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(372, 108)
        Me.GroupBox8.TabIndex = 17
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Eje longitudinal de medida"
        '
        'PanelPosicionManual
        '
        Me.PanelPosicionManual.Controls.Add(Me.Label17)
        Me.PanelPosicionManual.Controls.Add(Me.DespY)
        Me.PanelPosicionManual.Controls.Add(Me.Label16)
        Me.PanelPosicionManual.Controls.Add(Me.DespX)
        Me.PanelPosicionManual.Location = New System.Drawing.Point(19, 57)
        Me.PanelPosicionManual.Name = "PanelPosicionManual"
        Me.PanelPosicionManual.Size = New System.Drawing.Size(337, 41)
        Me.PanelPosicionManual.TabIndex = 37
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(179, 14)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(95, 13)
        Me.Label17.TabIndex = 44
        Me.Label17.Text = "Coordenada Y (m)"
        '
        'DespY
        '
        Me.DespY._ARK_IncrementoSlider = 0.1!
        Me.DespY._ARK_MaximunValue = 0.0!
        Me.DespY._ARK_MinimunValue = 0.0!
        Me.DespY._ARK_Numero_Decimales = 2
        Me.DespY._ARK_Slider = False
        Me.DespY._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.T_Entero
        Me.DespY._ARK_Varias_Fuentes = False
        Me.DespY.Location = New System.Drawing.Point(280, 11)
        Me.DespY.Name = "DespY"
        Me.DespY.Size = New System.Drawing.Size(47, 20)
        Me.DespY.TabIndex = 45
        Me.DespY.Text = "25"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(8, 14)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(95, 13)
        Me.Label16.TabIndex = 42
        Me.Label16.Text = "Coordenada X (m)"
        '
        'DespX
        '
        Me.DespX._ARK_IncrementoSlider = 0.1!
        Me.DespX._ARK_MaximunValue = 0.0!
        Me.DespX._ARK_MinimunValue = 0.0!
        Me.DespX._ARK_Numero_Decimales = 2
        Me.DespX._ARK_Slider = False
        Me.DespX._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.T_Entero
        Me.DespX._ARK_Varias_Fuentes = False
        Me.DespX.Location = New System.Drawing.Point(109, 11)
        Me.DespX.Name = "DespX"
        Me.DespX.Size = New System.Drawing.Size(47, 20)
        Me.DespX.TabIndex = 43
        Me.DespX.Text = "25"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(16, 30)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(63, 13)
        Me.Label15.TabIndex = 36
        Me.Label15.Text = "REFERENCIA"
        '
        'FormaPosicion
        '
        Me.FormaPosicion._ARK_AnchoControles = 300
        Me.FormaPosicion._ARK_MultiSelect = False
        Me.FormaPosicion._ARK_Ordenar = False
        Me.FormaPosicion._ARK_Origen = EvteTro.PanelOpciones.Origen.Texto
        Me.FormaPosicion._ARK_padding = New System.Windows.Forms.Padding(0)
        Me.FormaPosicion._ARK_Path = "MEDIDAS_HORIZONTALES"
        Me.FormaPosicion._ARK_PuedoBorrar = False
        Me.FormaPosicion._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.T_Payload
        Me.FormaPosicion._ARK_UsarClavesRegistro = False
        Me.FormaPosicion._ARK_Varias_Fuentes = False
        Me.FormaPosicion.Location = New System.Drawing.Point(86, 23)
        Me.FormaPosicion.Margin = New System.Windows.Forms.Padding(2)
        Me.FormaPosicion.Name = "FormaPosicion"
        Me.FormaPosicion.Size = New System.Drawing.Size(271, 30)
        Me.FormaPosicion.TabIndex = 35
        Me.FormaPosicion.Tag = ""
        '
        'PanelposicionAuto
        '
        Me.PanelposicionAuto.Controls.Add(Me.Label18)
        Me.PanelposicionAuto.Controls.Add(Me.DespAuto)
        Me.PanelposicionAuto.Location = New System.Drawing.Point(19, 58)
        Me.PanelposicionAuto.Name = "PanelposicionAuto"
        Me.PanelposicionAuto.Size = New System.Drawing.Size(338, 41)
        Me.PanelposicionAuto.TabIndex = 38
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(46, 13)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(170, 13)
        Me.Label18.TabIndex = 42
        Me.Label18.Text = "Precisión cifras significativas m"
        '
        'DespAuto
        '
        Me.DespAuto._ARK_IncrementoSlider = 0.1!
        Me.DespAuto._ARK_MaximunValue = 0.0!
        Me.DespAuto._ARK_MinimunValue = 0.0!
        Me.DespAuto._ARK_Numero_Decimales = 2
        Me.DespAuto._ARK_Slider = False
        Me.DespAuto._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.T_Entero
        Me.DespAuto._ARK_Varias_Fuentes = False
        Me.DespAuto.Location = New System.Drawing.Point(227, 10)
        Me.DespAuto.Name = "DespAuto"
        Me.DespAuto.Size = New System.Drawing.Size(47, 20)
        Me.DespAuto.TabIndex = 43
        Me.DespAuto.Text = "10"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.PanelBloque)
        Me.GroupBox7.Controls.Add(Me.Label19)
        Me.GroupBox7.Controls.Add(Me.Remarcar)
        Me.GroupBox7.Location = New System.Drawing.Point(8, 228)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(373, 93)
        Me.GroupBox7.TabIndex = 16
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Eje transversal de medida"
        '
        'PanelBloque
        '
        Me.PanelBloque.Controls.Add(Me.SelBloque)
        Me.PanelBloque.Controls.Add(Me.EscalaBloque)
        Me.PanelBloque.Controls.Add(Me.Label21)
        Me.PanelBloque.Controls.Add(Me.Label20)
        Me.PanelBloque.Controls.Add(Me.BloqueRemarcar)
        Me.PanelBloque.Location = New System.Drawing.Point(15, 46)
        Me.PanelBloque.Name = "PanelBloque"
        Me.PanelBloque.Size = New System.Drawing.Size(342, 41)
        Me.PanelBloque.TabIndex = 38
        '
        'SelBloque
        '
        Me.SelBloque.Location = New System.Drawing.Point(211, 9)
        Me.SelBloque.Name = "SelBloque"
        Me.SelBloque.Size = New System.Drawing.Size(27, 21)
        Me.SelBloque.TabIndex = 48
        Me.SelBloque.Text = "..."
        Me.SelBloque.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SelBloque.UseVisualStyleBackColor = True
        '
        'EscalaBloque
        '
        Me.EscalaBloque._ARK_IncrementoSlider = 0.1!
        Me.EscalaBloque._ARK_MaximunValue = 0.0!
        Me.EscalaBloque._ARK_MinimunValue = 0.0!
        Me.EscalaBloque._ARK_Numero_Decimales = 2
        Me.EscalaBloque._ARK_Slider = False
        Me.EscalaBloque._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.T_Entero
        Me.EscalaBloque._ARK_Varias_Fuentes = False
        Me.EscalaBloque.Location = New System.Drawing.Point(301, 10)
        Me.EscalaBloque.Name = "EscalaBloque"
        Me.EscalaBloque.Size = New System.Drawing.Size(38, 20)
        Me.EscalaBloque.TabIndex = 47
        Me.EscalaBloque.Text = "_"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(253, 13)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(42, 13)
        Me.Label21.TabIndex = 46
        Me.Label21.Text = "Pasos>"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(8, 13)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(43, 13)
        Me.Label20.TabIndex = 44
        Me.Label20.Text = "Pasos"
        '
        'BloqueRemarcar
        '
        Me.BloqueRemarcar._ARK_IncrementoSlider = 0.1!
        Me.BloqueRemarcar._ARK_MaximunValue = 0.0!
        Me.BloqueRemarcar._ARK_MinimunValue = 0.0!
        Me.BloqueRemarcar._ARK_Numero_Decimales = 2
        Me.BloqueRemarcar._ARK_Slider = False
        Me.BloqueRemarcar._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.T_numerico
        Me.BloqueRemarcar._ARK_Varias_Fuentes = False
        Me.BloqueRemarcar.Location = New System.Drawing.Point(54, 10)
        Me.BloqueRemarcar.Name = "BloqueRemarcar"
        Me.BloqueRemarcar.Size = New System.Drawing.Size(155, 20)
        Me.BloqueRemarcar.TabIndex = 45
        Me.BloqueRemarcar.Text = "_"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(12, 25)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(141, 13)
        Me.Label19.TabIndex = 37
        Me.Label19.Text = "Columnas unidad de medida"
        '
        'Remarcar
        '
        Me.Remarcar._ARK_AnchoControles = 300
        Me.Remarcar._ARK_MultiSelect = False
        Me.Remarcar._ARK_Ordenar = False
        Me.Remarcar._ARK_Origen = EvteTro.PanelOpciones.Origen.Texto
        Me.Remarcar._ARK_padding = New System.Windows.Forms.Padding(0)
        Me.Remarcar._ARK_Path = "Directorio\CLAVE\SUB_CLAVE\ATRIBUTO"
        Me.Remarcar._ARK_PuedoBorrar = False
        Me.Remarcar._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.T_Payload
        Me.Remarcar._ARK_UsarClavesRegistro = False
        Me.Remarcar._ARK_Varias_Fuentes = False
        Me.Remarcar.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.Remarcar.Location = New System.Drawing.Point(160, 18)
        Me.Remarcar.Margin = New System.Windows.Forms.Padding(2)
        Me.Remarcar.Name = "Remarcar"
        Me.Remarcar.Size = New System.Drawing.Size(197, 26)
        Me.Remarcar.TabIndex = 34
        Me.Remarcar.Tag = ""
        '
        'Almacen1
        '
        Me.Almacen1._ARK_Almacen = "CALDATO 3D"
        Me.Almacen1._ARK_AlmacenGeneral = Nothing
        Me.Almacen1._ARK_Automatico = True
        Me.Almacen1._ARK_BotonBorrar = True
        Me.Almacen1._ARK_BotonBorrarGeneral = False
        Me.Almacen1._ARK_BotonExportar = False
        Me.Almacen1._ARK_BotonGuardar = True
        Me.Almacen1._ARK_BotonImportar = False
        Me.Almacen1._ARK_BotonResetear = True
        Me.Almacen1._ARK_DirRegistro = "VECTORES_LONGITUDINALES"
        Me.Almacen1._ARK_DirRegistroGeneral = "VECTORES_LONGITUDINALES"
        Me.Almacen1._ARK_GuardarAutomatico = True
        Me.Almacen1._ARK_MensajeActualizar = True
        Me.Almacen1._ARK_ModoListBox = False
        Me.Almacen1._ARK_Titular = "Exportaciones disponibles"
        Me.Almacen1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Almacen1.AutoSize = True
        Me.Almacen1.Location = New System.Drawing.Point(136, 4)
        Me.Almacen1.Margin = New System.Windows.Forms.Padding(2)
        Me.Almacen1.Name = "Almacen1"
        Me.Almacen1.Size = New System.Drawing.Size(369, 25)
        Me.Almacen1.TabIndex = 17
        '
        'BarraEstado1
        '
        Me.BarraEstado1._ARK_checkProteccion = False
        Me.BarraEstado1._ARK_Proteccion = ""
        Me.BarraEstado1._ARK_ShowNameProgram = False
        Me.BarraEstado1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BarraEstado1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarraEstado1.Location = New System.Drawing.Point(100, 530)
        Me.BarraEstado1.Name = "BarraEstado1"
        Me.BarraEstado1.Size = New System.Drawing.Size(414, 21)
        Me.BarraEstado1.SizingGrip = True
        Me.BarraEstado1.TabIndex = 9
        '
        'BandaSuperior1
        '
        Me.BandaSuperior1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.BandaSuperior1.BackColor2 = System.Drawing.SystemColors.Control
        Me.BandaSuperior1.ColorSubTitulo = System.Drawing.Color.Gray
        Me.BandaSuperior1.ColorTitulo = System.Drawing.Color.LightGray
        Me.BandaSuperior1.Controls.Add(Me.Idiomas1)
        Me.BandaSuperior1.Controls.Add(Me.ColumnasMarcadas)
        Me.BandaSuperior1.Descripcion = "Return to SJT"
        Me.BandaSuperior1.Dock = System.Windows.Forms.DockStyle.Left
        Me.BandaSuperior1.FuenteSubTitulo = New System.Drawing.Font("Verdana", 10.0!)
        Me.BandaSuperior1.FuenteTitulo = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandaSuperior1.GradientMode = EvteTro.BandaSuperior.LinearGradientMode.Horizontal
        Me.BandaSuperior1.ImagenLateral = CType(resources.GetObject("BandaSuperior1.ImagenLateral"), System.Drawing.Image)
        Me.BandaSuperior1.Location = New System.Drawing.Point(0, 0)
        Me.BandaSuperior1.MargenX = 20.0!
        Me.BandaSuperior1.Margin = New System.Windows.Forms.Padding(0)
        Me.BandaSuperior1.Name = "BandaSuperior1"
        Me.BandaSuperior1.Orientacion = EvteTro.BandaSuperior.Orientado.Vertical
        Me.BandaSuperior1.SituacionImagenes = New System.Drawing.Point(0, 0)
        Me.BandaSuperior1.Size = New System.Drawing.Size(100, 551)
        Me.BandaSuperior1.TabIndex = 8
        Me.BandaSuperior1.Titulo = "Gestor de exportaciones"
        '
        'Idiomas1
        '
        Me.Idiomas1.BackgroundImage = CType(resources.GetObject("Idiomas1.BackgroundImage"), System.Drawing.Image)
        Me.Idiomas1.Location = New System.Drawing.Point(3, 3)
        Me.Idiomas1.Name = "Idiomas1"
        Me.Idiomas1.Size = New System.Drawing.Size(20, 14)
        Me.Idiomas1.TabIndex = 17
        Me.Idiomas1.TabStop = False
        Me.Idiomas1.Text = "Idiomas"
        '
        'ColumnasMarcadas
        '
        Me.ColumnasMarcadas._ARK_IncrementoSlider = 0.1!
        Me.ColumnasMarcadas._ARK_MaximunValue = 0.0!
        Me.ColumnasMarcadas._ARK_MinimunValue = 0.0!
        Me.ColumnasMarcadas._ARK_Numero_Decimales = 2
        Me.ColumnasMarcadas._ARK_Slider = False
        Me.ColumnasMarcadas._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.T_numerico
        Me.ColumnasMarcadas._ARK_Varias_Fuentes = False
        Me.ColumnasMarcadas.Location = New System.Drawing.Point(12, 89)
        Me.ColumnasMarcadas.Name = "ColumnasMarcadas"
        Me.ColumnasMarcadas.Size = New System.Drawing.Size(25, 20)
        Me.ColumnasMarcadas.TabIndex = 16
        Me.ColumnasMarcadas.Text = "_"
        Me.ColumnasMarcadas.Visible = False
        '
        'Top_Exportar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(514, 551)
        Me.Controls.Add(Me.Almacen1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.BarraEstado1)
        Me.Controls.Add(Me.BandaSuperior1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MinimumSize = New System.Drawing.Size(530, 585)
        Me.Name = "Top_Exportar"
        Me.Text = "Primer picking"
        Me.GroupBox1.ResumeLayout(False)
        Me.PanelArchivo.ResumeLayout(False)
        Me.PanelArchivo.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.PanelFormaPuntos.ResumeLayout(False)
        Me.PanelFormaPuntos.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.PanelRotular.ResumeLayout(False)
        Me.PanelRotular.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.PanelPosicionManual.ResumeLayout(False)
        Me.PanelPosicionManual.PerformLayout()
        Me.PanelposicionAuto.ResumeLayout(False)
        Me.PanelposicionAuto.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.PanelBloque.ResumeLayout(False)
        Me.PanelBloque.PerformLayout()
        Me.BandaSuperior1.ResumeLayout(False)
        Me.BandaSuperior1.PerformLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarraEstado1 As EvteTro.BarraEstado
    Friend WithEvents BandaSuperior1 As EvteTro.BandaSuperior
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Destino As EvteTro.PanelOpciones
    Friend WithEvents PanelArchivo As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Entidades As EvteTro.PanelOpciones
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelMensaje1 As EvteTro.LabelMensaje
    Friend WithEvents NombreArchivo As EvteTro.CasillaTexto
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Examinar As System.Windows.Forms.Button
    Friend WithEvents NuevoOrigenCoor As EvteTro.CtlCheckBox
    Friend WithEvents PanelFormaPuntos As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents FormaSeleccion As EvteTro.PanelOpciones
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents AlturaTextoTabla As EvteTro.CasillaTexto
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Columnas As EvteTro.Propiedades
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Identificar As EvteTro.PanelOpciones
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PanelRotular As System.Windows.Forms.Panel
    Friend WithEvents Recuadro As EvteTro.PanelOpciones
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents AlturaIdentificador As EvteTro.CasillaTexto
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents decimales As EvteTro.PanelOpciones
    Friend WithEvents NombreCapa As EvteTro.CasillaTexto
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ColumnasMarcadas As EvteTro.CasillaTexto
    Friend WithEvents separador2 As EvteTro.CasillaTexto
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents FormatoAngulos As EvteTro.PanelOpciones
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Titulo As EvteTro.CasillaTexto
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents FormaPosicion As EvteTro.PanelOpciones
    Friend WithEvents Remarcar As EvteTro.PanelOpciones
    Friend WithEvents PanelPosicionManual As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents DespY As EvteTro.CasillaTexto
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents DespX As EvteTro.CasillaTexto
    Friend WithEvents PanelposicionAuto As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents DespAuto As EvteTro.CasillaTexto
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents PanelBloque As System.Windows.Forms.Panel
    Friend WithEvents SelBloque As System.Windows.Forms.Button
    Friend WithEvents EscalaBloque As EvteTro.CasillaTexto
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents BloqueRemarcar As EvteTro.CasillaTexto
    Friend WithEvents Idiomas1 As EvteTro.Idiomas
    Friend WithEvents Almacen1 As EvteTro.Almacen
    Friend WithEvents LabelMensaje3 As EvteTro.LabelMensaje
    Friend WithEvents FormaDistancias As EvteTro.CtlCheckBox
    Friend WithEvents LabelMensaje2 As EvteTro.LabelMensaje
End Class
