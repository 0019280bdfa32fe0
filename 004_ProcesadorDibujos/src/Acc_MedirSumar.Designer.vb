<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Acc_MedirSumar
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Acc_MedirSumar))
        Me.GRUPO = New System.Windows.Forms.GroupBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CasillaTexto1 = New EvteTro.CasillaTexto
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TodosDatos = New EvteTro.CasillaTexto
        Me.Listado = New EvteTro.Propiedades
        Me.Idiomas1 = New EvteTro.Idiomas(Me.components)
        Me.GRUPO.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GRUPO
        '
        Me.GRUPO.Controls.Add(Me.GroupBox1)
        Me.GRUPO.Controls.Add(Me.Label1)
        Me.GRUPO.Controls.Add(Me.TodosDatos)
        Me.GRUPO.Controls.Add(Me.Listado)
        Me.GRUPO.Location = New System.Drawing.Point(12, 12)
        Me.GRUPO.Name = "GRUPO"
        Me.GRUPO.Size = New System.Drawing.Size(673, 473)
        Me.GRUPO.TabIndex = 0
        Me.GRUPO.TabStop = False
        Me.GRUPO.Text = "Medidas"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.CasillaTexto1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(19, 358)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(637, 99)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Datos manuales"
        '
        'CasillaTexto1
        '
        Me.CasillaTexto1._ARK_IncrementoSlider = 0.1!
        Me.CasillaTexto1._ARK_MaximunValue = 0.0!
        Me.CasillaTexto1._ARK_MinimunValue = 0.0!
        Me.CasillaTexto1._ARK_Numero_Decimales = 2
        Me.CasillaTexto1._ARK_Slider = False
        Me.CasillaTexto1._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Numerico
        Me.CasillaTexto1._ARK_Varias_Fuentes = False
        Me.CasillaTexto1.Location = New System.Drawing.Point(194, 66)
        Me.CasillaTexto1.Name = "CasillaTexto1"
        Me.CasillaTexto1.Size = New System.Drawing.Size(425, 20)
        Me.CasillaTexto1.TabIndex = 4
        Me.CasillaTexto1.Text = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(19, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(154, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Sumar manualmente medida:"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(19, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(600, 32)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Añada el valor de la medida manualmente si es necesario añadir longitudes arbitra" & _
            "rias que no se miden en el plano."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(383, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "El Total Plano debe describir la sumatoria de longitudes del proyecto segun la med" & _
            "icion:"
        '
        'TodosDatos
        '
        Me.TodosDatos._ARK_IncrementoSlider = 0.1!
        Me.TodosDatos._ARK_MaximunValue = 0.0!
        Me.TodosDatos._ARK_MinimunValue = 0.0!
        Me.TodosDatos._ARK_Numero_Decimales = 2
        Me.TodosDatos._ARK_Slider = False
        Me.TodosDatos._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.ConDecimales
        Me.TodosDatos._ARK_Varias_Fuentes = False
        Me.TodosDatos.Location = New System.Drawing.Point(0, 453)
        Me.TodosDatos.Name = "TodosDatos"
        Me.TodosDatos.Size = New System.Drawing.Size(34, 20)
        Me.TodosDatos.TabIndex = 5
        Me.TodosDatos.Text = ""
        Me.TodosDatos.Visible = False
        '
        'Listado
        '
        Me.Listado._ARK_GloboGeneral = True
        Me.Listado._ARK_Ordenar_Columnas = True
        Me.Listado._Inf_Col = CType(resources.GetObject("Listado._Inf_Col"), System.Collections.Generic.Dictionary(Of Integer, String))
        Me.Listado._titulo_col = Nothing
        Me.Listado.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Listado.GridLines = True
        Me.Listado.IsDrag = False
        Me.Listado.IsDrop = False
        Me.Listado.isDropSelf = False
        Me.Listado.Location = New System.Drawing.Point(19, 50)
        Me.Listado.Name = "Listado"
        Me.Listado.OwnerDraw = True
        Me.Listado.Size = New System.Drawing.Size(637, 298)
        Me.Listado.TabIndex = 0
        Me.Listado.UseCompatibleStateImageBehavior = False
        Me.Listado.View = System.Windows.Forms.View.Details
        '
        'Idiomas1
        '
        Me.Idiomas1.BackgroundImage = CType(resources.GetObject("Idiomas1.BackgroundImage"), System.Drawing.Image)
        Me.Idiomas1.Location = New System.Drawing.Point(15, 491)
        Me.Idiomas1.Name = "Idiomas1"
        Me.Idiomas1.Size = New System.Drawing.Size(20, 14)
        Me.Idiomas1.TabIndex = 1
        Me.Idiomas1.TabStop = False
        '
        'Acc_MedirSumar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(759, 547)
        Me.Controls.Add(Me.Idiomas1)
        Me.Controls.Add(Me.GRUPO)
        Me.Name = "Acc_MedirSumar"
        Me.Text = "Acumular longitudes "
        Me.GRUPO.ResumeLayout(False)
        Me.GRUPO.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GRUPO As System.Windows.Forms.GroupBox
    Friend WithEvents Listado As EvteTro.Propiedades
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CasillaTexto1 As EvteTro.CasillaTexto
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TodosDatos As EvteTro.CasillaTexto
    Friend WithEvents Idiomas1 As EvteTro.Idiomas
End Class
