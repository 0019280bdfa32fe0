<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Acc_VersionDibujo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Acc_VersionDibujo))
        Me.GRUPO = New System.Windows.Forms.GroupBox()
        Me.Version = New EvteTro.PanelOpciones()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panelcopia = New System.Windows.Forms.Panel()
        Me.PanelDirectorio = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NombreDirectorio = New EvteTro.CasillaTexto()
        Me.Destino = New EvteTro.PanelOpciones()
        Me.ComoDXF = New EvteTro.CtlCheckBox()
        Me.HacerCopia = New EvteTro.CtlCheckBox()
        Me.LabelMensaje1 = New EvteTro.LabelMensaje()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LabelMensaje3 = New EvteTro.LabelMensaje()
        Me.Idiomas1 = New EvteTro.Idiomas(Me.components)
        Me.GRUPO.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panelcopia.SuspendLayout()
        Me.PanelDirectorio.SuspendLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GRUPO
        '
        Me.GRUPO.Controls.Add(Me.Version)
        Me.GRUPO.Controls.Add(Me.GroupBox1)
        Me.GRUPO.Controls.Add(Me.Label4)
        Me.GRUPO.Controls.Add(Me.LabelMensaje3)
        Me.GRUPO.Location = New System.Drawing.Point(12, 12)
        Me.GRUPO.Name = "GRUPO"
        Me.GRUPO.Size = New System.Drawing.Size(531, 459)
        Me.GRUPO.TabIndex = 0
        Me.GRUPO.TabStop = False
        Me.GRUPO.Text = ""
        '
        'Version
        '
        Me.Version._ARK_AnchoControles = 200
        Me.Version._ARK_MultiSelect = False
        Me.Version._ARK_Ordenar = True
        Me.Version._ARK_Origen = CType(2, EvteTro.PanelOpciones.Origen)
        Me.Version._ARK_padding = New System.Windows.Forms.Padding(5, 2, 30, 0)
        Me.Version._ARK_Path = ""
        Me.Version._ARK_PuedoBorrar = False
        Me.Version._ARK_TipoLista = CType(1, EvteTro.PanelOpciones.TiposLista)
        Me.Version._ARK_UsarClavesRegistro = False
        Me.Version._ARK_Varias_Fuentes = False
        Me.Version.AutoScroll = True
        Me.Version.Location = New System.Drawing.Point(59, 102)
        Me.Version.Name = "Version"
        Me.Version.Size = New System.Drawing.Size(439, 91)
        Me.Version.TabIndex = 21
        Me.Version.Tag = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panelcopia)
        Me.GroupBox1.Controls.Add(Me.HacerCopia)
        Me.GroupBox1.Controls.Add(Me.LabelMensaje1)
        Me.GroupBox1.Location = New System.Drawing.Point(50, 208)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(462, 235)
        Me.GroupBox1.TabIndex = 20
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = ""
        '
        'Panelcopia
        '
        Me.Panelcopia.Controls.Add(Me.PanelDirectorio)
        Me.Panelcopia.Controls.Add(Me.Destino)
        Me.Panelcopia.Controls.Add(Me.ComoDXF)
        Me.Panelcopia.Location = New System.Drawing.Point(52, 101)
        Me.Panelcopia.Name = "Panelcopia"
        Me.Panelcopia.Size = New System.Drawing.Size(395, 118)
        Me.Panelcopia.TabIndex = 23
        '
        'PanelDirectorio
        '
        Me.PanelDirectorio.Controls.Add(Me.Label2)
        Me.PanelDirectorio.Controls.Add(Me.NombreDirectorio)
        Me.PanelDirectorio.Location = New System.Drawing.Point(32, 55)
        Me.PanelDirectorio.Name = "PanelDirectorio"
        Me.PanelDirectorio.Size = New System.Drawing.Size(356, 31)
        Me.PanelDirectorio.TabIndex = 21
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(2, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(131, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = ""
        '
        'NombreDirectorio
        '
        Me.NombreDirectorio._ARK_IncrementoSlider = 0.1!
        Me.NombreDirectorio._ARK_MaximunValue = 0!
        Me.NombreDirectorio._ARK_MinimunValue = 0!
        Me.NombreDirectorio._ARK_Numero_Decimales = 2
        Me.NombreDirectorio._ARK_Slider = False
        Me.NombreDirectorio._ARK_TipoDato = CType(1, EvteTro.CasillaTexto.TipoDato)
        Me.NombreDirectorio._ARK_Varias_Fuentes = False
        Me.NombreDirectorio.Location = New System.Drawing.Point(139, 3)
        Me.NombreDirectorio.Name = "NombreDirectorio"
        Me.NombreDirectorio.Size = New System.Drawing.Size(207, 20)
        Me.NombreDirectorio.TabIndex = 0
        Me.NombreDirectorio.Text = ""
        '
        'Destino
        '
        Me.Destino._ARK_AnchoControles = 200
        Me.Destino._ARK_MultiSelect = False
        Me.Destino._ARK_Ordenar = False
        Me.Destino._ARK_Origen = CType(2, EvteTro.PanelOpciones.Origen)
        Me.Destino._ARK_padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Destino._ARK_Path = ""
        Me.Destino._ARK_PuedoBorrar = False
        Me.Destino._ARK_TipoLista = CType(1, EvteTro.PanelOpciones.TiposLista)
        Me.Destino._ARK_UsarClavesRegistro = False
        Me.Destino._ARK_Varias_Fuentes = False
        Me.Destino.AutoScroll = True
        Me.Destino.Location = New System.Drawing.Point(3, 3)
        Me.Destino.Name = "Destino"
        Me.Destino.Size = New System.Drawing.Size(289, 55)
        Me.Destino.TabIndex = 20
        Me.Destino.Tag = ""
        '
        'ComoDXF
        '
        Me.ComoDXF._ARK_Varias_Fuentes = False
        Me.ComoDXF.AutoSize = True
        Me.ComoDXF.Location = New System.Drawing.Point(5, 95)
        Me.ComoDXF.Name = "ComoDXF"
        Me.ComoDXF.Size = New System.Drawing.Size(253, 17)
        Me.ComoDXF.TabIndex = 19
        Me.ComoDXF.Text = ""
        Me.ComoDXF.UseVisualStyleBackColor = True
        '
        'HacerCopia
        '
        Me.HacerCopia._ARK_Varias_Fuentes = False
        Me.HacerCopia.AutoSize = True
        Me.HacerCopia.Location = New System.Drawing.Point(31, 78)
        Me.HacerCopia.Name = "HacerCopia"
        Me.HacerCopia.Size = New System.Drawing.Size(349, 17)
        Me.HacerCopia.TabIndex = 22
        Me.HacerCopia.Text = ""
        Me.HacerCopia.UseVisualStyleBackColor = True
        '
        'LabelMensaje1
        '
        Me.LabelMensaje1._ARK_FormaControl = CType(4, EvteTro.LabelMensaje.Forma)
        Me.LabelMensaje1._ARK_TipoControl = CType(1, EvteTro.LabelMensaje.Tipo)
        Me.LabelMensaje1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje1.FlatAppearance.BorderSize = 0
        Me.LabelMensaje1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.LabelMensaje1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje1.Image = CType(resources.GetObject("LabelMensaje1.Image"), System.Drawing.Image)
        Me.LabelMensaje1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje1.Location = New System.Drawing.Point(21, 19)
        Me.LabelMensaje1.Name = "LabelMensaje1"
        Me.LabelMensaje1.Size = New System.Drawing.Size(427, 53)
        Me.LabelMensaje1.TabIndex = 18
        Me.LabelMensaje1.Text = resources.GetString("LabelMensaje1.Text")
        Me.LabelMensaje1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LabelMensaje1.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(47, 81)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(301, 13)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = ""
        '
        'LabelMensaje3
        '
        Me.LabelMensaje3._ARK_FormaControl = CType(4, EvteTro.LabelMensaje.Forma)
        Me.LabelMensaje3._ARK_TipoControl = CType(1, EvteTro.LabelMensaje.Tipo)
        Me.LabelMensaje3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje3.FlatAppearance.BorderSize = 0
        Me.LabelMensaje3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.LabelMensaje3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje3.Image = CType(resources.GetObject("LabelMensaje3.Image"), System.Drawing.Image)
        Me.LabelMensaje3.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje3.Location = New System.Drawing.Point(22, 26)
        Me.LabelMensaje3.Name = "LabelMensaje3"
        Me.LabelMensaje3.Size = New System.Drawing.Size(499, 52)
        Me.LabelMensaje3.TabIndex = 17
        Me.LabelMensaje3.Text = resources.GetString("LabelMensaje3.Text")
        Me.LabelMensaje3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LabelMensaje3.UseVisualStyleBackColor = True
        '
        'Idiomas1
        '
        Me.Idiomas1.BackgroundImage = CType(resources.GetObject("Idiomas1.BackgroundImage"), System.Drawing.Image)
        Me.Idiomas1.Location = New System.Drawing.Point(15, 474)
        Me.Idiomas1.Name = "Idiomas1"
        Me.Idiomas1.Size = New System.Drawing.Size(20, 14)
        Me.Idiomas1.TabIndex = 1
        Me.Idiomas1.TabStop = False
        '
        'Acc_VersionDibujo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(725, 550)
        Me.Controls.Add(Me.Idiomas1)
        Me.Controls.Add(Me.GRUPO)
        Me.Name = "Acc_VersionDibujo"
        Me.Text = ""
        Me.GRUPO.ResumeLayout(False)
        Me.GRUPO.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panelcopia.ResumeLayout(False)
        Me.Panelcopia.PerformLayout()
        Me.PanelDirectorio.ResumeLayout(False)
        Me.PanelDirectorio.PerformLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GRUPO As System.Windows.Forms.GroupBox
    Friend WithEvents LabelMensaje3 As EvteTro.LabelMensaje
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ComoDXF As EvteTro.CtlCheckBox
    Friend WithEvents LabelMensaje1 As EvteTro.LabelMensaje
    Friend WithEvents PanelDirectorio As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NombreDirectorio As EvteTro.CasillaTexto
    Friend WithEvents Destino As EvteTro.PanelOpciones
    Friend WithEvents Version As EvteTro.PanelOpciones
    Friend WithEvents Panelcopia As System.Windows.Forms.Panel
    Friend WithEvents HacerCopia As EvteTro.CtlCheckBox
    Friend WithEvents Idiomas1 As EvteTro.Idiomas
End Class
