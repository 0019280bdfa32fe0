<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Acc_CatalogoBloques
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Acc_CatalogoBloques))
        Me.GRUPO = New System.Windows.Forms.GroupBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.añadirNombreDib = New EvteTro.CtlCheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Directorio = New EvteTro.CasillaTexto
        Me.PanelDuplicados = New System.Windows.Forms.GroupBox
        Me.LabelMensaje3 = New EvteTro.LabelMensaje
        Me.FormaDuplicados = New EvteTro.PanelOpciones
        Me.LabelMensaje2 = New EvteTro.LabelMensaje
        Me.LabelMensaje1 = New EvteTro.LabelMensaje
        Me.Idiomas1 = New EvteTro.Idiomas(Me.components)
        Me.GRUPO.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.PanelDuplicados.SuspendLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GRUPO
        '
        Me.GRUPO.Controls.Add(Me.GroupBox1)
        Me.GRUPO.Controls.Add(Me.LabelMensaje1)
        Me.GRUPO.Location = New System.Drawing.Point(12, 12)
        Me.GRUPO.Name = "GRUPO"
        Me.GRUPO.Size = New System.Drawing.Size(546, 422)
        Me.GRUPO.TabIndex = 0
        Me.GRUPO.TabStop = False
        Me.GRUPO.Text = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.añadirNombreDib)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Directorio)
        Me.GroupBox1.Controls.Add(Me.PanelDuplicados)
        Me.GroupBox1.Location = New System.Drawing.Point(27, 68)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(507, 339)
        Me.GroupBox1.TabIndex = 25
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = ""
        '
        'añadirNombreDib
        '
        Me.añadirNombreDib._ARK_Varias_Fuentes = False
        Me.añadirNombreDib.AutoSize = True
        Me.añadirNombreDib.Location = New System.Drawing.Point(18, 67)
        Me.añadirNombreDib.Name = "añadirNombreDib"
        Me.añadirNombreDib.Size = New System.Drawing.Size(458, 17)
        Me.añadirNombreDib.TabIndex = 25
        Me.añadirNombreDib.Text = ""
        Me.añadirNombreDib.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(129, 13)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = ""
        '
        'Directorio
        '
        Me.Directorio._ARK_IncrementoSlider = 0.1!
        Me.Directorio._ARK_MaximunValue = 0!
        Me.Directorio._ARK_MinimunValue = 0!
        Me.Directorio._ARK_Numero_Decimales = 2
        Me.Directorio._ARK_Slider = False
        Me.Directorio._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Texto
        Me.Directorio._ARK_Varias_Fuentes = False
        Me.Directorio.Location = New System.Drawing.Point(152, 32)
        Me.Directorio.Name = "Directorio"
        Me.Directorio.Size = New System.Drawing.Size(342, 20)
        Me.Directorio.TabIndex = 21
        Me.Directorio.Text = ""
        '
        'PanelDuplicados
        '
        Me.PanelDuplicados.Controls.Add(Me.LabelMensaje3)
        Me.PanelDuplicados.Controls.Add(Me.FormaDuplicados)
        Me.PanelDuplicados.Controls.Add(Me.LabelMensaje2)
        Me.PanelDuplicados.Location = New System.Drawing.Point(36, 102)
        Me.PanelDuplicados.Name = "PanelDuplicados"
        Me.PanelDuplicados.Size = New System.Drawing.Size(458, 222)
        Me.PanelDuplicados.TabIndex = 26
        Me.PanelDuplicados.TabStop = False
        Me.PanelDuplicados.Text = ""
        '
        'LabelMensaje3
        '
        Me.LabelMensaje3._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Resaltes
        Me.LabelMensaje3._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.ToolStripGradientBegin
        Me.LabelMensaje3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje3.FlatAppearance.BorderSize = 0
        Me.LabelMensaje3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.LabelMensaje3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje3.Image = CType(resources.GetObject("LabelMensaje3.Image"), System.Drawing.Image)
        Me.LabelMensaje3.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje3.Location = New System.Drawing.Point(43, 166)
        Me.LabelMensaje3.Name = "LabelMensaje3"
        Me.LabelMensaje3.Size = New System.Drawing.Size(379, 51)
        Me.LabelMensaje3.TabIndex = 28
        Me.LabelMensaje3.Text = ""
        Me.LabelMensaje3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LabelMensaje3.UseVisualStyleBackColor = True
        '
        'FormaDuplicados
        '
        Me.FormaDuplicados._ARK_AnchoControles = 200
        Me.FormaDuplicados._ARK_MultiSelect = False
        Me.FormaDuplicados._ARK_Ordenar = False
        Me.FormaDuplicados._ARK_Origen = EvteTro.PanelOpciones.Origen.Archivo
        Me.FormaDuplicados._ARK_padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.FormaDuplicados._ARK_Path = ""
        Me.FormaDuplicados._ARK_PuedoBorrar = False
        Me.FormaDuplicados._ARK_TipoLista = EvteTro.PanelOpciones.TiposLista.CheckBox
        Me.FormaDuplicados._ARK_UsarClavesRegistro = False
        Me.FormaDuplicados._ARK_Varias_Fuentes = False
        Me.FormaDuplicados.AutoScroll = True
        Me.FormaDuplicados.Location = New System.Drawing.Point(43, 100)
        Me.FormaDuplicados.Name = "FormaDuplicados"
        Me.FormaDuplicados.Size = New System.Drawing.Size(379, 63)
        Me.FormaDuplicados.TabIndex = 27
        Me.FormaDuplicados.Tag = ""
        '
        'LabelMensaje2
        '
        Me.LabelMensaje2._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Errores
        Me.LabelMensaje2._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.ToolStripGradientBegin
        Me.LabelMensaje2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje2.FlatAppearance.BorderSize = 0
        Me.LabelMensaje2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.LabelMensaje2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje2.Image = CType(resources.GetObject("LabelMensaje2.Image"), System.Drawing.Image)
        Me.LabelMensaje2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje2.Location = New System.Drawing.Point(18, 28)
        Me.LabelMensaje2.Name = "LabelMensaje2"
        Me.LabelMensaje2.Size = New System.Drawing.Size(422, 66)
        Me.LabelMensaje2.TabIndex = 25
        Me.LabelMensaje2.Text = resources.GetString("LabelMensaje2.Text")
        Me.LabelMensaje2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LabelMensaje2.UseVisualStyleBackColor = True
        '
        'LabelMensaje1
        '
        Me.LabelMensaje1._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Errores
        Me.LabelMensaje1._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.ToolStripGradientBegin
        Me.LabelMensaje1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LabelMensaje1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMensaje1.FlatAppearance.BorderSize = 0
        Me.LabelMensaje1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.LabelMensaje1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelMensaje1.Image = CType(resources.GetObject("LabelMensaje1.Image"), System.Drawing.Image)
        Me.LabelMensaje1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje1.Location = New System.Drawing.Point(16, 21)
        Me.LabelMensaje1.Name = "LabelMensaje1"
        Me.LabelMensaje1.Size = New System.Drawing.Size(505, 41)
        Me.LabelMensaje1.TabIndex = 18
        Me.LabelMensaje1.Text = ""
        Me.LabelMensaje1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelMensaje1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LabelMensaje1.UseVisualStyleBackColor = True
        '
        'Idiomas1
        '
        Me.Idiomas1.BackgroundImage = CType(resources.GetObject("Idiomas1.BackgroundImage"), System.Drawing.Image)
        Me.Idiomas1.Location = New System.Drawing.Point(12, 440)
        Me.Idiomas1.Name = "Idiomas1"
        Me.Idiomas1.Size = New System.Drawing.Size(20, 14)
        Me.Idiomas1.TabIndex = 9
        Me.Idiomas1.TabStop = False
        '
        'Acc_CatalogoBloques
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(668, 508)
        Me.Controls.Add(Me.Idiomas1)
        Me.Controls.Add(Me.GRUPO)
        Me.Name = "Acc_CatalogoBloques"
        Me.Text = ""
        Me.GRUPO.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.PanelDuplicados.ResumeLayout(False)
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GRUPO As System.Windows.Forms.GroupBox
    Friend WithEvents LabelMensaje1 As EvteTro.LabelMensaje
    Friend WithEvents PanelDuplicados As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Directorio As EvteTro.CasillaTexto
    Friend WithEvents LabelMensaje2 As EvteTro.LabelMensaje
    Friend WithEvents añadirNombreDib As EvteTro.CtlCheckBox
    Friend WithEvents FormaDuplicados As EvteTro.PanelOpciones
    Friend WithEvents LabelMensaje3 As EvteTro.LabelMensaje
    Friend WithEvents Idiomas1 As EvteTro.Idiomas
End Class
