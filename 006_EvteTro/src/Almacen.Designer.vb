<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Almacen
    Inherits System.Windows.Forms.UserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Almacen))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ListaElementos = New System.Windows.Forms.ListBox
        Me.Barra = New System.Windows.Forms.ToolStrip
        Me.BorrarGeneral = New System.Windows.Forms.ToolStripButton
        Me.Importar = New System.Windows.Forms.ToolStripButton
        Me.Exportar = New System.Windows.Forms.ToolStripButton
        Me.Separador = New System.Windows.Forms.ToolStripSeparator
        Me.Resetear = New System.Windows.Forms.ToolStripButton
        Me.Borrar = New System.Windows.Forms.ToolStripButton
        Me.Guardar = New System.Windows.Forms.ToolStripButton
        Me.Lista = New System.Windows.Forms.ToolStripComboBox
        Me._ElTitulo = New System.Windows.Forms.ToolStripLabel
        Me.Panel1.SuspendLayout()
        Me.Barra.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ShowAlways = True
        Me.ToolTip1.StripAmpersands = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ListaElementos)
        Me.Panel1.Controls.Add(Me.Barra)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Panel1.Size = New System.Drawing.Size(300, 26)
        Me.Panel1.TabIndex = 6
        '
        'ListaElementos
        '
        Me.ListaElementos.FormattingEnabled = True
        Me.ListaElementos.Location = New System.Drawing.Point(15, 9)
        Me.ListaElementos.Name = "ListaElementos"
        Me.ListaElementos.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListaElementos.Size = New System.Drawing.Size(30, 30)
        Me.ListaElementos.TabIndex = 9
        Me.ListaElementos.Visible = False
        '
        'Barra
        '
        Me.Barra.BackColor = System.Drawing.Color.Transparent
        Me.Barra.CanOverflow = False
        Me.Barra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Barra.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Barra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BorrarGeneral, Me.Importar, Me.Exportar, Me.Separador, Me.Resetear, Me.Borrar, Me.Guardar, Me.Lista, Me._ElTitulo})
        Me.Barra.Location = New System.Drawing.Point(0, 0)
        Me.Barra.Name = "Barra"
        Me.Barra.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.Barra.Size = New System.Drawing.Size(300, 25)
        Me.Barra.TabIndex = 8
        Me.Barra.Text = "ToolStrip1"
        '
        'BorrarGeneral
        '
        Me.BorrarGeneral.AutoSize = False
        Me.BorrarGeneral.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BorrarGeneral.Image = CType(resources.GetObject("BorrarGeneral.Image"), System.Drawing.Image)
        Me.BorrarGeneral.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BorrarGeneral.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BorrarGeneral.Name = "BorrarGeneral"
        Me.BorrarGeneral.Size = New System.Drawing.Size(22, 18)
        Me.BorrarGeneral.Text = "Borrar General"
        '
        'Importar
        '
        Me.Importar.AutoSize = False
        Me.Importar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Importar.Image = CType(resources.GetObject("Importar.Image"), System.Drawing.Image)
        Me.Importar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Importar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Importar.Name = "Importar"
        Me.Importar.Size = New System.Drawing.Size(22, 18)
        Me.Importar.Text = "Importar"
        '
        'Exportar
        '
        Me.Exportar.AutoSize = False
        Me.Exportar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Exportar.Image = CType(resources.GetObject("Exportar.Image"), System.Drawing.Image)
        Me.Exportar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Exportar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Exportar.Name = "Exportar"
        Me.Exportar.Size = New System.Drawing.Size(22, 18)
        Me.Exportar.Text = "Exportar"
        '
        'Separador
        '
        Me.Separador.Name = "Separador"
        Me.Separador.Size = New System.Drawing.Size(6, 25)
        '
        'Resetear
        '
        Me.Resetear.AutoSize = False
        Me.Resetear.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Resetear.Image = CType(resources.GetObject("Resetear.Image"), System.Drawing.Image)
        Me.Resetear.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Resetear.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Resetear.Name = "Resetear"
        Me.Resetear.Size = New System.Drawing.Size(18, 18)
        Me.Resetear.Text = "Resetear"
        Me.Resetear.ToolTipText = "Resetear los valores de los parametros."
        '
        'Borrar
        '
        Me.Borrar.AutoSize = False
        Me.Borrar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Borrar.Image = CType(resources.GetObject("Borrar.Image"), System.Drawing.Image)
        Me.Borrar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Borrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Borrar.Margin = New System.Windows.Forms.Padding(0)
        Me.Borrar.Name = "Borrar"
        Me.Borrar.Size = New System.Drawing.Size(18, 18)
        Me.Borrar.Text = "Borrar"
        Me.Borrar.ToolTipText = "Borrar elementos del almacen."
        '
        'Guardar
        '
        Me.Guardar.AutoSize = False
        Me.Guardar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Guardar.Image = CType(resources.GetObject("Guardar.Image"), System.Drawing.Image)
        Me.Guardar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Guardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Guardar.Name = "Guardar"
        Me.Guardar.Size = New System.Drawing.Size(18, 18)
        Me.Guardar.Text = "Guardar"
        Me.Guardar.ToolTipText = "Guardar con un nuevo nombre."
        '
        'Lista
        '
        Me.Lista.AutoToolTip = True
        Me.Lista.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.Lista.Margin = New System.Windows.Forms.Padding(1, 0, 6, 0)
        Me.Lista.MaxDropDownItems = 15
        Me.Lista.Name = "Lista"
        Me.Lista.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lista.Size = New System.Drawing.Size(75, 25)
        Me.Lista.Sorted = True
        '
        '_ElTitulo
        '
        Me._ElTitulo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me._ElTitulo.Name = "_ElTitulo"
        Me._ElTitulo.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me._ElTitulo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._ElTitulo.Size = New System.Drawing.Size(52, 22)
        Me._ElTitulo.Text = "_EFFEGFwg300"
        Me._ElTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._ElTitulo.ToolTipText = "Titulo del almacen."
        '
        'Almacen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.Controls.Add(Me.Panel1)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "Almacen"
        Me.Size = New System.Drawing.Size(300, 26)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Barra.ResumeLayout(False)
        Me.Barra.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Barra As System.Windows.Forms.ToolStrip
    Friend WithEvents Lista As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents Exportar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Resetear As System.Windows.Forms.ToolStripButton
    Friend WithEvents Borrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Guardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents _ElTitulo As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Importar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Separador As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BorrarGeneral As System.Windows.Forms.ToolStripButton
    Private WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ListaElementos As System.Windows.Forms.ListBox
    Private WithEvents ListaBorrar As System.Windows.Forms.ListBox
End Class
