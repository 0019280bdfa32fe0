<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Informando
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Informando))
        Me.BarraProgreso = New System.Windows.Forms.ProgressBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.Cancelar = New System.Windows.Forms.Button()
        Me.Informe = New EvteTro.Propiedades()
        Me.AutoCADvisible = New EvteTro.CtlCheckBox()
        Me.Idiomas1 = New EvteTro.Idiomas(Me.components)
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarraProgreso
        '
        Me.BarraProgreso.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BarraProgreso.Location = New System.Drawing.Point(127, 348)
        Me.BarraProgreso.Name = "BarraProgreso"
        Me.BarraProgreso.Size = New System.Drawing.Size(480, 26)
        Me.BarraProgreso.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.BarraProgreso.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 354)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 13)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Estado del proceso:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(169, 13)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Detalle de la operación realizada:"
        '
        'Imagenes
        '
        Me.Imagenes.ImageStream = CType(resources.GetObject("Imagenes.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Imagenes.TransparentColor = System.Drawing.Color.Transparent
        Me.Imagenes.Images.SetKeyName(0, "salir")
        Me.Imagenes.Images.SetKeyName(1, "ASW")
        Me.Imagenes.Images.SetKeyName(2, "error")
        '
        'Cancelar
        '
        Me.Cancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancelar.Location = New System.Drawing.Point(618, 348)
        Me.Cancelar.Name = "Cancelar"
        Me.Cancelar.Size = New System.Drawing.Size(78, 26)
        Me.Cancelar.TabIndex = 16
        Me.Cancelar.Text = "Cancelar"
        Me.Cancelar.UseVisualStyleBackColor = True
        '
        'Informe
        '
        Me.Informe._ARK_GloboGeneral = False
        Me.Informe._ARK_Ordenar_Columnas = False
        Me.Informe._Inf_Col = CType(resources.GetObject("Informe._Inf_Col"), System.Collections.Generic.Dictionary(Of Integer, String))
        Me.Informe._titulo_col = Nothing
        Me.Informe.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Informe.GridLines = True
        Me.Informe.IsDrag = False
        Me.Informe.IsDrop = False
        Me.Informe.isDropSelf = False
        Me.Informe.LargeImageList = Me.Imagenes
        Me.Informe.Location = New System.Drawing.Point(15, 28)
        Me.Informe.Name = "Informe"
        Me.Informe.OwnerDraw = True
        Me.Informe.Size = New System.Drawing.Size(681, 314)
        Me.Informe.SmallImageList = Me.Imagenes
        Me.Informe.StateImageList = Me.Imagenes
        Me.Informe.TabIndex = 14
        Me.Informe.UseCompatibleStateImageBehavior = False
        Me.Informe.View = System.Windows.Forms.View.Details
        '
        'AutoCADvisible
        '
        Me.AutoCADvisible._ARK_Varias_Fuentes = False
        Me.AutoCADvisible.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AutoCADvisible.AutoSize = True
        Me.AutoCADvisible.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.AutoCADvisible.Location = New System.Drawing.Point(403, 5)
        Me.AutoCADvisible.Name = "AutoCADvisible"
        Me.AutoCADvisible.Size = New System.Drawing.Size(293, 17)
        Me.AutoCADvisible.TabIndex = 17
        Me.AutoCADvisible.Text = "Mostrar autoCAD en segundo plano"
        Me.AutoCADvisible.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.AutoCADvisible.UseVisualStyleBackColor = True
        '
        'Idiomas1
        '
        Me.Idiomas1.BackgroundImage = CType(resources.GetObject("Idiomas1.BackgroundImage"), System.Drawing.Image)
        Me.Idiomas1.Location = New System.Drawing.Point(5, 367)
        Me.Idiomas1.Name = "Idiomas1"
        Me.Idiomas1.Size = New System.Drawing.Size(20, 14)
        Me.Idiomas1.TabIndex = 18
        Me.Idiomas1.TabStop = False
        '
        'Informando
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(708, 386)
        Me.Controls.Add(Me.Idiomas1)
        Me.Controls.Add(Me.AutoCADvisible)
        Me.Controls.Add(Me.Cancelar)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Informe)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BarraProgreso)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "Informando"
        Me.Text = "Informando la operación..."
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarraProgreso As System.Windows.Forms.ProgressBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Informe As EvteTro.Propiedades
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Imagenes As System.Windows.Forms.ImageList
    Friend WithEvents Cancelar As System.Windows.Forms.Button
    Friend WithEvents AutoCADvisible As EvteTro.CtlCheckBox
    Friend WithEvents Idiomas1 As EvteTro.Idiomas
End Class
