<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_CAD_Tiempos_2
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_CAD_Tiempos_2))
        Me.Listado = New System.Windows.Forms.ListView()
        Me.Archivo = New System.Windows.Forms.Label()
        Me.BarraEstado1 = New EvteTro.BarraEstado()
        Me.BandaSuperior1 = New EvteTro.BandaSuperior()
        Me.Idiomas1 = New EvteTro.Idiomas(Me.components)
        Me.BandaSuperior1.SuspendLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Listado
        '
        Me.Listado.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Listado.FullRowSelect = True
        Me.Listado.GridLines = True
        Me.Listado.Location = New System.Drawing.Point(89, 27)
        Me.Listado.Name = "Listado"
        Me.Listado.Size = New System.Drawing.Size(306, 183)
        Me.Listado.TabIndex = 53
        Me.Listado.UseCompatibleStateImageBehavior = False
        Me.Listado.View = System.Windows.Forms.View.Details
        '
        'Archivo
        '
        Me.Archivo.AutoSize = True
        Me.Archivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Archivo.Location = New System.Drawing.Point(90, 7)
        Me.Archivo.Name = "Archivo"
        Me.Archivo.Size = New System.Drawing.Size(45, 13)
        Me.Archivo.TabIndex = 55
        Me.Archivo.Text = "Label1"
        '
        'BarraEstado1
        '
        Me.BarraEstado1._ARK_checkProteccion = False
        Me.BarraEstado1._ARK_Proteccion = ""
        Me.BarraEstado1._ARK_ShowNameProgram = False
        Me.BarraEstado1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BarraEstado1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarraEstado1.Location = New System.Drawing.Point(86, 221)
        Me.BarraEstado1.Name = "BarraEstado1"
        Me.BarraEstado1.Size = New System.Drawing.Size(316, 21)
        Me.BarraEstado1.SizingGrip = True
        Me.BarraEstado1.TabIndex = 58
        '
        'BandaSuperior1
        '
        Me.BandaSuperior1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.BandaSuperior1.BackColor2 = System.Drawing.SystemColors.Control
        Me.BandaSuperior1.ColorSubTitulo = System.Drawing.Color.Gray
        Me.BandaSuperior1.ColorTitulo = System.Drawing.Color.LightGray
        Me.BandaSuperior1.Controls.Add(Me.Idiomas1)
        Me.BandaSuperior1.Descripcion = "Forma que determina el control de tiempos en la redacción de proyectos."
        Me.BandaSuperior1.Dock = System.Windows.Forms.DockStyle.Left
        Me.BandaSuperior1.FuenteSubTitulo = New System.Drawing.Font("Comic Sans MS", 10.0!)
        Me.BandaSuperior1.FuenteTitulo = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandaSuperior1.GradientMode = EvteTro.BandaSuperior.LinearGradientMode.Horizontal
        Me.BandaSuperior1.ImagenLateral = CType(resources.GetObject("BandaSuperior1.ImagenLateral"), System.Drawing.Image)
        Me.BandaSuperior1.Location = New System.Drawing.Point(0, 0)
        Me.BandaSuperior1.MargenX = 20.0!
        Me.BandaSuperior1.Margin = New System.Windows.Forms.Padding(0)
        Me.BandaSuperior1.Name = "BandaSuperior1"
        Me.BandaSuperior1.Orientacion = EvteTro.BandaSuperior.Orientado.Horizontal
        Me.BandaSuperior1.SituacionImagenes = New System.Drawing.Point(0, 0)
        Me.BandaSuperior1.Size = New System.Drawing.Size(86, 242)
        Me.BandaSuperior1.TabIndex = 57
        Me.BandaSuperior1.Titulo = "Control de tiempos"
        '
        'Idiomas1
        '
        Me.Idiomas1.BackgroundImage = CType(resources.GetObject("Idiomas1.BackgroundImage"), System.Drawing.Image)
        Me.Idiomas1.Location = New System.Drawing.Point(3, 3)
        Me.Idiomas1.Name = "Idiomas1"
        Me.Idiomas1.Size = New System.Drawing.Size(20, 14)
        Me.Idiomas1.TabIndex = 56
        Me.Idiomas1.TabStop = False
        '
        'Form_CAD_Tiempos_2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(402, 242)
        Me.Controls.Add(Me.BarraEstado1)
        Me.Controls.Add(Me.BandaSuperior1)
        Me.Controls.Add(Me.Archivo)
        Me.Controls.Add(Me.Listado)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "Form_CAD_Tiempos_2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Controles de tiempo"
        Me.BandaSuperior1.ResumeLayout(False)
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Listado As System.Windows.Forms.ListView
    Friend WithEvents Archivo As System.Windows.Forms.Label
    Friend WithEvents Idiomas1 As EvteTro.Idiomas
    Friend WithEvents BandaSuperior1 As EvteTro.BandaSuperior
    Friend WithEvents BarraEstado1 As EvteTro.BarraEstado
    Public BarraSuperior As EvteTro.BarraSuperior
End Class
