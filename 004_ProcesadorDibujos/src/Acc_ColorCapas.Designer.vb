<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Acc_ColorCapas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Acc_ColorCapas))
        Me.GRUPO = New System.Windows.Forms.GroupBox()
        Me.LabelMensaje2 = New EvteTro.LabelMensaje()
        Me.Modo = New EvteTro.PanelOpciones()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ListaCapas = New EvteTro.Propiedades()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.LabelMensaje1 = New EvteTro.LabelMensaje()
        Me.Idiomas1 = New EvteTro.Idiomas(Me.components)
        Me.GRUPO.SuspendLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GRUPO
        '
        Me.GRUPO.Controls.Add(Me.LabelMensaje2)
        Me.GRUPO.Controls.Add(Me.Modo)
        Me.GRUPO.Controls.Add(Me.Label1)
        Me.GRUPO.Controls.Add(Me.ListaCapas)
        Me.GRUPO.Controls.Add(Me.LabelMensaje1)
        Me.GRUPO.Location = New System.Drawing.Point(12, 12)
        Me.GRUPO.Name = "GRUPO"
        Me.GRUPO.Size = New System.Drawing.Size(640, 446)
        Me.GRUPO.TabIndex = 20
        Me.GRUPO.TabStop = False
        Me.GRUPO.Text = ";opciones de acceso css"
        '
        'LabelMensaje2
        '
        Me.LabelMensaje2._ARK_FormaControl = EvteTro.LabelMensaje.Forma.rectangleRoundedSide2D
        Me.LabelMensaje2._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Button
        Me.LabelMensaje2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje2.FlatAppearance.BorderSize = 0
        Me.LabelMensaje2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.LabelMensaje2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje2.Image = CType(resources.GetObject("LabelMensaje1.Image"), System.Drawing.Image)
        Me.LabelMensaje2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje2.Location = New System.Drawing.Point(45, 410)
        Me.LabelMensaje2.Name = "LabelMensaje1"
        Me.LabelMensaje2.Size = New System.Drawing.Size(584, 27)
        Me.LabelMensaje2.TabIndex = 29
        Me.LabelMensaje2.Text = ";opciones de color"
        Me.LabelMensaje2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LabelMensaje2.UseVisualStyleBackColor = True
        '
        'Modo
        '
        Me.Modo._ARK_AnchoControles = 200
        Me.Modo._ARK_MultiSelect = False
        Me.Modo._ARK_Ordenar = False
        Me.Modo._ARK_Origen = EvteTro.PanelOpciones.Origen.RegistroW
        Me.Modo._ARK_padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Modo._ARK_Path = ";pres;capas;filtro"
        Me.Modo._ARK_PuedoBorrar = False
        Me.Modo._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.CheckBox
        Me.Modo._ARK_UsarClavesRegistro = False
        Me.Modo._ARK_Varias_Fuentes = False
        Me.Modo.AutoScroll = True
        Me.Modo.Location = New System.Drawing.Point(45, 153)
        Me.Modo.Name = "Modo"
        Me.Modo.Size = New System.Drawing.Size(584, 63)
        Me.Modo.TabIndex = 28
        Me.Modo.Tag = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(42, 231)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(201, 13)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = ";elementos de la lista autocad\\indexados\\por\\nombre"
        '
        'ListaCapas
        '
        Me.ListaCapas._ARK_GloboGeneral = True
        Me.ListaCapas._ARK_Ordenar_Columnas = True
        Me.ListaCapas._Inf_Col = CType(resources.GetObject("ListaCapas._Inf_Col"), System.Collections.Generic.Dictionary(Of Integer, String))
        Me.ListaCapas._titulo_col = Nothing
        Me.ListaCapas.GridLines = True
        Me.ListaCapas.IsDrag = False
        Me.ListaCapas.IsDrop = False
        Me.ListaCapas.isDropSelf = False
        Me.ListaCapas.Location = New System.Drawing.Point(45, 247)
        Me.ListaCapas.Name = "ListaCapas"
        Me.ListaCapas.OwnerDraw = True
        Me.ListaCapas.Size = New System.Drawing.Size(584, 157)
        Me.ListaCapas.SmallImageList = Me.ImageList1
        Me.ListaCapas.TabIndex = 20
        Me.ListaCapas.UseCompatibleStateImageBehavior = False
        Me.ListaCapas.View = System.Windows.Forms.View.Details
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Globe_white_medium_18pxg.png")
        '
        'LabelMensaje1
        '
        Me.LabelMensaje1._ARK_FormaControl = EvteTro.LabelMensaje.Forma.rectangleRoundedSide2D
        Me.LabelMensaje1._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Button
        Me.LabelMensaje1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje1.FlatAppearance.BorderSize = 0
        Me.LabelMensaje1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.LabelMensaje1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje1.Image = CType(resources.GetObject("LabelMensaje2.Image"), System.Drawing.Image)
        Me.LabelMensaje1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje1.Location = New System.Drawing.Point(17, 28)
        Me.LabelMensaje1.Name = "LabelMensaje2"
        Me.LabelMensaje1.Size = New System.Drawing.Size(612, 119)
        Me.LabelMensaje1.TabIndex = 19
        Me.LabelMensaje1.Text = resources.GetString("LabelMensaje2.Text")
        Me.LabelMensaje1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LabelMensaje1.UseVisualStyleBackColor = True
        '
        'Idiomas1
        '
        Me.Idiomas1.BackgroundImage = CType(resources.GetObject("Idiomas1.BackgroundImage"), System.Drawing.Image)
        Me.Idiomas1.Location = New System.Drawing.Point(12, 464)
        Me.Idiomas1.Name = "Idiomas1"
        Me.Idiomas1.Size = New System.Drawing.Size(20, 14)
        Me.Idiomas1.TabIndex = 21
        Me.Idiomas1.TabStop = False
        '
        'Acc_ColorCapas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(697, 534)
        Me.Controls.Add(Me.Idiomas1)
        Me.Controls.Add(Me.GRUPO)
        Me.Name = ";Acc_ColorCapas"
        Me.Text = ";titulo"
        Me.GRUPO.ResumeLayout(False)
        Me.GRUPO.PerformLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LabelMensaje1 As EvteTro.LabelMensaje
    Friend WithEvents GRUPO As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListaCapas As EvteTro.Propiedades
    Friend WithEvents Modo As EvteTro.PanelOpciones
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents LabelMensaje2 As EvteTro.LabelMensaje
    Friend WithEvents Idiomas1 As EvteTro.Idiomas
End Class
