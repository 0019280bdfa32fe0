<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Acc_ExportarDibujo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Acc_ExportarDibujo))
        Me.GRUPO = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.PanelDirectorio = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NombreDirectorio = New EvteTro.CasillaTexto()
        Me.Destino = New EvteTro.PanelOpciones()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LabelMensaje1 = New EvteTro.LabelMensaje()
        Me.TipoArchivo = New EvteTro.PanelOpciones()
        Me.Idiomas1 = New EvteTro.Idiomas(Me.components)
        Me.GRUPO.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.PanelDirectorio.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GRUPO
        '
        Me.GRUPO.Controls.Add(Me.GroupBox3)
        Me.GRUPO.Controls.Add(Me.GroupBox1)
        Me.GRUPO.Location = New System.Drawing.Point(12, 12)
        Me.GRUPO.Name = "GRUPO"
        Me.GRUPO.Size = New System.Drawing.Size(501, 345)
        Me.GRUPO.TabIndex = 0
        Me.GRUPO.TabStop = False
        Me.GRUPO.Text = "GRUPO"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.PanelDirectorio)
        Me.GroupBox3.Controls.Add(Me.Destino)
        Me.GroupBox3.Location = New System.Drawing.Point(22, 206)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(460, 124)
        Me.GroupBox3.TabIndex = 14
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "GroupBox3"
        '
        'PanelDirectorio
        '
        Me.PanelDirectorio.Controls.Add(Me.Label2)
        Me.PanelDirectorio.Controls.Add(Me.NombreDirectorio)
        Me.PanelDirectorio.Location = New System.Drawing.Point(55, 81)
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
        Me.Label2.Text = "Nombre del directorio :"
        '
        'NombreDirectorio
        '
        Me.NombreDirectorio._ARK_IncrementoSlider = 0.1!
        Me.NombreDirectorio._ARK_MaximunValue = 0!
        Me.NombreDirectorio._ARK_MinimunValue = 0!
        Me.NombreDirectorio._ARK_Numero_Decimales = 2
        Me.NombreDirectorio._ARK_Slider = False
        Me.NombreDirectorio._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.STRING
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
        Me.Destino._ARK_Origen = EvteTro.PanelOpciones.Origen.MANUAL
        Me.Destino._ARK_padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Destino._ARK_Path = ""
        Me.Destino._ARK_PuedoBorrar = False
        Me.Destino._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.simple
        Me.Destino._ARK_UsarClavesRegistro = False
        Me.Destino._ARK_Varias_Fuentes = False
        Me.Destino.AutoScroll = True
        Me.Destino.Location = New System.Drawing.Point(26, 29)
        Me.Destino.Name = "Destino"
        Me.Destino.Size = New System.Drawing.Size(289, 55)
        Me.Destino.TabIndex = 10
        Me.Destino.Tag = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LabelMensaje1)
        Me.GroupBox1.Controls.Add(Me.TipoArchivo)
        Me.GroupBox1.Location = New System.Drawing.Point(22, 26)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(461, 165)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        '
        'LabelMensaje1
        '
        Me.LabelMensaje1._ARK_FormaControl = EvteTro.LabelMensaje.Forma.RECTANGULO
        Me.LabelMensaje1._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.MENSAJE
        Me.LabelMensaje1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje1.FlatAppearance.BorderSize = 0
        Me.LabelMensaje1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.LabelMensaje1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje1.Image = CType(resources.GetObject("LabelMensaje1.Image"), System.Drawing.Image)
        Me.LabelMensaje1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje1.Location = New System.Drawing.Point(27, 103)
        Me.LabelMensaje1.Name = "LabelMensaje1"
        Me.LabelMensaje1.Size = New System.Drawing.Size(418, 51)
        Me.LabelMensaje1.TabIndex = 20
        Me.LabelMensaje1.Text = "Mensaje"
        Me.LabelMensaje1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LabelMensaje1.UseVisualStyleBackColor = True
        '
        'TipoArchivo
        '
        Me.TipoArchivo._ARK_AnchoControles = 400
        Me.TipoArchivo._ARK_MultiSelect = False
        Me.TipoArchivo._ARK_Ordenar = False
        Me.TipoArchivo._ARK_Origen = EvteTro.PanelOpciones.Origen.MANUAL
        Me.TipoArchivo._ARK_padding = New System.Windows.Forms.Padding(10, 2, 90, 0)
        Me.TipoArchivo._ARK_Path = ""
        Me.TipoArchivo._ARK_PuedoBorrar = False
        Me.TipoArchivo._ARK_UsarClavesRegistro = False
        Me.TipoArchivo._ARK_Varias_Fuentes = False
        Me.TipoArchivo.AutoScroll = True
        Me.TipoArchivo.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.TipoArchivo.Location = New System.Drawing.Point(27, 27)
        Me.TipoArchivo.Name = "TipoArchivo"
        Me.TipoArchivo.Size = New System.Drawing.Size(418, 60)
        Me.TipoArchivo.TabIndex = 8
        Me.TipoArchivo.Tag = ""
        '
        'Idiomas1
        '
        Me.Idiomas1.BackgroundImage = CType(resources.GetObject("Idiomas1.BackgroundImage"), System.Drawing.Image)
        Me.Idiomas1.Location = New System.Drawing.Point(12, 363)
        Me.Idiomas1.Name = "Idiomas1"
        Me.Idiomas1.Size = New System.Drawing.Size(20, 14)
        Me.Idiomas1.TabIndex = 9
        Me.Idiomas1.TabStop = False
        '
        'Acc_ExportarDibujo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(576, 468)
        Me.Controls.Add(Me.Idiomas1)
        Me.Controls.Add(Me.GRUPO)
        Me.Name = "Acc_ExportarDibujo"
        Me.Text = "button"
        Me.GRUPO.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.PanelDirectorio.ResumeLayout(False)
        Me.PanelDirectorio.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GRUPO As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents PanelDirectorio As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NombreDirectorio As EvteTro.CasillaTexto
    Friend WithEvents Destino As EvteTro.PanelOpciones
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TipoArchivo As EvteTro.PanelOpciones
    Friend WithEvents LabelMensaje1 As EvteTro.LabelMensaje
    Friend WithEvents Idiomas1 As EvteTro.Idiomas

End Class
