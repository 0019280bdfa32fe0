Partial Class Form_CAD_Backup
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_CAD_Backup))
        Me.CopiasOn = New EvteTro.CtlCheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.TIEMPOREAL = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Tiempo = New EvteTro.CasillaTexto
        Me.Label1 = New System.Windows.Forms.Label
        Me.LabelMensaje4 = New EvteTro.LabelMensaje
        Me.LabelMensaje6 = New EvteTro.LabelMensaje
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.PanelOtroDir = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.CrearSubdirectorio = New EvteTro.CtlCheckBox
        Me.DirectorioCopias = New EvteTro.CasillaTexto
        Me.PanelsubDir = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.SubDirectorio = New EvteTro.CasillaTexto
        Me.DIR_OTRO = New System.Windows.Forms.RadioButton
        Me.DIR_SUB = New System.Windows.Forms.RadioButton
        Me.DIR_MISMO = New System.Windows.Forms.RadioButton
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.TipoArchivo = New EvteTro.PanelOpciones
        Me.LabelMensaje1 = New EvteTro.LabelMensaje
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.PanelNombre = New System.Windows.Forms.Panel
        Me.Sufijo = New EvteTro.CasillaTexto
        Me.Label4 = New System.Windows.Forms.Label
        Me.Prefijo = New EvteTro.CasillaTexto
        Me.AddSufijo = New System.Windows.Forms.CheckBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.PanelInteligente = New System.Windows.Forms.Panel
        Me.CopiaInborrable = New EvteTro.CtlCheckBox
        Me.NumCopias = New EvteTro.CasillaTexto
        Me.Label3 = New System.Windows.Forms.Label
        Me.LabelMensaje3 = New EvteTro.LabelMensaje
        Me.PanelInborrable = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.TiempoCopiaInborrable = New EvteTro.CasillaTexto
        Me.CopiaInteligente = New EvteTro.CtlCheckBox
        Me.LabelMensaje2 = New EvteTro.LabelMensaje
        Me.Almacen1 = New EvteTro.Almacen
        Me.BarraEstado1 = New EvteTro.BarraEstado
        Me.BandaSuperior1 = New EvteTro.BandaSuperior
        Me.Id = New EvteTro.CasillaTexto
        Me.Directorio = New EvteTro.CasillaTexto
        Me.Idiomas1 = New EvteTro.Idiomas(Me.components)
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.PanelOtroDir.SuspendLayout()
        Me.PanelsubDir.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.PanelNombre.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.PanelInteligente.SuspendLayout()
        Me.PanelInborrable.SuspendLayout()
        Me.BandaSuperior1.SuspendLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CopiasOn
        '
        Me.CopiasOn._ARK_Varias_Fuentes = False
        Me.CopiasOn.AutoSize = True
        Me.CopiasOn.Font = New System.Drawing.Font(TextosCifrados.Tabla.Leer(4034), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CopiasOn.ForeColor = System.Drawing.Color.Blue
        Me.CopiasOn.Location = New System.Drawing.Point(122, 38)
        Me.CopiasOn.Name = TextosCifrados.Tabla.Leer(4078)
        Me.CopiasOn.Size = New System.Drawing.Size(422, 19)
        Me.CopiasOn.TabIndex = 0
        Me.CopiasOn.Text = TextosCifrados.Tabla.Leer(4098)
        Me.CopiasOn.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TIEMPOREAL)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Tiempo)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.LabelMensaje4)
        Me.GroupBox2.Controls.Add(Me.LabelMensaje6)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 6)
        Me.GroupBox2.Name = TextosCifrados.Tabla.Leer(4224)
        Me.GroupBox2.Size = New System.Drawing.Size(440, 194)
        Me.GroupBox2.TabIndex = 69
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = TextosCifrados.Tabla.Leer(4246)
        '
        'TIEMPOREAL
        '
        Me.TIEMPOREAL.AutoSize = True
        Me.TIEMPOREAL.Location = New System.Drawing.Point(39, 117)
        Me.TIEMPOREAL.Name = TextosCifrados.Tabla.Leer(4350)
        Me.TIEMPOREAL.Size = New System.Drawing.Size(335, 17)
        Me.TIEMPOREAL.TabIndex = 74
        Me.TIEMPOREAL.Text = TextosCifrados.Tabla.Leer(4374)
        Me.TIEMPOREAL.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(320, 30)
        Me.Label2.Name = TextosCifrados.Tabla.Leer(4510)
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = TextosCifrados.Tabla.Leer(4526)
        '
        'Tiempo
        '
        Me.Tiempo._ARK_IncrementoSlider = 0.1!
        Me.Tiempo._ARK_MaximunValue = 0.0!
        Me.Tiempo._ARK_MinimunValue = 0.0!
        Me.Tiempo._ARK_Numero_Decimales = 2
        Me.Tiempo._ARK_Slider = False
        Me.Tiempo._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Numerico
        Me.Tiempo._ARK_Varias_Fuentes = False
        Me.Tiempo.Font = New System.Drawing.Font(TextosCifrados.Tabla.Leer(4546), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tiempo.Location = New System.Drawing.Point(271, 25)
        Me.Tiempo.Name = TextosCifrados.Tabla.Leer(4590)
        Me.Tiempo.Size = New System.Drawing.Size(43, 21)
        Me.Tiempo.TabIndex = 1
        Me.Tiempo.Text = TextosCifrados.Tabla.Leer(4606)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 30)
        Me.Label1.Name = TextosCifrados.Tabla.Leer(4614)
        Me.Label1.Size = New System.Drawing.Size(247, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = TextosCifrados.Tabla.Leer(4630)
        '
        'LabelMensaje4
        '
        Me.LabelMensaje4._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Rectangle
        Me.LabelMensaje4._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Informacion
        Me.LabelMensaje4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje4.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje4.FlatAppearance.BorderSize = 0
        Me.LabelMensaje4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje4.Image = CType(resources.GetObject(TextosCifrados.Tabla.Leer(4730)), System.Drawing.Image)
        Me.LabelMensaje4.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje4.Location = New System.Drawing.Point(13, 59)
        Me.LabelMensaje4.Name = TextosCifrados.Tabla.Leer(4772)
        Me.LabelMensaje4.Size = New System.Drawing.Size(407, 53)
        Me.LabelMensaje4.TabIndex = 75
        Me.LabelMensaje4.Text = resources.GetString(TextosCifrados.Tabla.Leer(4802))
        Me.LabelMensaje4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LabelMensaje4.UseVisualStyleBackColor = True
        '
        'LabelMensaje6
        '
        Me.LabelMensaje6._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Circulo_Rectangulo
        Me.LabelMensaje6._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Informacion
        Me.LabelMensaje6.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje6.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje6.FlatAppearance.BorderSize = 0
        Me.LabelMensaje6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje6.Image = CType(resources.GetObject(TextosCifrados.Tabla.Leer(4842)), System.Drawing.Image)
        Me.LabelMensaje6.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje6.Location = New System.Drawing.Point(35, 140)
        Me.LabelMensaje6.Name = TextosCifrados.Tabla.Leer(4884)
        Me.LabelMensaje6.Size = New System.Drawing.Size(391, 39)
        Me.LabelMensaje6.TabIndex = 76
        Me.LabelMensaje6.Text = TextosCifrados.Tabla.Leer(4914)
        Me.LabelMensaje6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LabelMensaje6.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject(TextosCifrados.Tabla.Leer(5162)), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(327, 2)
        Me.Button1.Name = TextosCifrados.Tabla.Leer(5192)
        Me.Button1.Size = New System.Drawing.Size(26, 23)
        Me.Button1.TabIndex = 62
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.PanelOtroDir)
        Me.GroupBox3.Controls.Add(Me.PanelsubDir)
        Me.GroupBox3.Controls.Add(Me.DIR_OTRO)
        Me.GroupBox3.Controls.Add(Me.DIR_SUB)
        Me.GroupBox3.Controls.Add(Me.DIR_MISMO)
        Me.GroupBox3.Location = New System.Drawing.Point(7, 206)
        Me.GroupBox3.Name = TextosCifrados.Tabla.Leer(5210)
        Me.GroupBox3.Size = New System.Drawing.Size(440, 221)
        Me.GroupBox3.TabIndex = 70
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = TextosCifrados.Tabla.Leer(5232)
        '
        'PanelOtroDir
        '
        Me.PanelOtroDir.Controls.Add(Me.Label7)
        Me.PanelOtroDir.Controls.Add(Me.CrearSubdirectorio)
        Me.PanelOtroDir.Controls.Add(Me.Button1)
        Me.PanelOtroDir.Controls.Add(Me.DirectorioCopias)
        Me.PanelOtroDir.Location = New System.Drawing.Point(50, 121)
        Me.PanelOtroDir.Name = TextosCifrados.Tabla.Leer(5362)
        Me.PanelOtroDir.Size = New System.Drawing.Size(358, 86)
        Me.PanelOtroDir.TabIndex = 69
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(3, 6)
        Me.Label7.Name = TextosCifrados.Tabla.Leer(5390)
        Me.Label7.Size = New System.Drawing.Size(127, 13)
        Me.Label7.TabIndex = 64
        Me.Label7.Text = TextosCifrados.Tabla.Leer(5406)
        '
        'CrearSubdirectorio
        '
        Me.CrearSubdirectorio._ARK_Varias_Fuentes = False
        Me.CrearSubdirectorio.Location = New System.Drawing.Point(6, 31)
        Me.CrearSubdirectorio.Name = TextosCifrados.Tabla.Leer(5460)
        Me.CrearSubdirectorio.Size = New System.Drawing.Size(347, 47)
        Me.CrearSubdirectorio.TabIndex = 63
        Me.CrearSubdirectorio.Text = TextosCifrados.Tabla.Leer(5500)
        Me.CrearSubdirectorio.UseVisualStyleBackColor = True
        '
        'DirectorioCopias
        '
        Me.DirectorioCopias._ARK_IncrementoSlider = 0.1!
        Me.DirectorioCopias._ARK_MaximunValue = 0.0!
        Me.DirectorioCopias._ARK_MinimunValue = 0.0!
        Me.DirectorioCopias._ARK_Numero_Decimales = 2
        Me.DirectorioCopias._ARK_Slider = False
        Me.DirectorioCopias._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Alfanumerico
        Me.DirectorioCopias._ARK_Varias_Fuentes = False
        Me.DirectorioCopias.Font = New System.Drawing.Font(TextosCifrados.Tabla.Leer(5800), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DirectorioCopias.Location = New System.Drawing.Point(136, 3)
        Me.DirectorioCopias.Name = TextosCifrados.Tabla.Leer(5844)
        Me.DirectorioCopias.Size = New System.Drawing.Size(188, 20)
        Me.DirectorioCopias.TabIndex = 60
        Me.DirectorioCopias.Text = TextosCifrados.Tabla.Leer(5880)
        '
        'PanelsubDir
        '
        Me.PanelsubDir.Controls.Add(Me.Label5)
        Me.PanelsubDir.Controls.Add(Me.SubDirectorio)
        Me.PanelsubDir.Location = New System.Drawing.Point(50, 68)
        Me.PanelsubDir.Name = TextosCifrados.Tabla.Leer(5904)
        Me.PanelsubDir.Size = New System.Drawing.Size(358, 28)
        Me.PanelsubDir.TabIndex = 68
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 6)
        Me.Label5.Name = TextosCifrados.Tabla.Leer(5930)
        Me.Label5.Size = New System.Drawing.Size(127, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = TextosCifrados.Tabla.Leer(5946)
        '
        'SubDirectorio
        '
        Me.SubDirectorio._ARK_IncrementoSlider = 0.1!
        Me.SubDirectorio._ARK_MaximunValue = 0.0!
        Me.SubDirectorio._ARK_MinimunValue = 0.0!
        Me.SubDirectorio._ARK_Numero_Decimales = 2
        Me.SubDirectorio._ARK_Slider = False
        Me.SubDirectorio._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Alfanumerico
        Me.SubDirectorio._ARK_Varias_Fuentes = False
        Me.SubDirectorio.Font = New System.Drawing.Font(TextosCifrados.Tabla.Leer(6000), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubDirectorio.Location = New System.Drawing.Point(136, 3)
        Me.SubDirectorio.Name = TextosCifrados.Tabla.Leer(6044)
        Me.SubDirectorio.Size = New System.Drawing.Size(217, 20)
        Me.SubDirectorio.TabIndex = 61
        Me.SubDirectorio.Text = TextosCifrados.Tabla.Leer(6074)
        '
        'DIR_OTRO
        '
        Me.DIR_OTRO.AutoSize = True
        Me.DIR_OTRO.Location = New System.Drawing.Point(35, 98)
        Me.DIR_OTRO.Name = TextosCifrados.Tabla.Leer(6112)
        Me.DIR_OTRO.Size = New System.Drawing.Size(143, 17)
        Me.DIR_OTRO.TabIndex = 62
        Me.DIR_OTRO.TabStop = True
        Me.DIR_OTRO.Text = TextosCifrados.Tabla.Leer(6132)
        Me.DIR_OTRO.UseVisualStyleBackColor = True
        '
        'DIR_SUB
        '
        Me.DIR_SUB.AutoSize = True
        Me.DIR_SUB.Location = New System.Drawing.Point(35, 47)
        Me.DIR_SUB.Name = TextosCifrados.Tabla.Leer(6190)
        Me.DIR_SUB.Size = New System.Drawing.Size(313, 17)
        Me.DIR_SUB.TabIndex = 1
        Me.DIR_SUB.TabStop = True
        Me.DIR_SUB.Text = TextosCifrados.Tabla.Leer(6208)
        Me.DIR_SUB.UseVisualStyleBackColor = True
        '
        'DIR_MISMO
        '
        Me.DIR_MISMO.AutoSize = True
        Me.DIR_MISMO.Location = New System.Drawing.Point(35, 24)
        Me.DIR_MISMO.Name = TextosCifrados.Tabla.Leer(6338)
        Me.DIR_MISMO.Size = New System.Drawing.Size(279, 17)
        Me.DIR_MISMO.TabIndex = 0
        Me.DIR_MISMO.TabStop = True
        Me.DIR_MISMO.Text = TextosCifrados.Tabla.Leer(6360)
        Me.DIR_MISMO.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TipoArchivo)
        Me.GroupBox4.Controls.Add(Me.LabelMensaje1)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox4.Name = TextosCifrados.Tabla.Leer(6472)
        Me.GroupBox4.Size = New System.Drawing.Size(439, 97)
        Me.GroupBox4.TabIndex = 71
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = TextosCifrados.Tabla.Leer(6494)
        '
        'TipoArchivo
        '
        Me.TipoArchivo._ARK_MultiSelect = False
        Me.TipoArchivo._ARK_Ordenar = True
        Me.TipoArchivo._ARK_Origen = EvteTro.PanelOpciones.Origen.Path
        Me.TipoArchivo._ARK_padding = New System.Windows.Forms.Padding(0, 0, 50, 0)
        Me.TipoArchivo._ARK_Path = TextosCifrados.Tabla.Leer(6564)
        Me.TipoArchivo._ARK_PuedoBorrar = False
        Me.TipoArchivo._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.Text
        Me.TipoArchivo._ARK_UsarClavesRegistro = False
        Me.TipoArchivo._ARK_Varias_Fuentes = False
        Me.TipoArchivo.AutoScroll = True
        Me.TipoArchivo.Font = New System.Drawing.Font(TextosCifrados.Tabla.Leer(6642), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TipoArchivo.Location = New System.Drawing.Point(42, 61)
        Me.TipoArchivo.Name = TextosCifrados.Tabla.Leer(6686)
        Me.TipoArchivo.Size = New System.Drawing.Size(383, 27)
        Me.TipoArchivo.TabIndex = 60
        Me.TipoArchivo.Tag = ""
        '
        'LabelMensaje1
        '
        Me.LabelMensaje1._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Rectangle
        Me.LabelMensaje1._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Informacion
        Me.LabelMensaje1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje1.FlatAppearance.BorderSize = 0
        Me.LabelMensaje1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje1.Image = CType(resources.GetObject(TextosCifrados.Tabla.Leer(6712)), System.Drawing.Image)
        Me.LabelMensaje1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje1.Location = New System.Drawing.Point(14, 19)
        Me.LabelMensaje1.Name = TextosCifrados.Tabla.Leer(6754)
        Me.LabelMensaje1.Size = New System.Drawing.Size(411, 35)
        Me.LabelMensaje1.TabIndex = 63
        Me.LabelMensaje1.Text = TextosCifrados.Tabla.Leer(6784)
        Me.LabelMensaje1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LabelMensaje1.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(118, 71)
        Me.TabControl1.Name = TextosCifrados.Tabla.Leer(7006)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(461, 463)
        Me.TabControl1.TabIndex = 72
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = TextosCifrados.Tabla.Leer(7032)
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(453, 437)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = TextosCifrados.Tabla.Leer(7052)
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = TextosCifrados.Tabla.Leer(7116)
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(453, 437)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = TextosCifrados.Tabla.Leer(7136)
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.PanelNombre)
        Me.GroupBox6.Controls.Add(Me.AddSufijo)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 115)
        Me.GroupBox6.Name = TextosCifrados.Tabla.Leer(7184)
        Me.GroupBox6.Size = New System.Drawing.Size(439, 91)
        Me.GroupBox6.TabIndex = 73
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = TextosCifrados.Tabla.Leer(7206)
        '
        'PanelNombre
        '
        Me.PanelNombre.Controls.Add(Me.Sufijo)
        Me.PanelNombre.Controls.Add(Me.Label4)
        Me.PanelNombre.Controls.Add(Me.Prefijo)
        Me.PanelNombre.Location = New System.Drawing.Point(61, 46)
        Me.PanelNombre.Name = TextosCifrados.Tabla.Leer(7278)
        Me.PanelNombre.Size = New System.Drawing.Size(364, 35)
        Me.PanelNombre.TabIndex = 74
        '
        'Sufijo
        '
        Me.Sufijo._ARK_IncrementoSlider = 0.1!
        Me.Sufijo._ARK_MaximunValue = 0.0!
        Me.Sufijo._ARK_MinimunValue = 0.0!
        Me.Sufijo._ARK_Numero_Decimales = 2
        Me.Sufijo._ARK_Slider = False
        Me.Sufijo._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Alfanumerico
        Me.Sufijo._ARK_Varias_Fuentes = False
        Me.Sufijo.Font = New System.Drawing.Font(TextosCifrados.Tabla.Leer(7304), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sufijo.Location = New System.Drawing.Point(226, 9)
        Me.Sufijo.Name = TextosCifrados.Tabla.Leer(7348)
        Me.Sufijo.Size = New System.Drawing.Size(63, 20)
        Me.Sufijo.TabIndex = 71
        Me.Sufijo.Text = TextosCifrados.Tabla.Leer(7364)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font(TextosCifrados.Tabla.Leer(7376), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(83, 10)
        Me.Label4.Name = TextosCifrados.Tabla.Leer(7420)
        Me.Label4.Size = New System.Drawing.Size(126, 15)
        Me.Label4.TabIndex = 70
        Me.Label4.Text = TextosCifrados.Tabla.Leer(7436)
        '
        'Prefijo
        '
        Me.Prefijo._ARK_IncrementoSlider = 0.1!
        Me.Prefijo._ARK_MaximunValue = 0.0!
        Me.Prefijo._ARK_MinimunValue = 0.0!
        Me.Prefijo._ARK_Numero_Decimales = 2
        Me.Prefijo._ARK_Slider = False
        Me.Prefijo._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Alfanumerico
        Me.Prefijo._ARK_Varias_Fuentes = False
        Me.Prefijo.Font = New System.Drawing.Font(TextosCifrados.Tabla.Leer(7474), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Prefijo.Location = New System.Drawing.Point(3, 9)
        Me.Prefijo.Name = TextosCifrados.Tabla.Leer(7518)
        Me.Prefijo.Size = New System.Drawing.Size(65, 20)
        Me.Prefijo.TabIndex = 65
        Me.Prefijo.Text = ""
        '
        'AddSufijo
        '
        Me.AddSufijo.AutoSize = True
        Me.AddSufijo.Location = New System.Drawing.Point(42, 23)
        Me.AddSufijo.Name = TextosCifrados.Tabla.Leer(7536)
        Me.AddSufijo.Size = New System.Drawing.Size(366, 17)
        Me.AddSufijo.TabIndex = 73
        Me.AddSufijo.Text = TextosCifrados.Tabla.Leer(7558)
        Me.AddSufijo.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.PanelInteligente)
        Me.GroupBox5.Controls.Add(Me.CopiaInteligente)
        Me.GroupBox5.Controls.Add(Me.LabelMensaje2)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 218)
        Me.GroupBox5.Name = TextosCifrados.Tabla.Leer(7712)
        Me.GroupBox5.Size = New System.Drawing.Size(439, 209)
        Me.GroupBox5.TabIndex = 72
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = TextosCifrados.Tabla.Leer(7734)
        '
        'PanelInteligente
        '
        Me.PanelInteligente.Controls.Add(Me.CopiaInborrable)
        Me.PanelInteligente.Controls.Add(Me.NumCopias)
        Me.PanelInteligente.Controls.Add(Me.Label3)
        Me.PanelInteligente.Controls.Add(Me.LabelMensaje3)
        Me.PanelInteligente.Controls.Add(Me.PanelInborrable)
        Me.PanelInteligente.Location = New System.Drawing.Point(55, 98)
        Me.PanelInteligente.Name = TextosCifrados.Tabla.Leer(7804)
        Me.PanelInteligente.Size = New System.Drawing.Size(370, 105)
        Me.PanelInteligente.TabIndex = 65
        '
        'CopiaInborrable
        '
        Me.CopiaInborrable._ARK_Varias_Fuentes = False
        Me.CopiaInborrable.AutoSize = True
        Me.CopiaInborrable.Location = New System.Drawing.Point(6, 76)
        Me.CopiaInborrable.Name = TextosCifrados.Tabla.Leer(7840)
        Me.CopiaInborrable.Size = New System.Drawing.Size(262, 17)
        Me.CopiaInborrable.TabIndex = 5
        Me.CopiaInborrable.Text = TextosCifrados.Tabla.Leer(7874)
        Me.CopiaInborrable.UseVisualStyleBackColor = True
        '
        'NumCopias
        '
        Me.NumCopias._ARK_IncrementoSlider = 0.1!
        Me.NumCopias._ARK_MaximunValue = 0.0!
        Me.NumCopias._ARK_MinimunValue = 0.0!
        Me.NumCopias._ARK_Numero_Decimales = 2
        Me.NumCopias._ARK_Slider = False
        Me.NumCopias._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Numerico
        Me.NumCopias._ARK_Varias_Fuentes = False
        Me.NumCopias.Font = New System.Drawing.Font(TextosCifrados.Tabla.Leer(7974), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumCopias.Location = New System.Drawing.Point(263, 4)
        Me.NumCopias.Name = TextosCifrados.Tabla.Leer(8018)
        Me.NumCopias.Size = New System.Drawing.Size(43, 21)
        Me.NumCopias.TabIndex = 3
        Me.NumCopias.Text = TextosCifrados.Tabla.Leer(8040)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 9)
        Me.Label3.Name = TextosCifrados.Tabla.Leer(8048)
        Me.Label3.Size = New System.Drawing.Size(254, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = TextosCifrados.Tabla.Leer(8064)
        '
        'LabelMensaje3
        '
        Me.LabelMensaje3._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Circulo_Rectangulo
        Me.LabelMensaje3._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Informacion
        Me.LabelMensaje3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje3.FlatAppearance.BorderSize = 0
        Me.LabelMensaje3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje3.Image = CType(resources.GetObject(TextosCifrados.Tabla.Leer(8164)), System.Drawing.Image)
        Me.LabelMensaje3.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje3.Location = New System.Drawing.Point(0, 31)
        Me.LabelMensaje3.Name = TextosCifrados.Tabla.Leer(8206)
        Me.LabelMensaje3.Size = New System.Drawing.Size(357, 39)
        Me.LabelMensaje3.TabIndex = 65
        Me.LabelMensaje3.Text = TextosCifrados.Tabla.Leer(8236)
        Me.LabelMensaje3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LabelMensaje3.UseVisualStyleBackColor = True
        '
        'PanelInborrable
        '
        Me.PanelInborrable.Controls.Add(Me.Label6)
        Me.PanelInborrable.Controls.Add(Me.TiempoCopiaInborrable)
        Me.PanelInborrable.Location = New System.Drawing.Point(256, 69)
        Me.PanelInborrable.Name = TextosCifrados.Tabla.Leer(8500)
        Me.PanelInborrable.Size = New System.Drawing.Size(109, 31)
        Me.PanelInborrable.TabIndex = 68
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(67, 8)
        Me.Label6.Name = TextosCifrados.Tabla.Leer(8534)
        Me.Label6.Size = New System.Drawing.Size(29, 13)
        Me.Label6.TabIndex = 67
        Me.Label6.Text = TextosCifrados.Tabla.Leer(8550)
        '
        'TiempoCopiaInborrable
        '
        Me.TiempoCopiaInborrable._ARK_IncrementoSlider = 0.1!
        Me.TiempoCopiaInborrable._ARK_MaximunValue = 0.0!
        Me.TiempoCopiaInborrable._ARK_MinimunValue = 0.0!
        Me.TiempoCopiaInborrable._ARK_Numero_Decimales = 2
        Me.TiempoCopiaInborrable._ARK_Slider = False
        Me.TiempoCopiaInborrable._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Numerico
        Me.TiempoCopiaInborrable._ARK_Varias_Fuentes = False
        Me.TiempoCopiaInborrable.Font = New System.Drawing.Font(TextosCifrados.Tabla.Leer(8564), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TiempoCopiaInborrable.Location = New System.Drawing.Point(18, 3)
        Me.TiempoCopiaInborrable.Name = TextosCifrados.Tabla.Leer(8608)
        Me.TiempoCopiaInborrable.Size = New System.Drawing.Size(43, 21)
        Me.TiempoCopiaInborrable.TabIndex = 66
        Me.TiempoCopiaInborrable.Text = TextosCifrados.Tabla.Leer(8654)
        '
        'CopiaInteligente
        '
        Me.CopiaInteligente._ARK_Varias_Fuentes = False
        Me.CopiaInteligente.AutoSize = True
        Me.CopiaInteligente.Location = New System.Drawing.Point(42, 77)
        Me.CopiaInteligente.Name = TextosCifrados.Tabla.Leer(8662)
        Me.CopiaInteligente.Size = New System.Drawing.Size(275, 17)
        Me.CopiaInteligente.TabIndex = 4
        Me.CopiaInteligente.Text = TextosCifrados.Tabla.Leer(8698)
        Me.CopiaInteligente.UseVisualStyleBackColor = True
        '
        'LabelMensaje2
        '
        Me.LabelMensaje2._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Rectangle
        Me.LabelMensaje2._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Informacion
        Me.LabelMensaje2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje2.FlatAppearance.BorderSize = 0
        Me.LabelMensaje2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje2.Image = CType(resources.GetObject(TextosCifrados.Tabla.Leer(8810)), System.Drawing.Image)
        Me.LabelMensaje2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje2.Location = New System.Drawing.Point(14, 19)
        Me.LabelMensaje2.Name = TextosCifrados.Tabla.Leer(8852)
        Me.LabelMensaje2.Size = New System.Drawing.Size(411, 52)
        Me.LabelMensaje2.TabIndex = 64
        Me.LabelMensaje2.Text = resources.GetString(TextosCifrados.Tabla.Leer(8882))
        Me.LabelMensaje2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LabelMensaje2.UseVisualStyleBackColor = True
        '
        'Almacen1
        '
        Me.Almacen1._ARK_Almacen = TextosCifrados.Tabla.Leer(8922)
        Me.Almacen1._ARK_AlmacenGeneral = Nothing
        Me.Almacen1._ARK_Automatico = True
        Me.Almacen1._ARK_BotonBorrar = True
        Me.Almacen1._ARK_BotonBorrarGeneral = False
        Me.Almacen1._ARK_BotonExportar = False
        Me.Almacen1._ARK_BotonGuardar = True
        Me.Almacen1._ARK_BotonImportar = False
        Me.Almacen1._ARK_BotonResetear = True
        Me.Almacen1._ARK_DirRegistro = TextosCifrados.Tabla.Leer(8966)
        Me.Almacen1._ARK_DirRegistroGeneral = TextosCifrados.Tabla.Leer(8988)
        Me.Almacen1._ARK_GuardarAutomatico = True
        Me.Almacen1._ARK_MensajeActualizar = True
        Me.Almacen1._ARK_ModoListBox = False
        Me.Almacen1._ARK_Titular = TextosCifrados.Tabla.Leer(9010)
        Me.Almacen1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Almacen1.AutoSize = True
        Me.Almacen1.Location = New System.Drawing.Point(158, 4)
        Me.Almacen1.Margin = New System.Windows.Forms.Padding(2)
        Me.Almacen1.Name = TextosCifrados.Tabla.Leer(9028)
        Me.Almacen1.Size = New System.Drawing.Size(421, 29)
        Me.Almacen1.TabIndex = 67
        '
        'BarraEstado1
        '
        Me.BarraEstado1._ARK_checkProteccion = False
        Me.BarraEstado1._ARK_Proteccion = ""
        Me.BarraEstado1._ARK_ShowNameProgram = False
        Me.BarraEstado1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BarraEstado1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarraEstado1.Location = New System.Drawing.Point(110, 545)
        Me.BarraEstado1.Name = TextosCifrados.Tabla.Leer(9048)
        Me.BarraEstado1.Size = New System.Drawing.Size(474, 21)
        Me.BarraEstado1.SizingGrip = True
        Me.BarraEstado1.TabIndex = 66
        '
        'BandaSuperior1
        '
        Me.BandaSuperior1.BackColor = System.Drawing.Color.LightYellow
        Me.BandaSuperior1.BackColor2 = System.Drawing.SystemColors.Control
        Me.BandaSuperior1.ColorSubTitulo = System.Drawing.Color.Gray
        Me.BandaSuperior1.ColorTitulo = System.Drawing.Color.LightGray
        Me.BandaSuperior1.Controls.Add(Me.Id)
        Me.BandaSuperior1.Controls.Add(Me.Directorio)
        Me.BandaSuperior1.Controls.Add(Me.Idiomas1)
        Me.BandaSuperior1.Descripcion = TextosCifrados.Tabla.Leer(9076)
        Me.BandaSuperior1.Dock = System.Windows.Forms.DockStyle.Left
        Me.BandaSuperior1.FuenteSubTitulo = New System.Drawing.Font(TextosCifrados.Tabla.Leer(9172), 10.0!)
        Me.BandaSuperior1.FuenteTitulo = New System.Drawing.Font(TextosCifrados.Tabla.Leer(9186), 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandaSuperior1.GradientMode = EvteTro.BandaSuperior.LinearGradientMode.Horizontal
        Me.BandaSuperior1.ImagenLateral = CType(resources.GetObject(TextosCifrados.Tabla.Leer(9232)), System.Drawing.Image)
        Me.BandaSuperior1.Location = New System.Drawing.Point(0, 0)
        Me.BandaSuperior1.MargenX = 20.0!
        Me.BandaSuperior1.Margin = New System.Windows.Forms.Padding(0)
        Me.BandaSuperior1.Name = TextosCifrados.Tabla.Leer(9292)
        Me.BandaSuperior1.Orientacion = EvteTro.BandaSuperior.Orientado.Vertical
        Me.BandaSuperior1.SituacionImagenes = New System.Drawing.Point(0, 0)
        Me.BandaSuperior1.Size = New System.Drawing.Size(110, 566)
        Me.BandaSuperior1.TabIndex = 65
        Me.BandaSuperior1.Titulo = TextosCifrados.Tabla.Leer(9324)
        '
        'Id
        '
        Me.Id._ARK_IncrementoSlider = 0.1!
        Me.Id._ARK_MaximunValue = 0.0!
        Me.Id._ARK_MinimunValue = 0.0!
        Me.Id._ARK_Numero_Decimales = 2
        Me.Id._ARK_Slider = False
        Me.Id._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Alfanumerico
        Me.Id._ARK_Varias_Fuentes = False
        Me.Id.Location = New System.Drawing.Point(37, 137)
        Me.Id.Name = TextosCifrados.Tabla.Leer(9348)
        Me.Id.Size = New System.Drawing.Size(21, 20)
        Me.Id.TabIndex = 2
        Me.Id.Text = ""
        Me.Id.Visible = False
        '
        'Directorio
        '
        Me.Directorio._ARK_IncrementoSlider = 0.1!
        Me.Directorio._ARK_MaximunValue = 0.0!
        Me.Directorio._ARK_MinimunValue = 0.0!
        Me.Directorio._ARK_Numero_Decimales = 2
        Me.Directorio._ARK_Slider = False
        Me.Directorio._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Alfanumerico
        Me.Directorio._ARK_Varias_Fuentes = False
        Me.Directorio.Location = New System.Drawing.Point(37, 111)
        Me.Directorio.Name = TextosCifrados.Tabla.Leer(9356)
        Me.Directorio.Size = New System.Drawing.Size(21, 20)
        Me.Directorio.TabIndex = 1
        Me.Directorio.Text = ""
        Me.Directorio.Visible = False
        '
        'Idiomas1
        '
        Me.Idiomas1.BackgroundImage = CType(resources.GetObject(TextosCifrados.Tabla.Leer(9380)), System.Drawing.Image)
        Me.Idiomas1.Location = New System.Drawing.Point(7, 5)
        Me.Idiomas1.Name = TextosCifrados.Tabla.Leer(9432)
        Me.Idiomas1.Size = New System.Drawing.Size(20, 14)
        Me.Idiomas1.TabIndex = 0
        Me.Idiomas1.TabStop = False
        Me.Idiomas1.Visible = False
        '
        'Form_CAD_Backup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 566)
        Me.Controls.Add(Me.CopiasOn)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Almacen1)
        Me.Controls.Add(Me.BarraEstado1)
        Me.Controls.Add(Me.BandaSuperior1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MinimumSize = New System.Drawing.Size(600, 600)
        Me.Name = TextosCifrados.Tabla.Leer(9452)
        Me.Text = TextosCifrados.Tabla.Leer(9476)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.PanelOtroDir.ResumeLayout(False)
        Me.PanelOtroDir.PerformLayout()
        Me.PanelsubDir.ResumeLayout(False)
        Me.PanelsubDir.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.PanelNombre.ResumeLayout(False)
        Me.PanelNombre.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.PanelInteligente.ResumeLayout(False)
        Me.PanelInteligente.PerformLayout()
        Me.PanelInborrable.ResumeLayout(False)
        Me.PanelInborrable.PerformLayout()
        Me.BandaSuperior1.ResumeLayout(False)
        Me.BandaSuperior1.PerformLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Idiomas1 As EvteTro.Idiomas
    Friend WithEvents BandaSuperior1 As EvteTro.BandaSuperior
    Friend WithEvents BarraEstado1 As EvteTro.BarraEstado
    Friend WithEvents Almacen1 As EvteTro.Almacen
    Friend WithEvents CopiasOn As EvteTro.CtlCheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Tiempo As EvteTro.CasillaTexto
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents SubDirectorio As EvteTro.CasillaTexto
    Friend WithEvents DirectorioCopias As EvteTro.CasillaTexto
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents DIR_OTRO As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DIR_SUB As System.Windows.Forms.RadioButton
    Friend WithEvents DIR_MISMO As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TipoArchivo As EvteTro.PanelOpciones
    Friend WithEvents LabelMensaje1 As EvteTro.LabelMensaje
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents NumCopias As EvteTro.CasillaTexto
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PanelInteligente As System.Windows.Forms.Panel
    Friend WithEvents CopiaInborrable As EvteTro.CtlCheckBox
    Friend WithEvents CopiaInteligente As EvteTro.CtlCheckBox
    Friend WithEvents LabelMensaje2 As EvteTro.LabelMensaje
    Friend WithEvents PanelOtroDir As System.Windows.Forms.Panel
    Friend WithEvents PanelsubDir As System.Windows.Forms.Panel
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents PanelNombre As System.Windows.Forms.Panel
    Friend WithEvents Sufijo As EvteTro.CasillaTexto
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Prefijo As EvteTro.CasillaTexto
    Friend WithEvents AddSufijo As System.Windows.Forms.CheckBox
    Friend WithEvents LabelMensaje3 As EvteTro.LabelMensaje
    Friend WithEvents PanelInborrable As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TiempoCopiaInborrable As EvteTro.CasillaTexto
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CrearSubdirectorio As EvteTro.CtlCheckBox
    Friend WithEvents Directorio As EvteTro.CasillaTexto
    Friend WithEvents Id As EvteTro.CasillaTexto
    Friend WithEvents LabelMensaje6 As EvteTro.LabelMensaje
    Friend WithEvents TIEMPOREAL As System.Windows.Forms.CheckBox
    Friend WithEvents LabelMensaje4 As EvteTro.LabelMensaje
End Class
