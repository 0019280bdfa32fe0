<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Est_Contabilizar
    Inherits System.Windows.Forms.Form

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Est_Contabilizar))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PanelTotales = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TipoUnidades = New EvteTro.PanelOpciones()
        Me.Ordenacion = New EvteTro.PanelOpciones()
        Me.TipoTabla = New EvteTro.PanelOpciones()
        Me.TituloTotales = New EvteTro.CasillaTexto()
        Me.CabecerasºPesoOn = New EvteTro.CtlCheckBox()
        Me.CabecerasºPeso = New EvteTro.CasillaTexto()
        Me.CabecerasºLongitudOn = New EvteTro.CtlCheckBox()
        Me.CabecerasºDimensionOn = New EvteTro.CtlCheckBox()
        Me.CabecerasºUnidades = New EvteTro.CasillaTexto()
        Me.CabecerasºLongitud = New EvteTro.CasillaTexto()
        Me.CabecerasºUnidadesOn = New EvteTro.CtlCheckBox()
        Me.Cabecerasºdimension = New EvteTro.CasillaTexto()
        Me.decimales = New EvteTro.PanelOpciones()
        Me.AlturasºTitulo = New EvteTro.CasillaTexto()
        Me.AlturasºTextos = New EvteTro.CasillaTexto()
        Me.AlturasºCabeceras = New EvteTro.CasillaTexto()
        Me.Totales = New EvteTro.CtlCheckBox()
        Me.Cabecerasºon = New EvteTro.CtlCheckBox()
        Me.Tituloºon = New EvteTro.CtlCheckBox()
        Me.TituloºNombre = New EvteTro.CasillaTexto()
        Me.Pesos = New EvteTro.Propiedades()
        Me.Datos = New EvteTro.Propiedades()
        Me.SeparadorºNombre = New EvteTro.CasillaTexto()
        Me.Separadorºon = New EvteTro.CtlCheckBox()
        Me.LabelMensaje2 = New EvteTro.LabelMensaje()
        Me.BarraEstado1 = New EvteTro.BarraEstado()
        Me.BandaSuperior1 = New EvteTro.BandaSuperior()
        Me.Idiomas1 = New EvteTro.Idiomas(Me.components)
        Me.Almacen1 = New EvteTro.Almacen()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.PanelTotales.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.BandaSuperior1.SuspendLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Datos)
        Me.GroupBox1.Controls.Add(Me.SeparadorºNombre)
        Me.GroupBox1.Controls.Add(Me.Separadorºon)
        Me.GroupBox1.Controls.Add(Me.LabelMensaje2)
        Me.GroupBox1.Location = New System.Drawing.Point(103, 47)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(300, 229)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Modificar Informes"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Pesos)
        Me.GroupBox2.Location = New System.Drawing.Point(103, 285)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(300, 176)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Parametros de Salida"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Ordenacion)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.TipoTabla)
        Me.GroupBox3.Controls.Add(Me.PanelTotales)
        Me.GroupBox3.Controls.Add(Me.GroupBox5)
        Me.GroupBox3.Controls.Add(Me.decimales)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Controls.Add(Me.Totales)
        Me.GroupBox3.Controls.Add(Me.Cabecerasºon)
        Me.GroupBox3.Controls.Add(Me.Tituloºon)
        Me.GroupBox3.Controls.Add(Me.TituloºNombre)
        Me.GroupBox3.Location = New System.Drawing.Point(415, 47)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(354, 491)
        Me.GroupBox3.TabIndex = 12
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Calculo para Pesos, Superficies,..."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(23, 65)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(91, 13)
        Me.Label7.TabIndex = 71
        Me.Label7.Text = "Salida en hojas a:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(23, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 13)
        Me.Label3.TabIndex = 69
        Me.Label3.Text = "Decimales en"
        '
        'PanelTotales
        '
        Me.PanelTotales.Controls.Add(Me.Label1)
        Me.PanelTotales.Controls.Add(Me.TituloTotales)
        Me.PanelTotales.Location = New System.Drawing.Point(42, 179)
        Me.PanelTotales.Name = "PanelTotales"
        Me.PanelTotales.Size = New System.Drawing.Size(299, 36)
        Me.PanelTotales.TabIndex = 66
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 13)
        Me.Label1.TabIndex = 65
        Me.Label1.Text = "Title1"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.CabecerasºPesoOn)
        Me.GroupBox5.Controls.Add(Me.CabecerasºPeso)
        Me.GroupBox5.Controls.Add(Me.CabecerasºLongitudOn)
        Me.GroupBox5.Controls.Add(Me.CabecerasºDimensionOn)
        Me.GroupBox5.Controls.Add(Me.CabecerasºUnidades)
        Me.GroupBox5.Controls.Add(Me.CabecerasºLongitud)
        Me.GroupBox5.Controls.Add(Me.CabecerasºUnidadesOn)
        Me.GroupBox5.Controls.Add(Me.Cabecerasºdimension)
        Me.GroupBox5.Location = New System.Drawing.Point(26, 225)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(316, 140)
        Me.GroupBox5.TabIndex = 63
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Cabeceras"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(29, 452)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(192, 13)
        Me.Label8.TabIndex = 61
        Me.Label8.Text = "Decimales en superficie, pesos,..."
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.AlturasºTitulo)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.AlturasºTextos)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.AlturasºCabeceras)
        Me.GroupBox4.Location = New System.Drawing.Point(26, 375)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(316, 59)
        Me.GroupBox4.TabIndex = 60
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Mostrar el total"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(11, 29)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 13)
        Me.Label4.TabIndex = 57
        Me.Label4.Text = "Cada"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(217, 29)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 13)
        Me.Label6.TabIndex = 58
        Me.Label6.Text = "Sumar"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(97, 29)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(61, 13)
        Me.Label5.TabIndex = 56
        Me.Label5.Text = "Agregar en"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TipoUnidades)
        Me.GroupBox6.Controls.Add(Me.Label2)
        Me.GroupBox6.Location = New System.Drawing.Point(103, 471)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(299, 66)
        Me.GroupBox6.TabIndex = 13
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Mostrar Tabla en"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(23, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(103, 13)
        Me.Label2.TabIndex = 63
        Me.Label2.Text = "Tabla de resultados"
        '
        'TipoUnidades
        '
        Me.TipoUnidades._ARK_AnchoControles = CType(300, Long)
        Me.TipoUnidades._ARK_MultiSelect = False
        Me.TipoUnidades._ARK_Ordenar = False
        Me.TipoUnidades._ARK_Origen = EvteTro.PanelOpciones.Origen.cuadro_lista_util
        Me.TipoUnidades._ARK_padding = New System.Windows.Forms.Padding(0)
        Me.TipoUnidades._ARK_Path = "/OpcionesModeloConstructivo/TipoTabla"
        Me.TipoUnidades._ARK_PuedoBorrar = False
        Me.TipoUnidades._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.NoFijo
        Me.TipoUnidades._ARK_UsarClavesRegistro = False
        Me.TipoUnidades._ARK_Varias_Fuentes = False
        Me.TipoUnidades.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.TipoUnidades.Location = New System.Drawing.Point(134, 24)
        Me.TipoUnidades.Margin = New System.Windows.Forms.Padding(2)
        Me.TipoUnidades.Name = "TipoUnidades"
        Me.TipoUnidades.Size = New System.Drawing.Size(145, 31)
        Me.TipoUnidades.TabIndex = 64
        Me.TipoUnidades.Tag = ""
        '
        'Ordenacion
        '
        Me.Ordenacion._ARK_AnchoControles = CType(300, Long)
        Me.Ordenacion._ARK_MultiSelect = False
        Me.Ordenacion._ARK_Ordenar = False
        Me.Ordenacion._ARK_Origen = EvteTro.PanelOpciones.Origen.cuadro_lista_util
        Me.Ordenacion._ARK_padding = New System.Windows.Forms.Padding(0)
        Me.Ordenacion._ARK_Path = "Config/Est_Contabilizar/..."
        Me.Ordenacion._ARK_PuedoBorrar = False
        Me.Ordenacion._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.NoFijo
        Me.Ordenacion._ARK_UsarClavesRegistro = False
        Me.Ordenacion._ARK_Varias_Fuentes = False
        Me.Ordenacion.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.Ordenacion.Location = New System.Drawing.Point(119, 59)
        Me.Ordenacion.Margin = New System.Windows.Forms.Padding(2)
        Me.Ordenacion.Name = "Ordenacion"
        Me.Ordenacion.Size = New System.Drawing.Size(213, 31)
        Me.Ordenacion.TabIndex = 70
        Me.Ordenacion.Tag = ""
        '
        'TipoTabla
        '
        Me.TipoTabla._ARK_AnchoControles = CType(300, Long)
        Me.TipoTabla._ARK_MultiSelect = False
        Me.TipoTabla._ARK_Ordenar = False
        Me.TipoTabla._ARK_Origen = EvteTro.PanelOpciones.Origen.cuadro_lista_util
        Me.TipoTabla._ARK_padding = New System.Windows.Forms.Padding(0)
        Me.TipoTabla._ARK_Path = "/OpcionesModeloConstructivo/TipoTabla"
        Me.TipoTabla._ARK_PuedoBorrar = False
        Me.TipoTabla._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.NoFijo
        Me.TipoTabla._ARK_UsarClavesRegistro = False
        Me.TipoTabla._ARK_Varias_Fuentes = False
        Me.TipoTabla.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.TipoTabla.Location = New System.Drawing.Point(100, 21)
        Me.TipoTabla.Margin = New System.Windows.Forms.Padding(2)
        Me.TipoTabla.Name = "TipoTabla"
        Me.TipoTabla.Size = New System.Drawing.Size(232, 31)
        Me.TipoTabla.TabIndex = 68
        Me.TipoTabla.Tag = ""
        '
        'TituloTotales
        '
        Me.TituloTotales._ARK_IncrementoSlider = 0.1!
        Me.TituloTotales._ARK_MaximunValue = 0.0!
        Me.TituloTotales._ARK_MinimunValue = 0.0!
        Me.TituloTotales._ARK_Numero_Decimales = 2
        Me.TituloTotales._ARK_Slider = False
        Me.TituloTotales._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Texto
        Me.TituloTotales._ARK_Varias_Fuentes = False
        Me.TituloTotales.Location = New System.Drawing.Point(45, 7)
        Me.TituloTotales.Name = "TituloTotales"
        Me.TituloTotales.Size = New System.Drawing.Size(245, 20)
        Me.TituloTotales.TabIndex = 64
        Me.TituloTotales.Text = ""
        '
        'CabecerasºPesoOn
        '
        Me.CabecerasºPesoOn._ARK_Varias_Fuentes = False
        Me.CabecerasºPesoOn.AutoSize = True
        Me.CabecerasºPesoOn.Location = New System.Drawing.Point(19, 111)
        Me.CabecerasºPesoOn.Name = "CabecerasºPesoOn"
        Me.CabecerasºPesoOn.Size = New System.Drawing.Size(53, 17)
        Me.CabecerasºPesoOn.TabIndex = 54
        Me.CabecerasºPesoOn.Text = "Peso"
        Me.CabecerasºPesoOn.UseVisualStyleBackColor = True
        '
        'CabecerasºPeso
        '
        Me.CabecerasºPeso._ARK_IncrementoSlider = 0.1!
        Me.CabecerasºPeso._ARK_MaximunValue = 0.0!
        Me.CabecerasºPeso._ARK_MinimunValue = 0.0!
        Me.CabecerasºPeso._ARK_Numero_Decimales = 2
        Me.CabecerasºPeso._ARK_Slider = False
        Me.CabecerasºPeso._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Texto
        Me.CabecerasºPeso._ARK_Varias_Fuentes = False
        Me.CabecerasºPeso.Location = New System.Drawing.Point(78, 109)
        Me.CabecerasºPeso.Name = "CabecerasºPeso"
        Me.CabecerasºPeso.Size = New System.Drawing.Size(221, 20)
        Me.CabecerasºPeso.TabIndex = 50
        Me.CabecerasºPeso.Text = ""
        '
        'CabecerasºLongitudOn
        '
        Me.CabecerasºLongitudOn._ARK_Varias_Fuentes = False
        Me.CabecerasºLongitudOn.AutoSize = True
        Me.CabecerasºLongitudOn.Location = New System.Drawing.Point(19, 82)
        Me.CabecerasºLongitudOn.Name = "CabecerasºLongitudOn"
        Me.CabecerasºLongitudOn.Size = New System.Drawing.Size(70, 17)
        Me.CabecerasºLongitudOn.TabIndex = 55
        Me.CabecerasºLongitudOn.Text = "Longitud"
        Me.CabecerasºLongitudOn.UseVisualStyleBackColor = True
        '
        'CabecerasºDimensionOn
        '
        Me.CabecerasºDimensionOn._ARK_Varias_Fuentes = False
        Me.CabecerasºDimensionOn.AutoSize = True
        Me.CabecerasºDimensionOn.Location = New System.Drawing.Point(19, 55)
        Me.CabecerasºDimensionOn.Name = "CabecerasºDimensionOn"
        Me.CabecerasºDimensionOn.Size = New System.Drawing.Size(78, 17)
        Me.CabecerasºDimensionOn.TabIndex = 56
        Me.CabecerasºDimensionOn.Text = "Dimensión"
        Me.CabecerasºDimensionOn.UseVisualStyleBackColor = True
        '
        'CabecerasºUnidades
        '
        Me.CabecerasºUnidades._ARK_IncrementoSlider = 0.1!
        Me.CabecerasºUnidades._ARK_MaximunValue = 0.0!
        Me.CabecerasºUnidades._ARK_MinimunValue = 0.0!
        Me.CabecerasºUnidades._ARK_Numero_Decimales = 2
        Me.CabecerasºUnidades._ARK_Slider = False
        Me.CabecerasºUnidades._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Texto
        Me.CabecerasºUnidades._ARK_Varias_Fuentes = False
        Me.CabecerasºUnidades.Location = New System.Drawing.Point(95, 26)
        Me.CabecerasºUnidades.Name = "CabecerasºUnidades"
        Me.CabecerasºUnidades.Size = New System.Drawing.Size(204, 20)
        Me.CabecerasºUnidades.TabIndex = 53
        Me.CabecerasºUnidades.Text = ""
        '
        'CabecerasºLongitud
        '
        Me.CabecerasºLongitud._ARK_IncrementoSlider = 0.1!
        Me.CabecerasºLongitud._ARK_MaximunValue = 0.0!
        Me.CabecerasºLongitud._ARK_MinimunValue = 0.0!
        Me.CabecerasºLongitud._ARK_Numero_Decimales = 2
        Me.CabecerasºLongitud._ARK_Slider = False
        Me.CabecerasºLongitud._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Texto
        Me.CabecerasºLongitud._ARK_Varias_Fuentes = False
        Me.CabecerasºLongitud.Location = New System.Drawing.Point(95, 80)
        Me.CabecerasºLongitud.Name = "CabecerasºLongitud"
        Me.CabecerasºLongitud.Size = New System.Drawing.Size(204, 20)
        Me.CabecerasºLongitud.TabIndex = 48
        Me.CabecerasºLongitud.Text = ""
        '
        'CabecerasºUnidadesOn
        '
        Me.CabecerasºUnidadesOn._ARK_Varias_Fuentes = False
        Me.CabecerasºUnidadesOn.AutoSize = True
        Me.CabecerasºUnidadesOn.Location = New System.Drawing.Point(19, 28)
        Me.CabecerasºUnidadesOn.Name = "CabecerasºUnidadesOn"
        Me.CabecerasºUnidadesOn.Size = New System.Drawing.Size(74, 17)
        Me.CabecerasºUnidadesOn.TabIndex = 52
        Me.CabecerasºUnidadesOn.Text = "Mostrar..."
        Me.CabecerasºUnidadesOn.UseVisualStyleBackColor = True
        '
        'Cabecerasºdimension
        '
        Me.Cabecerasºdimension._ARK_IncrementoSlider = 0.1!
        Me.Cabecerasºdimension._ARK_MaximunValue = 0.0!
        Me.Cabecerasºdimension._ARK_MinimunValue = 0.0!
        Me.Cabecerasºdimension._ARK_Numero_Decimales = 2
        Me.Cabecerasºdimension._ARK_Slider = False
        Me.Cabecerasºdimension._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Texto
        Me.Cabecerasºdimension._ARK_Varias_Fuentes = False
        Me.Cabecerasºdimension.Location = New System.Drawing.Point(103, 53)
        Me.Cabecerasºdimension.Name = "Cabecerasºdimension"
        Me.Cabecerasºdimension.Size = New System.Drawing.Size(196, 20)
        Me.Cabecerasºdimension.TabIndex = 45
        Me.Cabecerasºdimension.Text = ""
        '
        'decimales
        '
        Me.decimales._ARK_AnchoControles = CType(300, Long)
        Me.decimales._ARK_MultiSelect = False
        Me.decimales._ARK_Ordenar = False
        Me.decimales._ARK_Origen = EvteTro.PanelOpciones.Origen.cuadro_lista_util
        Me.decimales._ARK_padding = New System.Windows.Forms.Padding(0)
        Me.decimales._ARK_Path = "Config/Est_Contabilizar/..."
        Me.decimales._ARK_PuedoBorrar = False
        Me.decimales._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.NoFijo
        Me.decimales._ARK_UsarClavesRegistro = False
        Me.decimales._ARK_Varias_Fuentes = False
        Me.decimales.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.decimales.Location = New System.Drawing.Point(227, 446)
        Me.decimales.Margin = New System.Windows.Forms.Padding(2)
        Me.decimales.Name = "decimales"
        Me.decimales.Size = New System.Drawing.Size(115, 31)
        Me.decimales.TabIndex = 62
        Me.decimales.Tag = ""
        '
        'AlturasºTitulo
        '
        Me.AlturasºTitulo._ARK_IncrementoSlider = 0.1!
        Me.AlturasºTitulo._ARK_MaximunValue = 0.0!
        Me.AlturasºTitulo._ARK_MinimunValue = 0.0!
        Me.AlturasºTitulo._ARK_Numero_Decimales = 2
        Me.AlturasºTitulo._ARK_Slider = False
        Me.AlturasºTitulo._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Integer
        Me.AlturasºTitulo._ARK_Varias_Fuentes = False
        Me.AlturasºTitulo.Location = New System.Drawing.Point(49, 26)
        Me.AlturasºTitulo.Name = "AlturasºTitulo"
        Me.AlturasºTitulo.Size = New System.Drawing.Size(36, 20)
        Me.AlturasºTitulo.TabIndex = 53
        Me.AlturasºTitulo.Text = "2"
        '
        'AlturasºTextos
        '
        Me.AlturasºTextos._ARK_IncrementoSlider = 0.1!
        Me.AlturasºTextos._ARK_MaximunValue = 0.0!
        Me.AlturasºTextos._ARK_MinimunValue = 0.0!
        Me.AlturasºTextos._ARK_Numero_Decimales = 2
        Me.AlturasºTextos._ARK_Slider = False
        Me.AlturasºTextos._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Integer
        Me.AlturasºTextos._ARK_Varias_Fuentes = False
        Me.AlturasºTextos.Location = New System.Drawing.Point(265, 26)
        Me.AlturasºTextos.Name = "AlturasºTextos"
        Me.AlturasºTextos.Size = New System.Drawing.Size(36, 20)
        Me.AlturasºTextos.TabIndex = 57
        Me.AlturasºTextos.Text = "100"
        '
        'AlturasºCabeceras
        '
        Me.AlturasºCabeceras._ARK_IncrementoSlider = 0.1!
        Me.AlturasºCabeceras._ARK_MaximunValue = 0.0!
        Me.AlturasºCabeceras._ARK_MinimunValue = 0.0!
        Me.AlturasºCabeceras._ARK_Numero_Decimales = 2
        Me.AlturasºCabeceras._ARK_Slider = False
        Me.AlturasºCabeceras._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Integer
        Me.AlturasºCabeceras._ARK_Varias_Fuentes = False
        Me.AlturasºCabeceras.Location = New System.Drawing.Point(164, 26)
        Me.AlturasºCabeceras.Name = "AlturasºCabeceras"
        Me.AlturasºCabeceras.Size = New System.Drawing.Size(36, 20)
        Me.AlturasºCabeceras.TabIndex = 55
        Me.AlturasºCabeceras.Text = "10"
        '
        'Totales
        '
        Me.Totales._ARK_Varias_Fuentes = False
        Me.Totales.AutoSize = True
        Me.Totales.Location = New System.Drawing.Point(26, 159)
        Me.Totales.Name = "Totales"
        Me.Totales.Size = New System.Drawing.Size(299, 17)
        Me.Totales.TabIndex = 59
        Me.Totales.Text = "Desglose por plantas con totales por Código - definición"
        Me.Totales.UseVisualStyleBackColor = True
        '
        'Cabecerasºon
        '
        Me.Cabecerasºon._ARK_Varias_Fuentes = False
        Me.Cabecerasºon.AutoSize = True
        Me.Cabecerasºon.Location = New System.Drawing.Point(26, 136)
        Me.Cabecerasºon.Name = "Cabecerasºon"
        Me.Cabecerasºon.Size = New System.Drawing.Size(184, 17)
        Me.Cabecerasºon.TabIndex = 46
        Me.Cabecerasºon.Text = "Mostrar..."
        Me.Cabecerasºon.UseVisualStyleBackColor = True
        '
        'Tituloºon
        '
        Me.Tituloºon._ARK_Varias_Fuentes = False
        Me.Tituloºon.AutoSize = True
        Me.Tituloºon.Location = New System.Drawing.Point(26, 112)
        Me.Tituloºon.Name = "Tituloºon"
        Me.Tituloºon.Size = New System.Drawing.Size(55, 17)
        Me.Tituloºon.TabIndex = 2
        Me.Tituloºon.Text = "Título"
        Me.Tituloºon.UseVisualStyleBackColor = True
        '
        'TituloºNombre
        '
        Me.TituloºNombre._ARK_IncrementoSlider = 0.1!
        Me.TituloºNombre._ARK_MaximunValue = 0.0!
        Me.TituloºNombre._ARK_MinimunValue = 0.0!
        Me.TituloºNombre._ARK_Numero_Decimales = 2
        Me.TituloºNombre._ARK_Slider = False
        Me.TituloºNombre._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Texto
        Me.TituloºNombre._ARK_Varias_Fuentes = False
        Me.TituloºNombre.Location = New System.Drawing.Point(87, 110)
        Me.TituloºNombre.Name = "TituloºNombre"
        Me.TituloºNombre.Size = New System.Drawing.Size(245, 20)
        Me.TituloºNombre.TabIndex = 1
        Me.TituloºNombre.Text = ""
        '
        'Pesos
        '
        Me.Pesos._ARK_GloboGeneral = True
        Me.Pesos._ARK_Ordenar_Columnas = True
        Me.Pesos._Inf_Col = CType(resources.GetObject("Pesos._Inf_Col"), System.Collections.Generic.Dictionary(Of Integer, String))
        Me.Pesos._titulo_col = Nothing
        Me.Pesos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pesos.FullRowSelect = True
        Me.Pesos.GridLines = True
        Me.Pesos.IsDrag = False
        Me.Pesos.IsDrop = False
        Me.Pesos.isDropSelf = False
        Me.Pesos.Location = New System.Drawing.Point(15, 23)
        Me.Pesos.Name = "Pesos"
        Me.Pesos.OwnerDraw = True
        Me.Pesos.Size = New System.Drawing.Size(271, 139)
        Me.Pesos.TabIndex = 45
        Me.Pesos.UseCompatibleStateImageBehavior = False
        Me.Pesos.View = System.Windows.Forms.View.Details
        '
        'Datos
        '
        Me.Datos._ARK_GloboGeneral = True
        Me.Datos._ARK_Ordenar_Columnas = True
        Me.Datos._Inf_Col = CType(resources.GetObject("Datos._Inf_Col"), System.Collections.Generic.Dictionary(Of Integer, String))
        Me.Datos._titulo_col = Nothing
        Me.Datos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Datos.GridLines = True
        Me.Datos.IsDrag = False
        Me.Datos.IsDrop = False
        Me.Datos.isDropSelf = False
        Me.Datos.Location = New System.Drawing.Point(15, 58)
        Me.Datos.Name = "Datos"
        Me.Datos.OwnerDraw = True
        Me.Datos.Size = New System.Drawing.Size(271, 132)
        Me.Datos.TabIndex = 44
        Me.Datos.UseCompatibleStateImageBehavior = False
        Me.Datos.View = System.Windows.Forms.View.Details
        '
        'SeparadorºNombre
        '
        Me.SeparadorºNombre._ARK_IncrementoSlider = 0.1!
        Me.SeparadorºNombre._ARK_MaximunValue = 0.0!
        Me.SeparadorºNombre._ARK_MinimunValue = 0.0!
        Me.SeparadorºNombre._ARK_Numero_Decimales = 2
        Me.SeparadorºNombre._ARK_Slider = False
        Me.SeparadorºNombre._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Texto
        Me.SeparadorºNombre._ARK_Varias_Fuentes = False
        Me.SeparadorºNombre.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SeparadorºNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SeparadorºNombre.Location = New System.Drawing.Point(249, 197)
        Me.SeparadorºNombre.Name = "SeparadorºNombre"
        Me.SeparadorºNombre.Size = New System.Drawing.Size(37, 21)
        Me.SeparadorºNombre.TabIndex = 46
        Me.SeparadorºNombre.Text = "10"
        '
        'Separadorºon
        '
        Me.Separadorºon._ARK_Varias_Fuentes = False
        Me.Separadorºon.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Separadorºon.AutoSize = True
        Me.Separadorºon.Location = New System.Drawing.Point(15, 199)
        Me.Separadorºon.Name = "Separadorºon"
        Me.Separadorºon.Size = New System.Drawing.Size(234, 17)
        Me.Separadorºon.TabIndex = 45
        Me.Separadorºon.Text = "Eliminar pares Código - definición 'OFF'"
        Me.Separadorºon.UseVisualStyleBackColor = True
        '
        'LabelMensaje2
        '
        Me.LabelMensaje2._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Flecha_derecha
        Me.LabelMensaje2._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Subtitulo
        Me.LabelMensaje2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje2.FlatAppearance.BorderSize = 0
        Me.LabelMensaje2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje2.Image = CType(resources.GetObject("LabelMensaje2.Image"), System.Drawing.Image)
        Me.LabelMensaje2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje2.Location = New System.Drawing.Point(10, 20)
        Me.LabelMensaje2.Name = "LabelMensaje2"
        Me.LabelMensaje2.Size = New System.Drawing.Size(276, 40)
        Me.LabelMensaje2.TabIndex = 43
        Me.LabelMensaje2.Text = "Estado de mediciones necesario para contabilizar"
        Me.LabelMensaje2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LabelMensaje2.UseVisualStyleBackColor = True
        '
        'BarraEstado1
        '
        Me.BarraEstado1._ARK_checkProteccion = False
        Me.BarraEstado1._ARK_Proteccion = ""
        Me.BarraEstado1._ARK_ShowNameProgram = False
        Me.BarraEstado1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BarraEstado1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarraEstado1.Location = New System.Drawing.Point(100, 544)
        Me.BarraEstado1.Name = "BarraEstado1"
        Me.BarraEstado1.Size = New System.Drawing.Size(679, 21)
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
        Me.BandaSuperior1.Descripcion = "Contabilizar..."
        Me.BandaSuperior1.Dock = System.Windows.Forms.DockStyle.Left
        Me.BandaSuperior1.FuenteSubTitulo = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.BandaSuperior1.FuenteTitulo = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandaSuperior1.GradientMode = EvteTro.BandaSuperior.LinearGradientMode.Horizontal
        Me.BandaSuperior1.ImagenLateral = CType(resources.GetObject("BandaSuperior1.ImagenLateral"), System.Drawing.Image)
        Me.BandaSuperior1.Location = New System.Drawing.Point(0, 0)
        Me.BandaSuperior1.MargenX = 20.0!
        Me.BandaSuperior1.Margin = New System.Windows.Forms.Padding(0)
        Me.BandaSuperior1.Name = "BandaSuperior1"
        Me.BandaSuperior1.Orientacion = EvteTro.BandaSuperior.Orientado.Vertical
        Me.BandaSuperior1.SituacionImagenes = New System.Drawing.Point(0, 0)
        Me.BandaSuperior1.Size = New System.Drawing.Size(100, 565)
        Me.BandaSuperior1.TabIndex = 8
        Me.BandaSuperior1.Titulo = "Modo Constructivo"
        '
        'Idiomas1
        '
        Me.Idiomas1.BackgroundImage = CType(resources.GetObject("Idiomas1.BackgroundImage"), System.Drawing.Image)
        Me.Idiomas1.Location = New System.Drawing.Point(10, 7)
        Me.Idiomas1.Name = "Idiomas1"
        Me.Idiomas1.Size = New System.Drawing.Size(20, 14)
        Me.Idiomas1.TabIndex = 0
        Me.Idiomas1.TabStop = False
        '
        'Almacen1
        '
        Me.Almacen1._ARK_Almacen = "Cons - PLAN-EDIFICACION"
        Me.Almacen1._ARK_AlmacenGeneral = Nothing
        Me.Almacen1._ARK_Automatico = True
        Me.Almacen1._ARK_BotonBorrar = True
        Me.Almacen1._ARK_BotonBorrarGeneral = False
        Me.Almacen1._ARK_BotonExportar = False
        Me.Almacen1._ARK_BotonGuardar = True
        Me.Almacen1._ARK_BotonImportar = False
        Me.Almacen1._ARK_BotonResetear = True
        Me.Almacen1._ARK_DirRegistro = "C:/garratix/kk/datos/"
        Me.Almacen1._ARK_DirRegistroGeneral = "C:/garratix/kk/datosgeneral.ark"
        Me.Almacen1._ARK_GuardarAutomatico = True
        Me.Almacen1._ARK_MensajeActualizar = True
        Me.Almacen1._ARK_ModoListBox = False
        Me.Almacen1._ARK_Titular = "Modo Constructivo"
        Me.Almacen1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Almacen1.AutoSize = True
        Me.Almacen1.Location = New System.Drawing.Point(279, 7)
        Me.Almacen1.Margin = New System.Windows.Forms.Padding(2)
        Me.Almacen1.Name = "Almacen1"
        Me.Almacen1.Size = New System.Drawing.Size(490, 25)
        Me.Almacen1.TabIndex = 14
        '
        'Est_Contabilizar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(779, 565)
        Me.Controls.Add(Me.Almacen1)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.BarraEstado1)
        Me.Controls.Add(Me.BandaSuperior1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MinimumSize = New System.Drawing.Size(795, 599)
        Me.Name = "Est_Contabilizar"
        Me.Text = "Parametrizar cuadro de mediciones"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.PanelTotales.ResumeLayout(False)
        Me.PanelTotales.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.BandaSuperior1.ResumeLayout(False)
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarraEstado1 As EvteTro.BarraEstado
    Friend WithEvents BandaSuperior1 As EvteTro.BandaSuperior
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelMensaje2 As EvteTro.LabelMensaje
    Friend WithEvents Datos As EvteTro.Propiedades
    Friend WithEvents SeparadorºNombre As EvteTro.CasillaTexto
    Friend WithEvents Separadorºon As EvteTro.CtlCheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Pesos As EvteTro.Propiedades
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TituloºNombre As EvteTro.CasillaTexto
    Friend WithEvents Tituloºon As EvteTro.CtlCheckBox
    Friend WithEvents CabecerasºLongitud As EvteTro.CasillaTexto
    Friend WithEvents Cabecerasºon As EvteTro.CtlCheckBox
    Friend WithEvents Cabecerasºdimension As EvteTro.CasillaTexto
    Friend WithEvents CabecerasºPeso As EvteTro.CasillaTexto
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents AlturasºTextos As EvteTro.CasillaTexto
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents AlturasºCabeceras As EvteTro.CasillaTexto
    Friend WithEvents AlturasºTitulo As EvteTro.CasillaTexto
    Friend WithEvents Totales As EvteTro.CtlCheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents decimales As EvteTro.PanelOpciones
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CabecerasºUnidadesOn As EvteTro.CtlCheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents CabecerasºPesoOn As EvteTro.CtlCheckBox
    Friend WithEvents CabecerasºLongitudOn As EvteTro.CtlCheckBox
    Friend WithEvents CabecerasºDimensionOn As EvteTro.CtlCheckBox
    Friend WithEvents CabecerasºUnidades As EvteTro.CasillaTexto
    Friend WithEvents PanelTotales As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TituloTotales As EvteTro.CasillaTexto
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents TipoUnidades As EvteTro.PanelOpciones
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TipoTabla As EvteTro.PanelOpciones
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Ordenacion As EvteTro.PanelOpciones
    Friend WithEvents Idiomas1 As EvteTro.Idiomas
    Friend WithEvents Almacen1 As EvteTro.Almacen

End Class
