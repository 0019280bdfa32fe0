<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Lim_Duplicados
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
    Friend WithEvents Almacen1 As EvteTro.Almacen
    Friend WithEvents Idiomas1 As EvteTro.Idiomas
    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BarraEstado1 As EvteTro.BarraEstado
    Friend WithEvents BandaSuperior1 As EvteTro.BandaSuperior
    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Lim_Duplicados))
Me.Almacen1 = New EvteTro.Almacen
Me.Idiomas1 = New EvteTro.Idiomas(Me.components)
Me.BarraEstado1 = New EvteTro.BarraEstado
Me.BandaSuperior1 = New EvteTro.BandaSuperior
Me.TipoEntidades = New EvteTro.PanelOpciones
Me.GroupBox1 = New System.Windows.Forms.GroupBox
Me.Todas = New EvteTro.CtlCheckBox
Me.LabelMensaje4 = New EvteTro.LabelMensaje
Me.GroupBox2 = New System.Windows.Forms.GroupBox
Me.LabelMensaje2 = New EvteTro.LabelMensaje
Me.PanelCapa = New System.Windows.Forms.Panel
Me.Capa = New EvteTro.CasillaTexto
Me.Label1 = New System.Windows.Forms.Label
Me.Accion = New EvteTro.PanelOpciones
Me.LabelMensaje1 = New EvteTro.LabelMensaje
CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).BeginInit()
Me.BandaSuperior1.SuspendLayout()
Me.GroupBox1.SuspendLayout()
Me.GroupBox2.SuspendLayout()
Me.PanelCapa.SuspendLayout()
Me.SuspendLayout()
'
'Almacen1
'
Me.Almacen1._ARK_Almacen = Global.Tool_ControlesNet.My.Resources.Cadenas.recursoCad_LimpiezaDatos_021
Me.Almacen1._ARK_AlmacenGeneral = Nothing
Me.Almacen1._ARK_Automatico = False
Me.Almacen1._ARK_BotonBorrar = True
Me.Almacen1._ARK_BotonBorrarGeneral = False
Me.Almacen1._ARK_BotonExportar = False
Me.Almacen1._ARK_BotonGuardar = True
Me.Almacen1._ARK_BotonImportar = False
Me.Almacen1._ARK_BotonResetear = True
Me.Almacen1._ARK_DirRegistro = Global.Tool_ControlesNet.My.Resources.Cadenas.recursoCad_LimpiezaDatos_022
Me.Almacen1._ARK_DirRegistroGeneral = Global.Tool_ControlesNet.My.Resources.Cadenas.recursoCad_LimpiezaDatos_023
Me.Almacen1._ARK_GuardarAutomatico = True
Me.Almacen1._ARK_MensajeActualizar = True
Me.Almacen1._ARK_ModoListBox = False
Me.Almacen1._ARK_Titular = Global.Tool_ControlesNet.My.Resources.Cadenas.recursoCad_LimpiezaDatos_024
Me.Almacen1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.Almacen1.AutoSize = True
Me.Almacen1.Location = New System.Drawing.Point(120, 3)
Me.Almacen1.Margin = New System.Windows.Forms.Padding(2)
Me.Almacen1.Name = Global.Tool_ControlesNet.My.Resources.Cadenas.recursoCad_LimpiezaDatos_025
Me.Almacen1.Size = New System.Drawing.Size(653, 29)
Me.Almacen1.TabIndex = 44
'
'Idiomas1
'
Me.Idiomas1.BackgroundImage = CType(resources.GetObject("Idiomas1.BackgroundImage"), System.Drawing.Image)
Me.Idiomas1.Location = New System.Drawing.Point(12, 8)
Me.Idiomas1.Name = Global.Tool_ControlesNet.My.Resources.Cadenas.recursoCad_LimpiezaDatos_026
Me.Idiomas1.Size = New System.Drawing.Size(20, 14)
Me.Idiomas1.TabIndex = 0
Me.Idiomas1.TabStop = False
Me.Idiomas1.Visible = False
'
'BarraEstado1
'
Me.BarraEstado1._ARK_checkProteccion = False
Me.BarraEstado1._ARK_Proteccion = ""
Me.BarraEstado1._ARK_ShowNameProgram = False
Me.BarraEstado1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
Me.BarraEstado1.Dock = System.Windows.Forms.DockStyle.Bottom
Me.BarraEstado1.Location = New System.Drawing.Point(100, 364)
Me.BarraEstado1.Name = Global.Tool_ControlesNet.My.Resources.Cadenas.recursoCad_LimpiezaDatos_027
Me.BarraEstado1.Size = New System.Drawing.Size(684, 21)
Me.BarraEstado1.SizingGrip = True
Me.BarraEstado1.TabIndex = 43
'
'BandaSuperior1
'
Me.BandaSuperior1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
Me.BandaSuperior1.BackColor2 = System.Drawing.SystemColors.Control
Me.BandaSuperior1.ColorSubTitulo = System.Drawing.Color.Gray
Me.BandaSuperior1.ColorTitulo = System.Drawing.Color.LightGray
Me.BandaSuperior1.Controls.Add(Me.Idiomas1)
Me.BandaSuperior1.Descripcion = Global.Tool_ControlesNet.My.Resources.Cadenas.recursoCad_LimpiezaDatos_028
Me.BandaSuperior1.Dock = System.Windows.Forms.DockStyle.Left
Me.BandaSuperior1.FuenteSubTitulo = New System.Drawing.Font(Global.Tool_ControlesNet.My.Resources.Cadenas.recursoCad_LimpiezaDatos_029, 10.0!)
Me.BandaSuperior1.FuenteTitulo = New System.Drawing.Font(Global.Tool_ControlesNet.My.Resources.Cadenas.recursoCad_LimpiezaDatos_030, 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.BandaSuperior1.GradientMode = EvteTro.BandaSuperior.LinearGradientMode.Horizontal
Me.BandaSuperior1.ImagenLateral = CType(resources.GetObject("BandaSuperior1.ImagenLateral"), System.Drawing.Image)
Me.BandaSuperior1.Location = New System.Drawing.Point(0, 0)
Me.BandaSuperior1.MargenX = 20.0!
Me.BandaSuperior1.Margin = New System.Windows.Forms.Padding(0)
Me.BandaSuperior1.Name = Global.Tool_ControlesNet.My.Resources.Cadenas.recursoCad_LimpiezaDatos_031
Me.BandaSuperior1.Orientacion = EvteTro.BandaSuperior.Orientado.Both
Me.BandaSuperior1.SituacionImagenes = New System.Drawing.Point(0, 0)
Me.BandaSuperior1.Size = New System.Drawing.Size(100, 385)
Me.BandaSuperior1.TabIndex = 42
Me.BandaSuperior1.Titulo = Global.Tool_ControlesNet.My.Resources.Cadenas.recursoCad_LimpiezaDatos_032
'
'TipoEntidades
'
Me.TipoEntidades._ARK_AjustarLineas = False
Me.TipoEntidades._ARK_AnchoControles = 130
Me.TipoEntidades._ARK_MultiSelect = False
Me.TipoEntidades._ARK_Ordenar = False
Me.TipoEntidades._ARK_Origen = EvteTro.PanelOpciones.Origen.RegEditor
Me.TipoEntidades._ARK_padding = New System.Windows.Forms.Padding(0)
Me.TipoEntidades._ARK_Path = Global.Tool_ControlesNet.My.Resources.Cadenas.recursoCad_LimpiezaDatos_033
Me.TipoEntidades._ARK_PuedoBorrar = False
Me.TipoEntidades._ARK_UsarClavesRegistro = False
Me.TipoEntidades._ARK_Varias_Fuentes = False
Me.TipoEntidades.AutoScroll = True
Me.TipoEntidades.Location = New System.Drawing.Point(55, 121)
Me.TipoEntidades.Margin = New System.Windows.Forms.Padding(2)
Me.TipoEntidades.Name = Global.Tool_ControlesNet.My.Resources.Cadenas.recursoCad_LimpiezaDatos_034
Me.TipoEntidades.Size = New System.Drawing.Size(288, 169)
Me.TipoEntidades.TabIndex = 45
Me.TipoEntidades.Tag = ""
'
'GroupBox1
'
Me.GroupBox1.Controls.Add(Me.Todas)
Me.GroupBox1.Controls.Add(Me.TipoEntidades)
Me.GroupBox1.Controls.Add(Me.LabelMensaje4)
Me.GroupBox1.Location = New System.Drawing.Point(101, 40)
Me.GroupBox1.Name = Global.Tool_ControlesNet.My.Resources.Cadenas.recursoCad_LimpiezaDatos_035
Me.GroupBox1.Size = New System.Drawing.Size(354, 310)
Me.GroupBox1.TabIndex = 46
Me.GroupBox1.TabStop = False
Me.GroupBox1.Text = Global.Tool_ControlesNet.My.Resources.Cadenas.recursoCad_LimpiezaDatos_036
'
'Todas
'
Me.Todas._ARK_Varias_Fuentes = False
Me.Todas.AutoSize = True
Me.Todas.Location = New System.Drawing.Point(37, 94)
Me.Todas.Name = Global.Tool_ControlesNet.My.Resources.Cadenas.recursoCad_LimpiezaDatos_037
Me.Todas.Size = New System.Drawing.Size(262, 17)
Me.Todas.TabIndex = 47
Me.Todas.Text = Global.Tool_ControlesNet.My.Resources.Cadenas.recursoCad_LimpiezaDatos_038
Me.Todas.UseVisualStyleBackColor = True
'
'LabelMensaje4
'
Me.LabelMensaje4._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Redondeada
Me.LabelMensaje4._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Aviso
Me.LabelMensaje4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
Me.LabelMensaje4.Cursor = System.Windows.Forms.Cursors.Default
Me.LabelMensaje4.FlatAppearance.BorderSize = 0
Me.LabelMensaje4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
Me.LabelMensaje4.Image = CType(resources.GetObject("LabelMensaje4.Image"), System.Drawing.Image)
Me.LabelMensaje4.ImageAlign = System.Drawing.ContentAlignment.TopLeft
Me.LabelMensaje4.Location = New System.Drawing.Point(12, 21)
Me.LabelMensaje4.Name = Global.Tool_ControlesNet.My.Resources.Cadenas.recursoCad_LimpiezaDatos_039
Me.LabelMensaje4.Size = New System.Drawing.Size(331, 69)
Me.LabelMensaje4.TabIndex = 46
Me.LabelMensaje4.Text = resources.GetString("LabelMensaje4.Text")
Me.LabelMensaje4.TextAlign = System.Drawing.ContentAlignment.TopLeft
Me.LabelMensaje4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
Me.LabelMensaje4.UseVisualStyleBackColor = True
'
'GroupBox2
'
Me.GroupBox2.Controls.Add(Me.LabelMensaje2)
Me.GroupBox2.Controls.Add(Me.PanelCapa)
Me.GroupBox2.Controls.Add(Me.Accion)
Me.GroupBox2.Controls.Add(Me.LabelMensaje1)
Me.GroupBox2.Location = New System.Drawing.Point(464, 40)
Me.GroupBox2.Name = Global.Tool_ControlesNet.My.Resources.Cadenas.recursoCad_LimpiezaDatos_040
Me.GroupBox2.Size = New System.Drawing.Size(309, 310)
Me.GroupBox2.TabIndex = 47
Me.GroupBox2.TabStop = False
Me.GroupBox2.Text = Global.Tool_ControlesNet.My.Resources.Cadenas.recursoCad_LimpiezaDatos_041
'
'LabelMensaje2
'
Me.LabelMensaje2._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Normal
Me.LabelMensaje2._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Aviso
Me.LabelMensaje2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
Me.LabelMensaje2.Cursor = System.Windows.Forms.Cursors.Default
Me.LabelMensaje2.FlatAppearance.BorderSize = 0
Me.LabelMensaje2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
Me.LabelMensaje2.Image = CType(resources.GetObject("LabelMensaje2.Image"), System.Drawing.Image)
Me.LabelMensaje2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
Me.LabelMensaje2.Location = New System.Drawing.Point(41, 229)
Me.LabelMensaje2.Name = Global.Tool_ControlesNet.My.Resources.Cadenas.recursoCad_LimpiezaDatos_050
Me.LabelMensaje2.Size = New System.Drawing.Size(257, 72)
Me.LabelMensaje2.TabIndex = 49
Me.LabelMensaje2.Text = resources.GetString("LabelMensaje2.Text")
Me.LabelMensaje2.TextAlign = System.Drawing.ContentAlignment.TopLeft
Me.LabelMensaje2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
Me.LabelMensaje2.UseVisualStyleBackColor = True
'
'PanelCapa
'
Me.PanelCapa.Controls.Add(Me.Capa)
Me.PanelCapa.Controls.Add(Me.Label1)
Me.PanelCapa.Location = New System.Drawing.Point(44, 175)
Me.PanelCapa.Name = Global.Tool_ControlesNet.My.Resources.Cadenas.recursoCad_LimpiezaDatos_045
Me.PanelCapa.Size = New System.Drawing.Size(253, 53)
Me.PanelCapa.TabIndex = 47
'
'Capa
'
Me.Capa._ARK_IncrementoSlider = 0.1!
Me.Capa._ARK_MaximunValue = 0.0!
Me.Capa._ARK_MinimunValue = 0.0!
Me.Capa._ARK_Numero_Decimales = 2
Me.Capa._ARK_Slider = False
Me.Capa._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Texto
Me.Capa._ARK_Varias_Fuentes = False
Me.Capa.Location = New System.Drawing.Point(26, 28)
Me.Capa.Name = Global.Tool_ControlesNet.My.Resources.Cadenas.recursoCad_LimpiezaDatos_046
Me.Capa.Size = New System.Drawing.Size(213, 20)
Me.Capa.TabIndex = 1
Me.Capa.Text = ""
'
'Label1
'
Me.Label1.AutoSize = True
Me.Label1.Location = New System.Drawing.Point(3, 10)
Me.Label1.Name = Global.Tool_ControlesNet.My.Resources.Cadenas.recursoCad_LimpiezaDatos_047
Me.Label1.Size = New System.Drawing.Size(178, 13)
Me.Label1.TabIndex = 0
Me.Label1.Text = Global.Tool_ControlesNet.My.Resources.Cadenas.recursoCad_LimpiezaDatos_048
'
'Accion
'
Me.Accion._ARK_AnchoControles = 200
Me.Accion._ARK_MultiSelect = False
Me.Accion._ARK_Ordenar = False
Me.Accion._ARK_Origen = EvteTro.PanelOpciones.Origen.RegEditor
Me.Accion._ARK_padding = New System.Windows.Forms.Padding(0)
Me.Accion._ARK_Path = Global.Tool_ControlesNet.My.Resources.Cadenas.recursoCad_LimpiezaDatos_043
Me.Accion._ARK_PuedoBorrar = False
Me.Accion._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.ComboBox
Me.Accion._ARK_UsarClavesRegistro = False
Me.Accion._ARK_Varias_Fuentes = False
Me.Accion.AutoScroll = True
Me.Accion.Location = New System.Drawing.Point(41, 69)
Me.Accion.Margin = New System.Windows.Forms.Padding(2)
Me.Accion.Name = Global.Tool_ControlesNet.My.Resources.Cadenas.recursoCad_LimpiezaDatos_044
Me.Accion.Size = New System.Drawing.Size(256, 108)
Me.Accion.TabIndex = 46
Me.Accion.Tag = ""
'
'LabelMensaje1
'
Me.LabelMensaje1._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Redondeada
Me.LabelMensaje1._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Aviso
Me.LabelMensaje1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
Me.LabelMensaje1.Cursor = System.Windows.Forms.Cursors.Default
Me.LabelMensaje1.FlatAppearance.BorderSize = 0
Me.LabelMensaje1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
Me.LabelMensaje1.Image = CType(resources.GetObject("LabelMensaje1.Image"), System.Drawing.Image)
Me.LabelMensaje1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
Me.LabelMensaje1.Location = New System.Drawing.Point(16, 22)
Me.LabelMensaje1.Name = Global.Tool_ControlesNet.My.Resources.Cadenas.recursoCad_LimpiezaDatos_049
Me.LabelMensaje1.Size = New System.Drawing.Size(281, 42)
Me.LabelMensaje1.TabIndex = 48
Me.LabelMensaje1.Text = resources.GetString("LabelMensaje1.Text")
Me.LabelMensaje1.TextAlign = System.Drawing.ContentAlignment.TopLeft
Me.LabelMensaje1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
Me.LabelMensaje1.UseVisualStyleBackColor = True
'
'Lim_Duplicados
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.ClientSize = New System.Drawing.Size(784, 385)
Me.Controls.Add(Me.GroupBox2)
Me.Controls.Add(Me.GroupBox1)
Me.Controls.Add(Me.Almacen1)
Me.Controls.Add(Me.BarraEstado1)
Me.Controls.Add(Me.BandaSuperior1)
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
Me.MinimumSize = New System.Drawing.Size(800, 419)
Me.Name = Global.Tool_ControlesNet.My.Resources.Cadenas.recursoCad_LimpiezaDatos_051
Me.Text = Global.Tool_ControlesNet.My.Resources.Cadenas.recursoCad_LimpiezaDatos_052
CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).EndInit()
Me.BandaSuperior1.ResumeLayout(False)
Me.GroupBox1.ResumeLayout(False)
Me.GroupBox1.PerformLayout()
Me.GroupBox2.ResumeLayout(False)
Me.PanelCapa.ResumeLayout(False)
Me.PanelCapa.PerformLayout()
Me.ResumeLayout(False)
Me.PerformLayout()

End Sub
    Friend WithEvents TipoEntidades As EvteTro.PanelOpciones
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Todas As EvteTro.CtlCheckBox
    Friend WithEvents LabelMensaje4 As EvteTro.LabelMensaje
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Accion As EvteTro.PanelOpciones
    Friend WithEvents PanelCapa As System.Windows.Forms.Panel
    Friend WithEvents Capa As EvteTro.CasillaTexto
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelMensaje1 As EvteTro.LabelMensaje
    Friend WithEvents LabelMensaje2 As EvteTro.LabelMensaje
End Class
