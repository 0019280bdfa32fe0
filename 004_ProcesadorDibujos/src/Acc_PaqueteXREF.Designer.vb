<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Acc_PaqueteXREF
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Acc_PaqueteXREF))
        Me.Grupo = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NombreDirectorio = New EvteTro.CasillaTexto()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Destino = New EvteTro.PanelOpciones()
        Me.LabelMensaje3 = New EvteTro.LabelMensaje()
        Me.Idiomas1 = New EvteTro.Idiomas(Me.components)
        Me.Grupo.SuspendLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Grupo
        '
        Me.Grupo.Controls.Add(Me.Label2)
        Me.Grupo.Controls.Add(Me.NombreDirectorio)
        Me.Grupo.Controls.Add(Me.Label3)
        Me.Grupo.Controls.Add(Me.Label1)
        Me.Grupo.Controls.Add(Me.Destino)
        Me.Grupo.Controls.Add(Me.LabelMensaje3)
        Me.Grupo.Location = New System.Drawing.Point(12, 12)
        Me.Grupo.Name = "Grupo"
        Me.Grupo.Size = New System.Drawing.Size(496, 329)
        Me.Grupo.TabIndex = 0
        Me.Grupo.TabStop = False
        Me.Grupo.Text = "Destino Paquete"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(74, 282)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(131, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Nombre de directorio nuevo"
        '
        'NombreDirectorio
        '
        Me.NombreDirectorio._ARK_IncrementoSlider = 0.1!
        Me.NombreDirectorio._ARK_MaximunValue = 0!
        Me.NombreDirectorio._ARK_MinimunValue = 0!
        Me.NombreDirectorio._ARK_Numero_Decimales = 2
        Me.NombreDirectorio._ARK_Slider = False
        Me.NombreDirectorio._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.ARKString
        Me.NombreDirectorio._ARK_Varias_Fuentes = False
        Me.NombreDirectorio.Location = New System.Drawing.Point(211, 279)
        Me.NombreDirectorio.Name = "NombreDirectorio"
        Me.NombreDirectorio.Size = New System.Drawing.Size(241, 20)
        Me.NombreDirectorio.TabIndex = 0
        Me.NombreDirectorio.Text = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(61, 258)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(324, 13)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Nombramos la carpeta destino donde crearemos el contenedor del paquete:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(61, 134)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(337, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Seleccione la carpeta de destino para el contenedor del nuevo paquete:"
        '
        'Destino
        '
        Me.Destino._ARK_AnchoControles = 200
        Me.Destino._ARK_MultiSelect = False
        Me.Destino._ARK_Ordenar = False
        Me.Destino._ARK_Origen = EvteTro.PanelOpciones.Origen.SitiosMaterialesIfc
        Me.Destino._ARK_padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Destino._ARK_Path = "Bibliotecas\..\Material sin propiedades"
        Me.Destino._ARK_PuedoBorrar = False
        Me.Destino._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.CheckBox
        Me.Destino._ARK_UsarClavesRegistro = False
        Me.Destino._ARK_Varias_Fuentes = False
        Me.Destino.AutoScroll = True
        Me.Destino.Location = New System.Drawing.Point(77, 156)
        Me.Destino.Name = "Destino"
        Me.Destino.Size = New System.Drawing.Size(413, 62)
        Me.Destino.TabIndex = 16
        Me.Destino.Tag = ""
        '
        'LabelMensaje3
        '
        Me.LabelMensaje3._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Rectangulo
        Me.LabelMensaje3._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.TextoGeneral
        Me.LabelMensaje3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje3.FlatAppearance.BorderSize = 0
        Me.LabelMensaje3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.LabelMensaje3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje3.Image = CType(resources.GetObject("LabelMensaje3.Image"), System.Drawing.Image)
        Me.LabelMensaje3.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje3.Location = New System.Drawing.Point(29, 29)
        Me.LabelMensaje3.Name = "LabelMensaje3"
        Me.LabelMensaje3.Size = New System.Drawing.Size(443, 90)
        Me.LabelMensaje3.TabIndex = 15
        Me.LabelMensaje3.Text = resources.GetString("LabelMensaje3.Text")
        Me.LabelMensaje3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LabelMensaje3.UseVisualStyleBackColor = True
        '
        'Idiomas1
        '
        Me.Idiomas1.BackgroundImage = CType(resources.GetObject("Idiomas1.BackgroundImage"), System.Drawing.Image)
        Me.Idiomas1.Location = New System.Drawing.Point(19, 348)
        Me.Idiomas1.Name = "Idiomas1"
        Me.Idiomas1.Size = New System.Drawing.Size(20, 14)
        Me.Idiomas1.TabIndex = 1
        Me.Idiomas1.TabStop = False
        '
        'Acc_PaqueteXREF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 430)
        Me.Controls.Add(Me.Idiomas1)
        Me.Controls.Add(Me.Grupo)
        Me.Name = "Acc_PaqueteXREF"
        Me.Text = "Form1"
        Me.Grupo.ResumeLayout(False)
        Me.Grupo.PerformLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Grupo As System.Windows.Forms.GroupBox
    Friend WithEvents LabelMensaje3 As EvteTro.LabelMensaje
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Destino As EvteTro.PanelOpciones
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NombreDirectorio As EvteTro.CasillaTexto
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Idiomas1 As EvteTro.Idiomas
End Class
