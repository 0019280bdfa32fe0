Namespace ObreTro_3
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GEN_Traduce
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
        Me.SourceCaption = New System.Windows.Forms.Label()
        Me.SourceLanguage = New System.Windows.Forms.ComboBox()
        Me.TargetCaption = New System.Windows.Forms.Label()
        Me.TargetLanguage = New System.Windows.Forms.ComboBox()
        Me.TranslateButton = New System.Windows.Forms.Button()
        Me.CancelTranslation = New System.Windows.Forms.Button()
        Me.Progress = New System.Windows.Forms.ProgressBar()
        Me.Browser = New System.Windows.Forms.WebBrowser()
        Me.SuspendLayout()
        '
        'SourceCaption
        '
        Me.SourceCaption.AutoSize = True
        Me.SourceCaption.Location = New System.Drawing.Point(12, 15)
        Me.SourceCaption.Name = "LabelOrigen"
        Me.SourceCaption.Size = New System.Drawing.Size(75, 13)
        Me.SourceCaption.TabIndex = 0
        Me.SourceCaption.Text = "Idioma origen"
        '
        'SourceLanguage
        '
        Me.SourceLanguage.Location = New System.Drawing.Point(110, 12)
        Me.SourceLanguage.Name = "IdiomaOrigen"
        Me.SourceLanguage.Size = New System.Drawing.Size(80, 21)
        Me.SourceLanguage.TabIndex = 1
        '
        'TargetCaption
        '
        Me.TargetCaption.AutoSize = True
        Me.TargetCaption.Location = New System.Drawing.Point(12, 42)
        Me.TargetCaption.Name = "LabelDestino"
        Me.TargetCaption.Size = New System.Drawing.Size(78, 13)
        Me.TargetCaption.TabIndex = 2
        Me.TargetCaption.Text = "Idioma destino"
        '
        'TargetLanguage
        '
        Me.TargetLanguage.Location = New System.Drawing.Point(110, 39)
        Me.TargetLanguage.Name = "IdiomaDestino"
        Me.TargetLanguage.Size = New System.Drawing.Size(80, 21)
        Me.TargetLanguage.TabIndex = 3
        '
        'TranslateButton
        '
        Me.TranslateButton.Location = New System.Drawing.Point(12, 72)
        Me.TranslateButton.Name = "Traducir"
        Me.TranslateButton.Size = New System.Drawing.Size(260, 23)
        Me.TranslateButton.TabIndex = 4
        Me.TranslateButton.Text = "Traducir"
        Me.TranslateButton.UseVisualStyleBackColor = True
        '
        'CancelTranslation
        '
        Me.CancelTranslation.Location = New System.Drawing.Point(197, 72)
        Me.CancelTranslation.Name = "Cancelar"
        Me.CancelTranslation.Size = New System.Drawing.Size(75, 23)
        Me.CancelTranslation.TabIndex = 5
        Me.CancelTranslation.Text = "Cancelar"
        Me.CancelTranslation.UseVisualStyleBackColor = True
        Me.CancelTranslation.Visible = False
        '
        'Progress
        '
        Me.Progress.Location = New System.Drawing.Point(12, 72)
        Me.Progress.Name = "Progreso"
        Me.Progress.Size = New System.Drawing.Size(180, 23)
        Me.Progress.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.Progress.TabIndex = 6
        Me.Progress.Visible = False
        '
        'Browser
        '
        Me.Browser.Location = New System.Drawing.Point(0, 0)
        Me.Browser.Name = "Navegador"
        Me.Browser.Size = New System.Drawing.Size(20, 20)
        Me.Browser.TabIndex = 7
        Me.Browser.Visible = False
        '
        'GEN_Traduce
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 107)
        Me.Controls.Add(Me.Browser)
        Me.Controls.Add(Me.Progress)
        Me.Controls.Add(Me.CancelTranslation)
        Me.Controls.Add(Me.TranslateButton)
        Me.Controls.Add(Me.TargetLanguage)
        Me.Controls.Add(Me.TargetCaption)
        Me.Controls.Add(Me.SourceLanguage)
        Me.Controls.Add(Me.SourceCaption)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "GEN_Traduce"
        Me.Text = "Traduce"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SourceCaption As System.Windows.Forms.Label
    Friend WithEvents SourceLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents TargetCaption As System.Windows.Forms.Label
    Friend WithEvents TargetLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents TranslateButton As System.Windows.Forms.Button
    Friend WithEvents CancelTranslation As System.Windows.Forms.Button
    Friend WithEvents Progress As System.Windows.Forms.ProgressBar
    Friend WithEvents Browser As System.Windows.Forms.WebBrowser

End Class
End Namespace
