<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Acc_CambiarVista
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Acc_CambiarVista))
        Me.GRUPO = New System.Windows.Forms.GroupBox()
        Me.LabelMensaje1 = New EvteTro.LabelMensaje()
        Me.NombreVista = New EvteTro.CasillaTexto()
        Me.Ventana2 = New EvteTro.CasillaTexto()
        Me.Ventana1 = New EvteTro.CasillaTexto()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TipoZoom = New EvteTro.PanelOpciones()
        Me.Idiomas1 = New EvteTro.Idiomas(Me.components)
        Me.GRUPO.SuspendLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GRUPO
        '
        Me.GRUPO.Controls.Add(Me.LabelMensaje1)
        Me.GRUPO.Controls.Add(Me.NombreVista)
        Me.GRUPO.Controls.Add(Me.Ventana2)
        Me.GRUPO.Controls.Add(Me.Ventana1)
        Me.GRUPO.Controls.Add(Me.Label1)
        Me.GRUPO.Controls.Add(Me.TipoZoom)
        Me.GRUPO.Location = New System.Drawing.Point(12, 12)
        Me.GRUPO.Name = "GRUPO"
        Me.GRUPO.Size = New System.Drawing.Size(389, 299)
        Me.GRUPO.TabIndex = 0
        Me.GRUPO.TabStop = False
        Me.GRUPO.Text = "GroupBox1"
        '
        'LabelMensaje1
        '
        Me.LabelMensaje1._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Normal
        Me.LabelMensaje1._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Informacion
        Me.LabelMensaje1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje1.FlatAppearance.BorderSize = 0
        Me.LabelMensaje1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.LabelMensaje1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje1.Image = CType(resources.GetObject("LabelMensaje1.Image"), System.Drawing.Image)
        Me.LabelMensaje1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje1.Location = New System.Drawing.Point(51, 207)
        Me.LabelMensaje1.Name = "LabelMensaje1"
        Me.LabelMensaje1.Size = New System.Drawing.Size(319, 82)
        Me.LabelMensaje1.TabIndex = 18
        Me.LabelMensaje1.Text = "texto previo largo que no entra en la ventana"
        Me.LabelMensaje1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LabelMensaje1.UseVisualStyleBackColor = True
        '
        'NombreVista
        '
        Me.NombreVista._ARK_IncrementoSlider = 0.1!
        Me.NombreVista._ARK_MaximunValue = 0.0!
        Me.NombreVista._ARK_MinimunValue = 0.0!
        Me.NombreVista._ARK_Numero_Decimales = 2
        Me.NombreVista._ARK_Slider = False
        Me.NombreVista._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Texto
        Me.NombreVista._ARK_Varias_Fuentes = False
        Me.NombreVista.Location = New System.Drawing.Point(224, 161)
        Me.NombreVista.Name = "NombreVista"
        Me.NombreVista.Size = New System.Drawing.Size(146, 20)
        Me.NombreVista.TabIndex = 16
        Me.NombreVista.Text = ""
        '
        'Ventana2
        '
        Me.Ventana2._ARK_IncrementoSlider = 0.1!
        Me.Ventana2._ARK_MaximunValue = 0.0!
        Me.Ventana2._ARK_MinimunValue = 0.0!
        Me.Ventana2._ARK_Numero_Decimales = 2
        Me.Ventana2._ARK_Slider = False
        Me.Ventana2._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Numero
        Me.Ventana2._ARK_Varias_Fuentes = False
        Me.Ventana2.Location = New System.Drawing.Point(304, 128)
        Me.Ventana2.Name = "Ventana2"
        Me.Ventana2.Size = New System.Drawing.Size(66, 20)
        Me.Ventana2.TabIndex = 15
        Me.Ventana2.Text = ""
        '
        'Ventana1
        '
        Me.Ventana1._ARK_IncrementoSlider = 0.1!
        Me.Ventana1._ARK_MaximunValue = 0.0!
        Me.Ventana1._ARK_MinimunValue = 0.0!
        Me.Ventana1._ARK_Numero_Decimales = 2
        Me.Ventana1._ARK_Slider = False
        Me.Ventana1._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Numero
        Me.Ventana1._ARK_Varias_Fuentes = False
        Me.Ventana1.Location = New System.Drawing.Point(223, 128)
        Me.Ventana1.Name = "Ventana1"
        Me.Ventana1.Size = New System.Drawing.Size(66, 20)
        Me.Ventana1.TabIndex = 14
        Me.Ventana1.Text = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(37, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(286, 13)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "*** Pulse con el botón izquierdo en el tipo de zoom deseado en la Vista"
        '
        'TipoZoom
        '
        Me.TipoZoom._ARK_AnchoControles = 200
        Me.TipoZoom._ARK_MultiSelect = False
        Me.TipoZoom._ARK_Ordenar = False
        Me.TipoZoom._ARK_Origen = EvteTro.PanelOpciones.Origen.RegistroW
        Me.TipoZoom._ARK_padding = New System.Windows.Forms.Padding(0, 2, 0, 7)
        Me.TipoZoom._ARK_Path = "C:\Mis documentos\bienes.xml"
        Me.TipoZoom._ARK_PuedoBorrar = False
        Me.TipoZoom._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.RadioButton
        Me.TipoZoom._ARK_UsarClavesRegistro = False
        Me.TipoZoom._ARK_Varias_Fuentes = False
        Me.TipoZoom.AutoScroll = True
        Me.TipoZoom.Location = New System.Drawing.Point(51, 57)
        Me.TipoZoom.Name = "TipoZoom"
        Me.TipoZoom.Size = New System.Drawing.Size(181, 144)
        Me.TipoZoom.TabIndex = 12
        Me.TipoZoom.Tag = ""
        '
        'Idiomas1
        '
        Me.Idiomas1.BackgroundImage = CType(resources.GetObject("Idiomas1.BackgroundImage"), System.Drawing.Image)
        Me.Idiomas1.Location = New System.Drawing.Point(12, 317)
        Me.Idiomas1.Name = "Idiomas1"
        Me.Idiomas1.Size = New System.Drawing.Size(20, 14)
        Me.Idiomas1.TabIndex = 9
        Me.Idiomas1.TabStop = False
        '
        'Acc_CambiarVista
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(508, 368)
        Me.Controls.Add(Me.Idiomas1)
        Me.Controls.Add(Me.GRUPO)
        Me.Name = "Acc_CambiarVista"
        Me.Text = "Vistas"
        Me.GRUPO.ResumeLayout(False)
        Me.GRUPO.PerformLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GRUPO As System.Windows.Forms.GroupBox
    Friend WithEvents NombreVista As EvteTro.CasillaTexto
    Friend WithEvents Ventana2 As EvteTro.CasillaTexto
    Friend WithEvents Ventana1 As EvteTro.CasillaTexto
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TipoZoom As EvteTro.PanelOpciones
    Friend WithEvents LabelMensaje1 As EvteTro.LabelMensaje
    Friend WithEvents Idiomas1 As EvteTro.Idiomas
End Class
