Namespace ObreTro_3
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LAY_Rotular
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
        Me.StatusBar = New EvteTro.BarraEstado()
        Me.TopBand = New EvteTro.BandaSuperior()
        Me.LanguageSelector = New EvteTro.Idiomas(Me.components)
        Me.TopBand.SuspendLayout()
        CType(Me.LanguageSelector, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusBar
        '
        Me.StatusBar._ARK_ShowNameProgram = False
        Me.StatusBar.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.StatusBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.StatusBar.Location = New System.Drawing.Point(100, 129)
        Me.StatusBar.Name = "BarraEstado1"
        Me.StatusBar.Size = New System.Drawing.Size(284, 21)
        Me.StatusBar.SizingGrip = True
        Me.StatusBar.TabIndex = 1
        '
        'TopBand
        '
        Me.TopBand.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TopBand.BackColor2 = System.Drawing.SystemColors.Control
        Me.TopBand.ColorSubTitulo = System.Drawing.Color.Gray
        Me.TopBand.ColorTitulo = System.Drawing.Color.LightGray
        Me.TopBand.Controls.Add(Me.LanguageSelector)
        Me.TopBand.Descripcion = ""
        Me.TopBand.Dock = System.Windows.Forms.DockStyle.Left
        Me.TopBand.FuenteSubTitulo = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TopBand.FuenteTitulo = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TopBand.GradientMode = EvteTro.BandaSuperior.LinearGradientMode.Horizontal
        Me.TopBand.Location = New System.Drawing.Point(0, 0)
        Me.TopBand.MargenX = 20.0!
        Me.TopBand.Margin = New System.Windows.Forms.Padding(0)
        Me.TopBand.Name = "BandaSuperior1"
        Me.TopBand.Orientacion = EvteTro.BandaSuperior.Orientado.Vertical
        Me.TopBand.SituacionImagenes = New System.Drawing.Point(0, 0)
        Me.TopBand.Size = New System.Drawing.Size(100, 150)
        Me.TopBand.TabIndex = 0
        Me.TopBand.Titulo = "Rotular"
        '
        'LanguageSelector
        '
        Me.LanguageSelector.Location = New System.Drawing.Point(7, 5)
        Me.LanguageSelector.Name = "Idiomas1"
        Me.LanguageSelector.Size = New System.Drawing.Size(20, 14)
        Me.LanguageSelector.TabIndex = 0
        Me.LanguageSelector.TabStop = False
        '
        'LAY_Rotular
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 150)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.TopBand)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "LAY_Rotular"
        Me.Text = "Rotular"
        Me.TopBand.ResumeLayout(False)
        CType(Me.LanguageSelector, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusBar As EvteTro.BarraEstado
    Friend WithEvents TopBand As EvteTro.BandaSuperior
    Friend WithEvents LanguageSelector As EvteTro.Idiomas

End Class
End Namespace
