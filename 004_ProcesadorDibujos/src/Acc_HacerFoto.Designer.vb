<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Acc_HacerFoto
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Acc_HacerFoto))
        Me.GRUPO = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.LabelMensaje1 = New EvteTro.LabelMensaje()
        Me.PanelDirectorio = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NombreDirectorio = New EvteTro.CasillaTexto()
        Me.Destino = New EvteTro.PanelOpciones()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PanelEspacioPapel = New System.Windows.Forms.Panel()
        Me.PanelFiltros = New System.Windows.Forms.Panel()
        Me.LabelMensaje3 = New EvteTro.LabelMensaje()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NombreFiltro = New EvteTro.CasillaTexto()
        Me.FiltroEspacios = New EvteTro.CtlCheckBox()
        Me.TipoEspacio = New EvteTro.PanelOpciones()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TipoFoto = New EvteTro.PanelOpciones()
        Me.Idiomas1 = New EvteTro.Idiomas(Me.components)
        Me.GRUPO.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.PanelDirectorio.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.PanelEspacioPapel.SuspendLayout()
        Me.PanelFiltros.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GRUPO
        '
        Me.GRUPO.Controls.Add(Me.GroupBox3)
        Me.GRUPO.Controls.Add(Me.GroupBox2)
        Me.GRUPO.Controls.Add(Me.GroupBox1)
        Me.GRUPO.Location = New System.Drawing.Point(12, 12)
        Me.GRUPO.Name = "GRUPO"
        Me.GRUPO.Size = New System.Drawing.Size(495, 465)
        Me.GRUPO.TabIndex = 1
        Me.GRUPO.TabStop = False
        Me.GRUPO.Text = "GRUPO:Opciones de foto"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.LabelMensaje1)
        Me.GroupBox3.Controls.Add(Me.PanelDirectorio)
        Me.GroupBox3.Controls.Add(Me.Destino)
        Me.GroupBox3.Location = New System.Drawing.Point(17, 283)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(460, 167)
        Me.GroupBox3.TabIndex = 11
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = ":Destino"
        '
        'LabelMensaje1
        '
        Me.LabelMensaje1._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Oval
        Me.LabelMensaje1._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Info
        Me.LabelMensaje1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje1.FlatAppearance.BorderSize = 0
        Me.LabelMensaje1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.LabelMensaje1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje1.Image = CType(resources.GetObject("LabelMensaje1.Image"), System.Drawing.Image)
        Me.LabelMensaje1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje1.Location = New System.Drawing.Point(26, 22)
        Me.LabelMensaje1.Name = "LabelMensaje1"
        Me.LabelMensaje1.Size = New System.Drawing.Size(419, 41)
        Me.LabelMensaje1.TabIndex = 17
        Me.LabelMensaje1.Text = ":Para completar la sesión pendiente de comprobar, sólo deben quedar marcados aque" & _
            "llos directorios que quieren ser comparados."
        Me.LabelMensaje1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LabelMensaje1.UseVisualStyleBackColor = True
        '
        'PanelDirectorio
        '
        Me.PanelDirectorio.Controls.Add(Me.Label2)
        Me.PanelDirectorio.Controls.Add(Me.NombreDirectorio)
        Me.PanelDirectorio.Location = New System.Drawing.Point(55, 121)
        Me.PanelDirectorio.Name = "PanelDirectorio"
        Me.PanelDirectorio.Size = New System.Drawing.Size(390, 31)
        Me.PanelDirectorio.TabIndex = 11
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(2, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(131, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = ":Nombre de Directorio"
        '
        'NombreDirectorio
        '
        Me.NombreDirectorio._ARK_IncrementoSlider = CType(0.1!, Single)
        Me.NombreDirectorio._ARK_MaximunValue = 0!
        Me.NombreDirectorio._ARK_MinimunValue = 0!
        Me.NombreDirectorio._ARK_Numero_Decimales = 2
        Me.NombreDirectorio._ARK_Slider = False
        Me.NombreDirectorio._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.TD_STRING
        Me.NombreDirectorio._ARK_Varias_Fuentes = False
        Me.NombreDirectorio.Location = New System.Drawing.Point(139, 3)
        Me.NombreDirectorio.Name = "NombreDirectorio"
        Me.NombreDirectorio.Size = New System.Drawing.Size(241, 20)
        Me.NombreDirectorio.TabIndex = 0
        Me.NombreDirectorio.Text = ""
        '
        'Destino
        '
        Me.Destino._ARK_AnchoControles = 200
        Me.Destino._ARK_MultiSelect = False
        Me.Destino._ARK_Ordenar = False
        Me.Destino._ARK_Origen = EvteTro.PanelOpciones.Origen.RegistroW
        Me.Destino._ARK_padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Destino._ARK_Path = ":Directorios en disco"
        Me.Destino._ARK_PuedoBorrar = False
        Me.Destino._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.CheckBox
        Me.Destino._ARK_UsarClavesRegistro = False
        Me.Destino._ARK_Varias_Fuentes = False
        Me.Destino.AutoScroll = True
        Me.Destino.Location = New System.Drawing.Point(26, 69)
        Me.Destino.Name = "Destino"
        Me.Destino.Size = New System.Drawing.Size(289, 55)
        Me.Destino.TabIndex = 10
        Me.Destino.Tag = ""
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PanelEspacioPapel)
        Me.GroupBox2.Controls.Add(Me.TipoEspacio)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 111)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(462, 161)
        Me.GroupBox2.TabIndex = 10
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = ":Filtrar Espacios"
        '
        'PanelEspacioPapel
        '
        Me.PanelEspacioPapel.Controls.Add(Me.PanelFiltros)
        Me.PanelEspacioPapel.Controls.Add(Me.FiltroEspacios)
        Me.PanelEspacioPapel.Location = New System.Drawing.Point(27, 59)
        Me.PanelEspacioPapel.Name = "PanelEspacioPapel"
        Me.PanelEspacioPapel.Size = New System.Drawing.Size(409, 94)
        Me.PanelEspacioPapel.TabIndex = 10
        '
        'PanelFiltros
        '
        Me.PanelFiltros.Controls.Add(Me.LabelMensaje3)
        Me.PanelFiltros.Controls.Add(Me.Label1)
        Me.PanelFiltros.Controls.Add(Me.NombreFiltro)
        Me.PanelFiltros.Location = New System.Drawing.Point(17, 19)
        Me.PanelFiltros.Name = "PanelFiltros"
        Me.PanelFiltros.Size = New System.Drawing.Size(381, 68)
        Me.PanelFiltros.TabIndex = 17
        '
        'LabelMensaje3
        '
        Me.LabelMensaje3._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Oval
        Me.LabelMensaje3._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Info
        Me.LabelMensaje3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje3.FlatAppearance.BorderSize = 0
        Me.LabelMensaje3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.LabelMensaje3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje3.Image = CType(resources.GetObject("LabelMensaje3.Image"), System.Drawing.Image)
        Me.LabelMensaje3.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.LabelMensaje3.Location = New System.Drawing.Point(53, 33)
        Me.LabelMensaje3.Name = "LabelMensaje3"
        Me.LabelMensaje3.Size = New System.Drawing.Size(322, 28)
        Me.LabelMensaje3.TabIndex = 16
        Me.LabelMensaje3.Text = ":Nombre del Filtro "
        Me.LabelMensaje3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelMensaje3.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.LabelMensaje3.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "TEXTO:Nombre del Filtro"
        '
        'NombreFiltro
        '
        Me.NombreFiltro._ARK_IncrementoSlider = CType(0.1!, Single)
        Me.NombreFiltro._ARK_MaximunValue = 0!
        Me.NombreFiltro._ARK_MinimunValue = 0!
        Me.NombreFiltro._ARK_Numero_Decimales = 2
        Me.NombreFiltro._ARK_Slider = False
        Me.NombreFiltro._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.TD_STRING_UPPER
        Me.NombreFiltro._ARK_Varias_Fuentes = False
        Me.NombreFiltro.Location = New System.Drawing.Point(127, 7)
        Me.NombreFiltro.Name = "NombreFiltro"
        Me.NombreFiltro.Size = New System.Drawing.Size(248, 20)
        Me.NombreFiltro.TabIndex = 1
        Me.NombreFiltro.Text = ""
        '
        'FiltroEspacios
        '
        Me.FiltroEspacios._ARK_Varias_Fuentes = False
        Me.FiltroEspacios.AutoSize = True
        Me.FiltroEspacios.Location = New System.Drawing.Point(3, 3)
        Me.FiltroEspacios.Name = "FiltroEspacios"
        Me.FiltroEspacios.Size = New System.Drawing.Size(389, 17)
        Me.FiltroEspacios.TabIndex = 0
        Me.FiltroEspacios.Text = "CHECK:Filtrar el resultado utilizando un espacio creado"
        Me.FiltroEspacios.UseVisualStyleBackColor = True
        '
        'TipoEspacio
        '
        Me.TipoEspacio._ARK_AnchoControles = 200
        Me.TipoEspacio._ARK_MultiSelect = False
        Me.TipoEspacio._ARK_Ordenar = False
        Me.TipoEspacio._ARK_Origen = EvteTro.PanelOpciones.Origen.RegistroW
        Me.TipoEspacio._ARK_padding = New System.Windows.Forms.Padding(0, 2, 40, 0)
        Me.TipoEspacio._ARK_Path = ":Mostrar Espacios"
        Me.TipoEspacio._ARK_PuedoBorrar = False
        Me.TipoEspacio._ARK_UsarClavesRegistro = False
        Me.TipoEspacio._ARK_Varias_Fuentes = False
        Me.TipoEspacio.AutoScroll = True
        Me.TipoEspacio.Location = New System.Drawing.Point(27, 28)
        Me.TipoEspacio.Name = "TipoEspacio"
        Me.TipoEspacio.Size = New System.Drawing.Size(409, 25)
        Me.TipoEspacio.TabIndex = 9
        Me.TipoEspacio.Tag = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TipoFoto)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 27)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(461, 72)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = ":Tipo de Sistema"
        '
        'TipoFoto
        '
        Me.TipoFoto._ARK_AnchoControles = 200
        Me.TipoFoto._ARK_MultiSelect = False
        Me.TipoFoto._ARK_Ordenar = False
        Me.TipoFoto._ARK_Origen = EvteTro.PanelOpciones.Origen.RegistroW
        Me.TipoFoto._ARK_padding = New System.Windows.Forms.Padding(0, 2, 40, 0)
        Me.TipoFoto._ARK_Path = ":Modelos de Hacer Foto"
        Me.TipoFoto._ARK_PuedoBorrar = False
        Me.TipoFoto._ARK_UsarClavesRegistro = False
        Me.TipoFoto._ARK_Varias_Fuentes = False
        Me.TipoFoto.AutoScroll = True
        Me.TipoFoto.Location = New System.Drawing.Point(27, 27)
        Me.TipoFoto.Name = "TipoFoto"
        Me.TipoFoto.Size = New System.Drawing.Size(434, 25)
        Me.TipoFoto.TabIndex = 8
        Me.TipoFoto.Tag = ""
        '
        'Idiomas1
        '
        Me.Idiomas1.BackgroundImage = CType(resources.GetObject("Idiomas1.BackgroundImage"), System.Drawing.Image)
        Me.Idiomas1.Location = New System.Drawing.Point(20, 485)
        Me.Idiomas1.Name = "Idiomas1"
        Me.Idiomas1.Size = New System.Drawing.Size(20, 14)
        Me.Idiomas1.TabIndex = 2
        Me.Idiomas1.TabStop = False
        '
        'Acc_HacerFoto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(636, 569)
        Me.Controls.Add(Me.Idiomas1)
        Me.Controls.Add(Me.GRUPO)
        Me.Name = "Acc_HacerFoto"
        Me.Text = ":Hacer Foto"
        Me.GRUPO.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.PanelDirectorio.ResumeLayout(False)
        Me.PanelDirectorio.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.PanelEspacioPapel.ResumeLayout(False)
        Me.PanelEspacioPapel.PerformLayout()
        Me.PanelFiltros.ResumeLayout(False)
        Me.PanelFiltros.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GRUPO As System.Windows.Forms.GroupBox
    Friend WithEvents LabelMensaje3 As EvteTro.LabelMensaje
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TipoFoto As EvteTro.PanelOpciones
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TipoEspacio As EvteTro.PanelOpciones
    Friend WithEvents PanelEspacioPapel As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NombreFiltro As EvteTro.CasillaTexto
    Friend WithEvents FiltroEspacios As EvteTro.CtlCheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Destino As EvteTro.PanelOpciones
    Friend WithEvents PanelDirectorio As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NombreDirectorio As EvteTro.CasillaTexto
    Friend WithEvents PanelFiltros As System.Windows.Forms.Panel
    Friend WithEvents LabelMensaje1 As EvteTro.LabelMensaje
    Friend WithEvents Idiomas1 As EvteTro.Idiomas
End Class
