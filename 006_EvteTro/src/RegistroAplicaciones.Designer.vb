<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RegistroAplicaciones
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Idiomas1 = New EvteTro.Idiomas(Me.components)
        Me.BandaSuperior1 = New EvteTro.BandaSuperior
        Me.Label1 = New System.Windows.Forms.Label
        Me.Programa = New EvteTro.CasillaTexto
        Me.Label2 = New System.Windows.Forms.Label
        Me.Codigo = New EvteTro.CasillaTexto
        Me.BarraEstado1 = New EvteTro.BarraEstado
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BandaSuperior1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Idiomas1
        '
        Me.Idiomas1.Location = New System.Drawing.Point(3, 8)
        Me.Idiomas1.Name = "Idiomas1"
        Me.Idiomas1.Size = New System.Drawing.Size(20, 14)
        Me.Idiomas1.TabIndex = 0
        Me.Idiomas1.TabStop = False
        '
        'BandaSuperior1
        '
        Me.BandaSuperior1.Controls.Add(Me.Idiomas1)
        Me.BandaSuperior1.Descripcion = "Registro"
        Me.BandaSuperior1.Dock = System.Windows.Forms.DockStyle.Left
        Me.BandaSuperior1.Name = "BandaSuperior1"
        Me.BandaSuperior1.Orientacion = EvteTro.BandaSuperior.Orientado.Vertical
        Me.BandaSuperior1.Size = New System.Drawing.Size(106, 141)
        Me.BandaSuperior1.TabIndex = 0
        Me.BandaSuperior1.Titulo = "Registro"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(120, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Programa:"
        '
        'Programa
        '
        Me.Programa._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Texto
        Me.Programa.Location = New System.Drawing.Point(200, 20)
        Me.Programa.Name = "Programa"
        Me.Programa.Size = New System.Drawing.Size(240, 20)
        Me.Programa.TabIndex = 2
        Me.Programa.Text = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(120, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Código:"
        '
        'Codigo
        '
        Me.Codigo._ARK_TipoDato = EvteTro.CasillaTexto.TipoDato.Texto
        Me.Codigo.Location = New System.Drawing.Point(200, 56)
        Me.Codigo.Name = "Codigo"
        Me.Codigo.Size = New System.Drawing.Size(240, 20)
        Me.Codigo.TabIndex = 4
        Me.Codigo.Text = ""
        '
        'BarraEstado1
        '
        Me.BarraEstado1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarraEstado1.Name = "BarraEstado1"
        Me.BarraEstado1.Size = New System.Drawing.Size(350, 21)
        Me.BarraEstado1.TabIndex = 5
        '
        'RegistroAplicaciones
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(456, 141)
        Me.Controls.Add(Me.Codigo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Programa)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BarraEstado1)
        Me.Controls.Add(Me.BandaSuperior1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "RegistroAplicaciones"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Registro de aplicaciones"
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BandaSuperior1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Idiomas1 As EvteTro.Idiomas
    Friend WithEvents BandaSuperior1 As EvteTro.BandaSuperior
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Programa As EvteTro.CasillaTexto
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Codigo As EvteTro.CasillaTexto
    Friend WithEvents BarraEstado1 As EvteTro.BarraEstado
End Class
