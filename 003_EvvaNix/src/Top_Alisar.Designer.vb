<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Top_Alisar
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Top_Alisar))
        Me.BarraEstado1 = New EvteTro.BarraEstado
        Me.BandaSuperior1 = New EvteTro.BandaSuperior
        Me.Idiomas1 = New EvteTro.Idiomas(Me.components)
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Eliminar = New EvteTro.CtlCheckBox
        Me.LabelMensaje1 = New EvteTro.LabelMensaje
        Me.AnguloAlisar = New EvteTro.CasillaTexto
        Me.LabelMensaje2 = New EvteTro.LabelMensaje
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Almacen1 = New EvteTro.Almacen
        Me.BandaSuperior1.SuspendLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarraEstado1
        '
        Me.BarraEstado1._ARK_checkProteccion = False
        Me.BarraEstado1._ARK_Proteccion = ""
        Me.BarraEstado1._ARK_ShowNameProgram = False
        Me.BarraEstado1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BarraEstado1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarraEstado1.Location = New System.Drawing.Point(100, 453)
        Me.BarraEstado1.Name = "BarraEstado1"
        Me.BarraEstado1.Size = New System.Drawing.Size(418, 21)
        Me.BarraEstado1.SizingGrip = True
        Me.BarraEstado1.TabIndex = 7
        '
        'BandaSuperior1
        '
        Me.BandaSuperior1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.BandaSuperior1.BackColor2 = System.Drawing.SystemColors.Control
        Me.BandaSuperior1.ColorSubTitulo = System.Drawing.Color.Gray
        Me.BandaSuperior1.ColorTitulo = System.Drawing.Color.LightGray
        Me.BandaSuperior1.Controls.Add(Me.Idiomas1)
        Me.BandaSuperior1.Descripcion = "Alisar"
        Me.BandaSuperior1.Dock = System.Windows.Forms.DockStyle.Left
        Me.BandaSuperior1.FuenteSubTitulo = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.BandaSuperior1.FuenteTitulo = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandaSuperior1.GradientMode = EvteTro.BandaSuperior.LinearGradientMode.Vertical
        Me.BandaSuperior1.ImagenLateral = CType(resources.GetObject("BandaSuperior1.ImagenLateral"), System.Drawing.Image)
        Me.BandaSuperior1.Location = New System.Drawing.Point(0, 0)
        Me.BandaSuperior1.MargenX = 20.0!
        Me.BandaSuperior1.Margin = New System.Windows.Forms.Padding(0)
        Me.BandaSuperior1.Name = "BandaSuperior1"
        Me.BandaSuperior1.Orientacion = EvteTro.BandaSuperior.Orientado.Vertical
        Me.BandaSuperior1.SituacionImagenes = New System.Drawing.Point(0, 0)
        Me.BandaSuperior1.Size = New System.Drawing.Size(100, 474)
        Me.BandaSuperior1.TabIndex = 6
        Me.BandaSuperior1.Titulo = "Herramientas" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Corte"
        '
        'Idiomas1
        '
        Me.Idiomas1.BackgroundImage = CType(resources.GetObject("Idiomas1.BackgroundImage"), System.Drawing.Image)
        Me.Idiomas1.Location = New System.Drawing.Point(17, 10)
        Me.Idiomas1.Name = "Idiomas1"
        Me.Idiomas1.Size = New System.Drawing.Size(20, 14)
        Me.Idiomas1.TabIndex = 0
        Me.Idiomas1.TabStop = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Eliminar)
        Me.GroupBox4.Controls.Add(Me.LabelMensaje1)
        Me.GroupBox4.Controls.Add(Me.AnguloAlisar)
        Me.GroupBox4.Controls.Add(Me.LabelMensaje2)
        Me.GroupBox4.Controls.Add(Me.PictureBox1)
        Me.GroupBox4.Location = New System.Drawing.Point(108, 46)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(398, 389)
        Me.GroupBox4.TabIndex = 12
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Box_Alisar"
        '
        'Eliminar
        '
        Me.Eliminar._ARK_Varias_Fuentes = False
        Me.Eliminar.AutoSize = True
        Me.Eliminar.Location = New System.Drawing.Point(51, 353)
        Me.Eliminar.Name = "Eliminar"
        Me.Eliminar.Size = New System.Drawing.Size(310, 17)
        Me.Eliminar.TabIndex = 36
        Me.Eliminar.Text = "Eliminar puntos sin ángulo en varias rodillas si está activa"
        Me.Eliminar.UseVisualStyleBackColor = True
        '
        'LabelMensaje1
        '
        Me.LabelMensaje1._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Cuadrado
        Me.LabelMensaje1._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Tip_Fondo_Luz_y_Titulo
        Me.LabelMensaje1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje1.FlatAppearance.BorderSize = 0
        Me.LabelMensaje1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje1.Image = CType(resources.GetObject("LabelMensaje1.Image"), System.Drawing.Image)
        Me.LabelMensaje1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelMensaje1.Location = New System.Drawing.Point(81, 281)
        Me.LabelMensaje1.Name = "LabelMensaje1"
        Me.LabelMensaje1.Size = New System.Drawing.Size(248, 27)
        Me.LabelMensaje1.TabIndex = 35
        Me.LabelMensaje1.Text = "Ángulo de alisado en grados"
        Me.LabelMensaje1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelMensaje1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LabelMensaje1.UseVisualStyleBackColor = True
        '
        'AnguloAlisar
        '
        Me.AnguloAlisar._ARK_IncrementoSlider = 0.1!
        Me.AnguloAlisar._ARK_MaximunValue = 0!
        Me.AnguloAlisar._ARK_MinimunValue = 0!
        Me.AnguloAlisar._ARK_Numero_Decimales = 2
        Me.AnguloAlisar._ARK_Slider = False
        Me.AnguloAlisar._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Numerico_Decimales
        Me.AnguloAlisar._ARK_Varias_Fuentes = False
        Me.AnguloAlisar.Location = New System.Drawing.Point(138, 223)
        Me.AnguloAlisar.Name = "AnguloAlisar"
        Me.AnguloAlisar.Size = New System.Drawing.Size(40, 20)
        Me.AnguloAlisar.TabIndex = 34
        Me.AnguloAlisar.Text = "0.0"
        '
        'LabelMensaje2
        '
        Me.LabelMensaje2._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Superior_izquierda
        Me.LabelMensaje2._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Tip_Fondo_Luz_y_Titulo
        Me.LabelMensaje2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje2.FlatAppearance.BorderSize = 0
        Me.LabelMensaje2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje2.Image = CType(resources.GetObject("LabelMensaje2.Image"), System.Drawing.Image)
        Me.LabelMensaje2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje2.Location = New System.Drawing.Point(18, 19)
        Me.LabelMensaje2.Name = "LabelMensaje2"
        Me.LabelMensaje2.Size = New System.Drawing.Size(363, 143)
        Me.LabelMensaje2.TabIndex = 32
        Me.LabelMensaje2.Text = resources.GetString("LabelMensaje2.Text")
        Me.LabelMensaje2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LabelMensaje2.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(51, 168)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(305, 166)
        Me.PictureBox1.TabIndex = 33
        Me.PictureBox1.TabStop = False
        '
        'Almacen1
        '
        Me.Almacen1._ARK_Almacen = "Top_Alisar"
        Me.Almacen1._ARK_AlmacenGeneral = Nothing
        Me.Almacen1._ARK_Automatico = True
        Me.Almacen1._ARK_BotonBorrar = True
        Me.Almacen1._ARK_BotonBorrarGeneral = False
        Me.Almacen1._ARK_BotonExportar = False
        Me.Almacen1._ARK_BotonGuardar = True
        Me.Almacen1._ARK_BotonImportar = False
        Me.Almacen1._ARK_BotonResetear = True
        Me.Almacen1._ARK_DirRegistro = "PrintRoom.Printables.Ajustes"
        Me.Almacen1._ARK_DirRegistroGeneral = "PrintRoom.Ajustes_Ventanas"
        Me.Almacen1._ARK_GuardarAutomatico = True
        Me.Almacen1._ARK_MensajeActualizar = True
        Me.Almacen1._ARK_ModoListBox = False
        Me.Almacen1._ARK_Titular = "Printables_Ajustes"
        Me.Almacen1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Almacen1.AutoSize = True
        Me.Almacen1.Location = New System.Drawing.Point(147, 7)
        Me.Almacen1.Margin = New System.Windows.Forms.Padding(2)
        Me.Almacen1.Name = "Almacen1"
        Me.Almacen1.Size = New System.Drawing.Size(358, 25)
        Me.Almacen1.TabIndex = 13
        '
        'Top_Alisar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(518, 474)
        Me.Controls.Add(Me.Almacen1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.BarraEstado1)
        Me.Controls.Add(Me.BandaSuperior1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MinimumSize = New System.Drawing.Size(534, 508)
        Me.Name = "Top_Alisar"
        Me.Text = "Top_Alisar"
        Me.BandaSuperior1.ResumeLayout(False)
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarraEstado1 As EvteTro.BarraEstado
    Friend WithEvents BandaSuperior1 As EvteTro.BandaSuperior
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents AnguloAlisar As EvteTro.CasillaTexto
    Friend WithEvents LabelMensaje2 As EvteTro.LabelMensaje
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelMensaje1 As EvteTro.LabelMensaje
    Friend WithEvents Eliminar As EvteTro.CtlCheckBox
    Friend WithEvents Idiomas1 As EvteTro.Idiomas
    Friend WithEvents Almacen1 As EvteTro.Almacen
End Class
