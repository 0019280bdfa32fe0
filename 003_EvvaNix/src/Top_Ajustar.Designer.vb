<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Top_Ajustar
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Top_Ajustar))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.PanelCapa = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.PanelRadio = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Almacen1 = New EvteTro.Almacen
        Me.capa = New EvteTro.CasillaTexto
        Me.diametro = New EvteTro.CasillaTexto
        Me.Remarcar = New EvteTro.CtlCheckBox
        Me.Precision = New EvteTro.CasillaTexto
        Me.LabelMensaje2 = New EvteTro.LabelMensaje
        Me.Operacion = New EvteTro.PanelOpciones
        Me.LabelMensaje1 = New EvteTro.LabelMensaje
        Me.LabelMensaje3 = New EvteTro.LabelMensaje
        Me.Entidades = New EvteTro.PanelOpciones
        Me.BarraEstado1 = New EvteTro.BarraEstado
        Me.BandaSuperior1 = New EvteTro.BandaSuperior
        Me.Idiomas1 = New EvteTro.Idiomas(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.PanelCapa.SuspendLayout()
        Me.PanelRadio.SuspendLayout()
        Me.BandaSuperior1.SuspendLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LabelMensaje3)
        Me.GroupBox1.Controls.Add(Me.Entidades)
        Me.GroupBox1.Location = New System.Drawing.Point(111, 38)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(494, 106)
        Me.GroupBox1.TabIndex = 35
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Identificador matematico de Almacen"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Operacion)
        Me.GroupBox2.Controls.Add(Me.LabelMensaje1)
        Me.GroupBox2.Location = New System.Drawing.Point(111, 150)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(494, 140)
        Me.GroupBox2.TabIndex = 36
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Tipo de bloque de importacion"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.Precision)
        Me.GroupBox3.Controls.Add(Me.LabelMensaje2)
        Me.GroupBox3.Location = New System.Drawing.Point(111, 303)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(493, 109)
        Me.GroupBox3.TabIndex = 37
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Importar como bolt"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(83, 81)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 13)
        Me.Label1.TabIndex = 44
        Me.Label1.Text = "Precision de los datos alfanuméricos"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.PanelCapa)
        Me.GroupBox4.Controls.Add(Me.PanelRadio)
        Me.GroupBox4.Controls.Add(Me.Remarcar)
        Me.GroupBox4.Location = New System.Drawing.Point(111, 418)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(493, 100)
        Me.GroupBox4.TabIndex = 38
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Importar multicapa"
        '
        'PanelCapa
        '
        Me.PanelCapa.Controls.Add(Me.Label2)
        Me.PanelCapa.Controls.Add(Me.capa)
        Me.PanelCapa.Location = New System.Drawing.Point(25, 55)
        Me.PanelCapa.Name = "PanelCapa"
        Me.PanelCapa.Size = New System.Drawing.Size(438, 37)
        Me.PanelCapa.TabIndex = 52
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(151, 13)
        Me.Label2.TabIndex = 46
        Me.Label2.Text = "regla de importacion multijumbo"
        '
        'PanelRadio
        '
        Me.PanelRadio.Controls.Add(Me.Label4)
        Me.PanelRadio.Controls.Add(Me.diametro)
        Me.PanelRadio.Location = New System.Drawing.Point(303, 20)
        Me.PanelRadio.Name = "PanelRadio"
        Me.PanelRadio.Size = New System.Drawing.Size(152, 41)
        Me.PanelRadio.TabIndex = 51
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(53, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 13)
        Me.Label4.TabIndex = 49
        Me.Label4.Text = "Ancho controles"
        '
        'Almacen1
        '
        Me.Almacen1._ARK_Almacen = "Capas"
        Me.Almacen1._ARK_AlmacenGeneral = Nothing
        Me.Almacen1._ARK_Automatico = True
        Me.Almacen1._ARK_BotonBorrar = True
        Me.Almacen1._ARK_BotonBorrarGeneral = False
        Me.Almacen1._ARK_BotonExportar = False
        Me.Almacen1._ARK_BotonGuardar = True
        Me.Almacen1._ARK_BotonImportar = False
        Me.Almacen1._ARK_BotonResetear = True
        Me.Almacen1._ARK_DirRegistro = "SOFTWARE\CALDATO\27\2\Capas\"
        Me.Almacen1._ARK_DirRegistroGeneral = "SOFTWARE\CALDATO\27\2\"
        Me.Almacen1._ARK_GuardarAutomatico = True
        Me.Almacen1._ARK_MensajeActualizar = True
        Me.Almacen1._ARK_ModoListBox = False
        Me.Almacen1._ARK_Titular = "Capa de dibujo :"
        Me.Almacen1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Almacen1.AutoSize = True
        Me.Almacen1.Location = New System.Drawing.Point(200, 4)
        Me.Almacen1.Margin = New System.Windows.Forms.Padding(2)
        Me.Almacen1.Name = "Almacen1"
        Me.Almacen1.Size = New System.Drawing.Size(406, 28)
        Me.Almacen1.TabIndex = 39
        '
        'capa
        '
        Me.capa._ARK_IncrementoSlider = 0.1!
        Me.capa._ARK_MaximunValue = 0.0!
        Me.capa._ARK_MinimunValue = 0.0!
        Me.capa._ARK_Numero_Decimales = 4
        Me.capa._ARK_Slider = False
        Me.capa._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Cadena
        Me.capa._ARK_Varias_Fuentes = False
        Me.capa.Location = New System.Drawing.Point(167, 6)
        Me.capa.Name = "capa"
        Me.capa.Size = New System.Drawing.Size(264, 20)
        Me.capa.TabIndex = 45
        Me.capa.Text = "Capa que dibujamos la multicapa"
        '
        'diametro
        '
        Me.diametro._ARK_IncrementoSlider = 0.1!
        Me.diametro._ARK_MaximunValue = 0.0!
        Me.diametro._ARK_MinimunValue = 0.0!
        Me.diametro._ARK_Numero_Decimales = 2
        Me.diametro._ARK_Slider = False
        Me.diametro._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.NumeroDecimal
        Me.diametro._ARK_Varias_Fuentes = False
        Me.diametro.Location = New System.Drawing.Point(6, 9)
        Me.diametro.Name = "diametro"
        Me.diametro.Size = New System.Drawing.Size(41, 20)
        Me.diametro.TabIndex = 48
        Me.diametro.Text = "26"
        '
        'Remarcar
        '
        Me.Remarcar._ARK_Varias_Fuentes = False
        Me.Remarcar.AutoSize = True
        Me.Remarcar.Location = New System.Drawing.Point(16, 31)
        Me.Remarcar.Name = "Remarcar"
        Me.Remarcar.Size = New System.Drawing.Size(291, 17)
        Me.Remarcar.TabIndex = 50
        Me.Remarcar.Text = "Remarcar el titulo por pulgada (usar comas para separar)"
        Me.Remarcar.UseVisualStyleBackColor = True
        '
        'Precision
        '
        Me.Precision._ARK_IncrementoSlider = 0.1!
        Me.Precision._ARK_MaximunValue = 0.0!
        Me.Precision._ARK_MinimunValue = 0.0!
        Me.Precision._ARK_Numero_Decimales = 4
        Me.Precision._ARK_Slider = False
        Me.Precision._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.NumeroDecimal
        Me.Precision._ARK_Varias_Fuentes = False
        Me.Precision.Location = New System.Drawing.Point(289, 78)
        Me.Precision.Name = "Precision"
        Me.Precision.Size = New System.Drawing.Size(41, 20)
        Me.Precision.TabIndex = 43
        Me.Precision.Text = "0.001"
        '
        'LabelMensaje2
        '
        Me.LabelMensaje2._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Redonda
        Me.LabelMensaje2._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Adelante
        Me.LabelMensaje2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje2.FlatAppearance.BorderSize = 0
        Me.LabelMensaje2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje2.Image = CType(resources.GetObject("LabelMensaje2.Image"), System.Drawing.Image)
        Me.LabelMensaje2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje2.Location = New System.Drawing.Point(16, 19)
        Me.LabelMensaje2.Name = "LabelMensaje2"
        Me.LabelMensaje2.Size = New System.Drawing.Size(457, 59)
        Me.LabelMensaje2.TabIndex = 42
        Me.LabelMensaje2.Text = "Nota operadores matematicos en dxf :" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "adición -s" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "restar +s" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "v" & _
            "iceversa -v" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "multiplicación -v" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "division -v" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.LabelMensaje2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LabelMensaje2.UseVisualStyleBackColor = True
        '
        'Operacion
        '
        Me.Operacion._ARK_AnchoControles = 300
        Me.Operacion._ARK_MultiSelect = False
        Me.Operacion._ARK_Ordenar = False
        Me.Operacion._ARK_Origen = EvteTro.PanelOpciones.Origen.Automatico
        Me.Operacion._ARK_padding = New System.Windows.Forms.Padding(0)
        Me.Operacion._ARK_Path = "Operaciones matematicas"
        Me.Operacion._ARK_PuedoBorrar = False
        Me.Operacion._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.Texto
        Me.Operacion._ARK_UsarClavesRegistro = False
        Me.Operacion._ARK_Varias_Fuentes = False
        Me.Operacion.AutoScroll = True
        Me.Operacion.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.Operacion.Location = New System.Drawing.Point(43, 62)
        Me.Operacion.Margin = New System.Windows.Forms.Padding(2)
        Me.Operacion.Name = "Operacion"
        Me.Operacion.Size = New System.Drawing.Size(413, 60)
        Me.Operacion.TabIndex = 42
        Me.Operacion.Tag = ""
        '
        'LabelMensaje1
        '
        Me.LabelMensaje1._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Redonda
        Me.LabelMensaje1._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Adelante
        Me.LabelMensaje1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje1.FlatAppearance.BorderSize = 0
        Me.LabelMensaje1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje1.Image = CType(resources.GetObject("LabelMensaje1.Image"), System.Drawing.Image)
        Me.LabelMensaje1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje1.Location = New System.Drawing.Point(16, 28)
        Me.LabelMensaje1.Name = "LabelMensaje1"
        Me.LabelMensaje1.Size = New System.Drawing.Size(472, 29)
        Me.LabelMensaje1.TabIndex = 41
        Me.LabelMensaje1.Text = "Nota los bloque de un punto seran sustituidos por polilineas para diferenciar con" & _
            " los puntos de replanteo"
        Me.LabelMensaje1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LabelMensaje1.UseVisualStyleBackColor = True
        '
        'LabelMensaje3
        '
        Me.LabelMensaje3._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Redonda
        Me.LabelMensaje3._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Adelante
        Me.LabelMensaje3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje3.FlatAppearance.BorderSize = 0
        Me.LabelMensaje3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje3.Image = CType(resources.GetObject("LabelMensaje3.Image"), System.Drawing.Image)
        Me.LabelMensaje3.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje3.Location = New System.Drawing.Point(16, 28)
        Me.LabelMensaje3.Name = "LabelMensaje3"
        Me.LabelMensaje3.Size = New System.Drawing.Size(472, 36)
        Me.LabelMensaje3.TabIndex = 40
        Me.LabelMensaje3.Text = "Nota por defecto los datos alfanuméricos se importan como numéricos, con punto in" & _
            "cluido. (Puedes, ajustar la precisíon a $500, para aumentar la cifra significativ" & _
            "a)"
        Me.LabelMensaje3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LabelMensaje3.UseVisualStyleBackColor = True
        '
        'Entidades
        '
        Me.Entidades._ARK_AnchoControles = 300
        Me.Entidades._ARK_MultiSelect = False
        Me.Entidades._ARK_Ordenar = False
        Me.Entidades._ARK_Origen = EvteTro.PanelOpciones.Origen.Automatico
        Me.Entidades._ARK_padding = New System.Windows.Forms.Padding(0, 0, 10, 5)
        Me.Entidades._ARK_Path = "Entidades dxf"
        Me.Entidades._ARK_PuedoBorrar = False
        Me.Entidades._ARK_UsarClavesRegistro = False
        Me.Entidades._ARK_Varias_Fuentes = False
        Me.Entidades.AutoScroll = True
        Me.Entidades.Location = New System.Drawing.Point(43, 69)
        Me.Entidades.Margin = New System.Windows.Forms.Padding(2)
        Me.Entidades.Name = "Entidades"
        Me.Entidades.Size = New System.Drawing.Size(427, 24)
        Me.Entidades.TabIndex = 34
        Me.Entidades.Tag = ""
        '
        'BarraEstado1
        '
        Me.BarraEstado1._ARK_checkProteccion = False
        Me.BarraEstado1._ARK_Proteccion = ""
        Me.BarraEstado1._ARK_ShowNameProgram = False
        Me.BarraEstado1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BarraEstado1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarraEstado1.Location = New System.Drawing.Point(100, 536)
        Me.BarraEstado1.Name = "BarraEstado1"
        Me.BarraEstado1.Size = New System.Drawing.Size(517, 21)
        Me.BarraEstado1.SizingGrip = True
        Me.BarraEstado1.TabIndex = 9
        '
        'BandaSuperior1
        '
        Me.BandaSuperior1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.BandaSuperior1.BackColor2 = System.Drawing.SystemColors.Control
        Me.BandaSuperior1.ColorSubTitulo = System.Drawing.Color.Gray
        Me.BandaSuperior1.ColorTitulo = System.Drawing.Color.LightGray
        Me.BandaSuperior1.Controls.Add(Me.Idiomas1)
        Me.BandaSuperior1.Descripcion = "titulo1"
        Me.BandaSuperior1.Dock = System.Windows.Forms.DockStyle.Left
        Me.BandaSuperior1.FuenteSubTitulo = New System.Drawing.Font("Arial", 10.0!)
        Me.BandaSuperior1.FuenteTitulo = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandaSuperior1.GradientMode = EvteTro.BandaSuperior.LinearGradientMode.Horizontal
        Me.BandaSuperior1.ImagenLateral = CType(resources.GetObject("BandaSuperior1.ImagenLateral"), System.Drawing.Image)
        Me.BandaSuperior1.Location = New System.Drawing.Point(0, 0)
        Me.BandaSuperior1.MargenX = 20.0!
        Me.BandaSuperior1.Margin = New System.Windows.Forms.Padding(0)
        Me.BandaSuperior1.Name = "BandaSuperior1"
        Me.BandaSuperior1.Orientacion = EvteTro.BandaSuperior.Orientado.vertical
        Me.BandaSuperior1.SituacionImagenes = New System.Drawing.Point(0, 0)
        Me.BandaSuperior1.Size = New System.Drawing.Size(100, 557)
        Me.BandaSuperior1.TabIndex = 8
        Me.BandaSuperior1.Titulo = "Configuracion "
        '
        'Idiomas1
        '
        Me.Idiomas1.BackgroundImage = CType(resources.GetObject("Idiomas1.BackgroundImage"), System.Drawing.Image)
        Me.Idiomas1.Location = New System.Drawing.Point(10, 8)
        Me.Idiomas1.Name = "Idiomas1"
        Me.Idiomas1.Size = New System.Drawing.Size(20, 14)
        Me.Idiomas1.TabIndex = 0
        Me.Idiomas1.TabStop = False
        '
        'Top_Ajustar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(617, 557)
        Me.Controls.Add(Me.Almacen1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.BarraEstado1)
        Me.Controls.Add(Me.BandaSuperior1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MinimumSize = New System.Drawing.Size(633, 591)
        Me.Name = "Top_Ajustar"
        Me.Text = "Configracion"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.PanelCapa.ResumeLayout(False)
        Me.PanelCapa.PerformLayout()
        Me.PanelRadio.ResumeLayout(False)
        Me.PanelRadio.PerformLayout()
        Me.BandaSuperior1.ResumeLayout(False)
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarraEstado1 As EvteTro.BarraEstado
    Friend WithEvents BandaSuperior1 As EvteTro.BandaSuperior
    Friend WithEvents Entidades As EvteTro.PanelOpciones
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelMensaje3 As EvteTro.LabelMensaje
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Operacion As EvteTro.PanelOpciones
    Friend WithEvents LabelMensaje1 As EvteTro.LabelMensaje
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Precision As EvteTro.CasillaTexto
    Friend WithEvents LabelMensaje2 As EvteTro.LabelMensaje
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents PanelRadio As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents diametro As EvteTro.CasillaTexto
    Friend WithEvents Remarcar As EvteTro.CtlCheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents capa As EvteTro.CasillaTexto
    Friend WithEvents PanelCapa As System.Windows.Forms.Panel
    Friend WithEvents Idiomas1 As EvteTro.Idiomas
    Friend WithEvents Almacen1 As EvteTro.Almacen
End Class
