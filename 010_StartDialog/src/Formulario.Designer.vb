<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Formulario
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Formulario))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.BarraEstado1 = New EvteTro.BarraEstado
        Me.GirarEjes = New EvteTro.LabelMensaje
        Me.DefZ = New EvteTro.LabelMensaje
        Me.DefY = New EvteTro.LabelMensaje
        Me.DefX = New EvteTro.LabelMensaje
        Me.decimales = New EvteTro.PanelOpciones
        Me.x = New EvteTro.CasillaTexto
        Me.y = New EvteTro.CasillaTexto
        Me.z = New EvteTro.CasillaTexto
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GirarEjes)
        Me.GroupBox1.Controls.Add(Me.DefZ)
        Me.GroupBox1.Controls.Add(Me.DefY)
        Me.GroupBox1.Controls.Add(Me.DefX)
        Me.GroupBox1.Controls.Add(Me.decimales)
        Me.GroupBox1.Controls.Add(Me.x)
        Me.GroupBox1.Controls.Add(Me.y)
        Me.GroupBox1.Controls.Add(Me.z)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Location = New System.Drawing.Point(2, 2)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(262, 205)
        Me.GroupBox1.TabIndex = 22
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Datos Comunes"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 127)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Girar Ejes 2 Puntos :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 25)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "X :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(14, 58)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(17, 13)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Y :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(14, 91)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 13)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Z :"
        '
        'BarraEstado1
        '
        Me.BarraEstado1._ARK_checkProteccion = True
        Me.BarraEstado1._ARK_Proteccion = "Proteccion de Lectura no Concedida."
        Me.BarraEstado1._ARK_ShowNameProgram = False
        Me.BarraEstado1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BarraEstado1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarraEstado1.Location = New System.Drawing.Point(0, 220)
        Me.BarraEstado1.Name = "BarraEstado1"
        Me.BarraEstado1.Size = New System.Drawing.Size(270, 21)
        Me.BarraEstado1.SizingGrip = True
        Me.BarraEstado1.TabIndex = 24
        '
        'GirarEjes
        '
        Me.GirarEjes._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Boton_Rectangular
        Me.GirarEjes._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Borde_Telvovik
        Me.GirarEjes.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GirarEjes.Cursor = System.Windows.Forms.Cursors.Default
        Me.GirarEjes.Image = CType(resources.GetObject("GirarEjes.Image"), System.Drawing.Image)
        Me.GirarEjes.Location = New System.Drawing.Point(17, 165)
        Me.GirarEjes.Name = "GirarEjes"
        Me.GirarEjes.Size = New System.Drawing.Size(230, 25)
        Me.GirarEjes.TabIndex = 27
        Me.GirarEjes.Text = "Definir Angulo"
        Me.GirarEjes.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.GirarEjes.UseVisualStyleBackColor = True
        '
        'DefZ
        '
        Me.DefZ._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Boton_Rectangular
        Me.DefZ._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Borde_Telvovik
        Me.DefZ.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.DefZ.Cursor = System.Windows.Forms.Cursors.Default
        Me.DefZ.Image = CType(resources.GetObject("DefZ.Image"), System.Drawing.Image)
        Me.DefZ.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DefZ.Location = New System.Drawing.Point(99, 85)
        Me.DefZ.Name = "DefZ"
        Me.DefZ.Size = New System.Drawing.Size(148, 24)
        Me.DefZ.TabIndex = 26
        Me.DefZ.Text = "Definir Angulo Z"
        Me.DefZ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DefZ.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.DefZ.UseVisualStyleBackColor = True
        '
        'DefY
        '
        Me.DefY._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Boton_Rectangular
        Me.DefY._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Borde_Telvovik
        Me.DefY.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.DefY.Cursor = System.Windows.Forms.Cursors.Default
        Me.DefY.Image = CType(resources.GetObject("DefY.Image"), System.Drawing.Image)
        Me.DefY.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DefY.Location = New System.Drawing.Point(99, 52)
        Me.DefY.Name = "DefY"
        Me.DefY.Size = New System.Drawing.Size(148, 24)
        Me.DefY.TabIndex = 25
        Me.DefY.Text = "Definir Angulo Y"
        Me.DefY.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DefY.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.DefY.UseVisualStyleBackColor = True
        '
        'DefX
        '
        Me.DefX._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Boton_Rectangular
        Me.DefX._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Borde_Telvovik
        Me.DefX.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.DefX.Cursor = System.Windows.Forms.Cursors.Default
        Me.DefX.Image = CType(resources.GetObject("DefX.Image"), System.Drawing.Image)
        Me.DefX.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DefX.Location = New System.Drawing.Point(99, 20)
        Me.DefX.Name = "DefX"
        Me.DefX.Size = New System.Drawing.Size(148, 24)
        Me.DefX.TabIndex = 24
        Me.DefX.Text = "Definir Angulo X"
        Me.DefX.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DefX.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.DefX.UseVisualStyleBackColor = True
        '
        'decimales
        '
        Me.decimales._ARK_MultiSelect = False
        Me.decimales._ARK_Ordenar = False
        Me.decimales._ARK_Origen = EvteTro.PanelOpciones.Origen.Manual
        Me.decimales._ARK_padding = New System.Windows.Forms.Padding(0)
        Me.decimales._ARK_Path = "E,F,G,H"
        Me.decimales._ARK_PuedoBorrar = False
        Me.decimales._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.cuadrado
        Me.decimales._ARK_UsarClavesRegistro = False
        Me.decimales._ARK_Varias_Fuentes = False
        Me.decimales.Location = New System.Drawing.Point(130, 122)
        Me.decimales.Margin = New System.Windows.Forms.Padding(2)
        Me.decimales.Name = "decimales"
        Me.decimales.Size = New System.Drawing.Size(117, 25)
        Me.decimales.TabIndex = 20
        Me.decimales.Tag = ""
        '
        'x
        '
        Me.x._ARK_IncrementoSlider = 0.1!
        Me.x._ARK_MaximunValue = 0.0!
        Me.x._ARK_MinimunValue = 0.0!
        Me.x._ARK_Numero_Decimales = 2
        Me.x._ARK_Slider = False
        Me.x._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Numerico
        Me.x._ARK_Varias_Fuentes = False
        Me.x.Location = New System.Drawing.Point(34, 23)
        Me.x.Margin = New System.Windows.Forms.Padding(2)
        Me.x.Name = "x"
        Me.x.Size = New System.Drawing.Size(58, 20)
        Me.x.TabIndex = 1
        Me.x.Text = ""
        '
        'y
        '
        Me.y._ARK_IncrementoSlider = 0.1!
        Me.y._ARK_MaximunValue = 0.0!
        Me.y._ARK_MinimunValue = 0.0!
        Me.y._ARK_Numero_Decimales = 2
        Me.y._ARK_Slider = False
        Me.y._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Numerico
        Me.y._ARK_Varias_Fuentes = False
        Me.y.Location = New System.Drawing.Point(34, 56)
        Me.y.Margin = New System.Windows.Forms.Padding(2)
        Me.y.Name = "y"
        Me.y.Size = New System.Drawing.Size(58, 20)
        Me.y.TabIndex = 2
        Me.y.Text = ""
        '
        'z
        '
        Me.z._ARK_IncrementoSlider = 0.1!
        Me.z._ARK_MaximunValue = 0.0!
        Me.z._ARK_MinimunValue = 0.0!
        Me.z._ARK_Numero_Decimales = 2
        Me.z._ARK_Slider = False
        Me.z._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Numerico
        Me.z._ARK_Varias_Fuentes = False
        Me.z.Location = New System.Drawing.Point(34, 89)
        Me.z.Margin = New System.Windows.Forms.Padding(2)
        Me.z.Name = "z"
        Me.z.Size = New System.Drawing.Size(58, 20)
        Me.z.TabIndex = 3
        Me.z.Text = ""
        '
        'Formulario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(270, 241)
        Me.ControlBox = False
        Me.Controls.Add(Me.BarraEstado1)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "Formulario"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents decimales As EvteTro.PanelOpciones
    Friend WithEvents x As EvteTro.CasillaTexto
    Friend WithEvents y As EvteTro.CasillaTexto
    Friend WithEvents z As EvteTro.CasillaTexto
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DefX As EvteTro.LabelMensaje
    Friend WithEvents DefY As EvteTro.LabelMensaje
    Friend WithEvents DefZ As EvteTro.LabelMensaje
    Friend WithEvents GirarEjes As EvteTro.LabelMensaje
    Friend WithEvents BarraEstado1 As EvteTro.BarraEstado
End Class
