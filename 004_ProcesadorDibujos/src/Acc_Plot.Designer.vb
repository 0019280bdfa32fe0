<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Acc_Plot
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Acc_Plot))
        Me.GRUPO = New System.Windows.Forms.GroupBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.LabelMensaje4 = New EvteTro.LabelMensaje
        Me.PanelDirectorio = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.NombreDirectorio = New EvteTro.CasillaTexto
        Me.Destino = New EvteTro.PanelOpciones
        Me.LabelMensaje2 = New EvteTro.LabelMensaje
        Me.ImprimirToPdf = New EvteTro.CtlCheckBox
        Me.LabelMensaje1 = New EvteTro.LabelMensaje
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.PanelEspacioPapel = New System.Windows.Forms.Panel
        Me.PanelFiltros = New System.Windows.Forms.Panel
        Me.LabelMensaje3 = New EvteTro.LabelMensaje
        Me.Label1 = New System.Windows.Forms.Label
        Me.NombreFiltro = New EvteTro.CasillaTexto
        Me.FiltroEspacios = New EvteTro.CtlCheckBox
        Me.TipoEspacio = New EvteTro.PanelOpciones
        Me.Idiomas1 = New EvteTro.Idiomas(Me.components)
        Me.GRUPO.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.PanelDirectorio.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.PanelEspacioPapel.SuspendLayout()
        Me.PanelFiltros.SuspendLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GRUPO
        '
        Me.GRUPO.Controls.Add(Me.GroupBox1)
        Me.GRUPO.Controls.Add(Me.LabelMensaje1)
        Me.GRUPO.Controls.Add(Me.GroupBox2)
        Me.GRUPO.Location = New System.Drawing.Point(12, 12)
        Me.GRUPO.Name = "GRUPO"
        Me.GRUPO.Size = New System.Drawing.Size(930, 322)
        Me.GRUPO.TabIndex = 0
        Me.GRUPO.TabStop = False
        Me.GRUPO.Text = "Datos de Plot"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.LabelMensaje2)
        Me.GroupBox1.Controls.Add(Me.ImprimirToPdf)
        Me.GroupBox1.Location = New System.Drawing.Point(492, 24)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(425, 269)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Generación de Plot"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.LabelMensaje4)
        Me.GroupBox3.Controls.Add(Me.PanelDirectorio)
        Me.GroupBox3.Controls.Add(Me.Destino)
        Me.GroupBox3.Location = New System.Drawing.Point(20, 93)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(394, 158)
        Me.GroupBox3.TabIndex = 20
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Directorio para guardar la copia de los dibujos plot "
        '
        'LabelMensaje4
        '
        Me.LabelMensaje4._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Redondeado
        Me.LabelMensaje4._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.LabelTelefono
        Me.LabelMensaje4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje4.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje4.FlatAppearance.BorderSize = 0
        Me.LabelMensaje4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.LabelMensaje4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje4.Image = CType(resources.GetObject("LabelMensaje4.Image"), System.Drawing.Image)
        Me.LabelMensaje4.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje4.Location = New System.Drawing.Point(16, 21)
        Me.LabelMensaje4.Name = "LabelMensaje4"
        Me.LabelMensaje4.Size = New System.Drawing.Size(339, 35)
        Me.LabelMensaje4.TabIndex = 17
        Me.LabelMensaje4.Text = "LabelMensaje4"
        Me.LabelMensaje4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LabelMensaje4.UseVisualStyleBackColor = True
        '
        'PanelDirectorio
        '
        Me.PanelDirectorio.Controls.Add(Me.Label2)
        Me.PanelDirectorio.Controls.Add(Me.NombreDirectorio)
        Me.PanelDirectorio.Location = New System.Drawing.Point(55, 115)
        Me.PanelDirectorio.Name = "PanelDirectorio"
        Me.PanelDirectorio.Size = New System.Drawing.Size(326, 31)
        Me.PanelDirectorio.TabIndex = 11
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(2, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(131, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Nombre de filtro espacios"
        '
        'NombreDirectorio
        '
        Me.NombreDirectorio._ARK_IncrementoSlider = CType(0.1!, Single)
        Me.NombreDirectorio._ARK_MaximunValue = 0
        Me.NombreDirectorio._ARK_MinimunValue = 0
        Me.NombreDirectorio._ARK_Numero_Decimales = 2
        Me.NombreDirectorio._ARK_Slider = False
        Me.NombreDirectorio._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.String
        Me.NombreDirectorio._ARK_Varias_Fuentes = False
        Me.NombreDirectorio.Location = New System.Drawing.Point(139, 3)
        Me.NombreDirectorio.Name = "NombreDirectorio"
        Me.NombreDirectorio.Size = New System.Drawing.Size(176, 20)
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
        Me.Destino._ARK_Path = "TipoEspacio"
        Me.Destino._ARK_PuedoBorrar = False
        Me.Destino._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.RadioButton
        Me.Destino._ARK_UsarClavesRegistro = False
        Me.Destino._ARK_Varias_Fuentes = False
        Me.Destino.AutoScroll = True
        Me.Destino.Location = New System.Drawing.Point(26, 62)
        Me.Destino.Name = "Destino"
        Me.Destino.Size = New System.Drawing.Size(289, 55)
        Me.Destino.TabIndex = 10
        Me.Destino.Tag = ""
        '
        'LabelMensaje2
        '
        Me.LabelMensaje2._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Sobresaliente
        Me.LabelMensaje2._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.LabelTelefono
        Me.LabelMensaje2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje2.FlatAppearance.BorderSize = 0
        Me.LabelMensaje2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.LabelMensaje2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje2.Image = CType(resources.GetObject("LabelMensaje2.Image"), System.Drawing.Image)
        Me.LabelMensaje2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje2.Location = New System.Drawing.Point(13, 50)
        Me.LabelMensaje2.Name = "LabelMensaje2"
        Me.LabelMensaje2.Size = New System.Drawing.Size(402, 41)
        Me.LabelMensaje2.TabIndex = 19
        Me.LabelMensaje2.Text = "Seleccione uno o varios filtros de espacio para ser considerados en la impresión," &
            " en el caso de no elegir ninguno, serán considerados todos los espacios."
        Me.LabelMensaje2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LabelMensaje2.UseVisualStyleBackColor = True
        '
        'ImprimirToPdf
        '
        Me.ImprimirToPdf._ARK_Varias_Fuentes = False
        Me.ImprimirToPdf.AutoSize = True
        Me.ImprimirToPdf.Location = New System.Drawing.Point(20, 27)
        Me.ImprimirToPdf.Name = "ImprimirToPdf"
        Me.ImprimirToPdf.Size = New System.Drawing.Size(376, 17)
        Me.ImprimirToPdf.TabIndex = 1
        Me.ImprimirToPdf.Text = "Imprimir en un documento pdf independiente cada espacio seleccionado"
        Me.ImprimirToPdf.UseVisualStyleBackColor = True
        '
        'LabelMensaje1
        '
        Me.LabelMensaje1._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Redondeado
        Me.LabelMensaje1._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.LabelTelefono
        Me.LabelMensaje1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje1.FlatAppearance.BorderSize = 0
        Me.LabelMensaje1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.LabelMensaje1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje1.Image = CType(resources.GetObject("LabelMensaje1.Image"), System.Drawing.Image)
        Me.LabelMensaje1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje1.Location = New System.Drawing.Point(15, 24)
        Me.LabelMensaje1.Name = "LabelMensaje1"
        Me.LabelMensaje1.Size = New System.Drawing.Size(462, 63)
        Me.LabelMensaje1.TabIndex = 18
        Me.LabelMensaje1.Text = resources.GetString("LabelMensaje1.Text")
        Me.LabelMensaje1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LabelMensaje1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PanelEspacioPapel)
        Me.GroupBox2.Controls.Add(Me.TipoEspacio)
        Me.GroupBox2.Location = New System.Drawing.Point(15, 93)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(462, 200)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Destino del Plot"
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
        Me.LabelMensaje3._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Redondeado
        Me.LabelMensaje3._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.LabelTelefono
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
        Me.LabelMensaje3.Text = "Plot a PDFs independientes"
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
        Me.Label1.Text = "Nombre del directorio"
        '
        'NombreFiltro
        '
        Me.NombreFiltro._ARK_IncrementoSlider = CType(0.1!, Single)
        Me.NombreFiltro._ARK_MaximunValue = 0
        Me.NombreFiltro._ARK_MinimunValue = 0
        Me.NombreFiltro._ARK_Numero_Decimales = 2
        Me.NombreFiltro._ARK_Slider = False
        Me.NombreFiltro._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Fichero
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
        Me.FiltroEspacios.Text = "Filtro de los espacios considerados para la impresión "
        Me.FiltroEspacios.UseVisualStyleBackColor = True
        '
        'TipoEspacio
        '
        Me.TipoEspacio._ARK_AnchoControles = 200
        Me.TipoEspacio._ARK_MultiSelect = False
        Me.TipoEspacio._ARK_Ordenar = False
        Me.TipoEspacio._ARK_Origen = EvteTro.PanelOpciones.Origen.RegistroW
        Me.TipoEspacio._ARK_padding = New System.Windows.Forms.Padding(0, 2, 40, 0)
        Me.TipoEspacio._ARK_Path = "DESTINO_PLOT"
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
        'Idiomas1
        '
        Me.Idiomas1.BackgroundImage = CType(resources.GetObject("Idiomas1.BackgroundImage"), System.Drawing.Image)
        Me.Idiomas1.Location = New System.Drawing.Point(24, 344)
        Me.Idiomas1.Name = "Idiomas1"
        Me.Idiomas1.Size = New System.Drawing.Size(20, 14)
        Me.Idiomas1.TabIndex = 1
        Me.Idiomas1.TabStop = False
        '
        'Acc_Plot
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(982, 390)
        Me.Controls.Add(Me.Idiomas1)
        Me.Controls.Add(Me.GRUPO)
        Me.Name = "Acc_Plot"
        Me.Text = "Configuración de la impresión"
        Me.GRUPO.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.PanelDirectorio.ResumeLayout(False)
        Me.PanelDirectorio.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.PanelEspacioPapel.ResumeLayout(False)
        Me.PanelEspacioPapel.PerformLayout()
        Me.PanelFiltros.ResumeLayout(False)
        Me.PanelFiltros.PerformLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GRUPO As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PanelEspacioPapel As System.Windows.Forms.Panel
    Friend WithEvents PanelFiltros As System.Windows.Forms.Panel
    Friend WithEvents LabelMensaje3 As EvteTro.LabelMensaje
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NombreFiltro As EvteTro.CasillaTexto
    Friend WithEvents FiltroEspacios As EvteTro.CtlCheckBox
    Friend WithEvents TipoEspacio As EvteTro.PanelOpciones
    Friend WithEvents LabelMensaje1 As EvteTro.LabelMensaje
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelMensaje2 As EvteTro.LabelMensaje
    Friend WithEvents ImprimirToPdf As EvteTro.CtlCheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelMensaje4 As EvteTro.LabelMensaje
    Friend WithEvents PanelDirectorio As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NombreDirectorio As EvteTro.CasillaTexto
    Friend WithEvents Destino As EvteTro.PanelOpciones
    Friend WithEvents Idiomas1 As EvteTro.Idiomas
End Class
