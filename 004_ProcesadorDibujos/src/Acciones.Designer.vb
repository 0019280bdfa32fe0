<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Acciones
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Acciones))
        Me.PanelGeneral = New System.Windows.Forms.SplitContainer()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ListaAcciones = New EvteTro.ArbolVista.ArbolVista()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Almacen = New EvteTro.Almacen()
        Me.BarraEstado1 = New EvteTro.BarraEstado()
        Me.Idiomas1 = New EvteTro.Idiomas(Me.components)
        Me.PanelGeneral.Panel1.SuspendLayout()
        Me.PanelGeneral.SuspendLayout()
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelGeneral
        '
        Me.PanelGeneral.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelGeneral.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.PanelGeneral.IsSplitterFixed = True
        Me.PanelGeneral.Location = New System.Drawing.Point(8, 34)
        Me.PanelGeneral.Name = "PanelGeneral"
        '
        'PanelGeneral.Panel1
        '
        Me.PanelGeneral.Panel1.Controls.Add(Me.Label1)
        Me.PanelGeneral.Panel1.Controls.Add(Me.ListaAcciones)
        '
        'PanelGeneral.Panel2
        '
        Me.PanelGeneral.Panel2.AutoScroll = True
        Me.PanelGeneral.Panel2.Padding = New System.Windows.Forms.Padding(3)
        Me.PanelGeneral.Size = New System.Drawing.Size(798, 455)
        Me.PanelGeneral.SplitterDistance = 240
        Me.PanelGeneral.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(34, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Lista de Acciones:"
        '
        'ListaAcciones
        '
        Me.ListaAcciones._ARK_Drag = False
        Me.ListaAcciones._ARK_Drop = False
        Me.ListaAcciones._ARK_DropSelf = False
        Me.ListaAcciones._ARK_Origen = EvteTro.ArbolVista.ArbolVista.Origen.RegistroW
        Me.ListaAcciones._ARK_Path = "ProcesadorDibujos\Acciones"
        Me.ListaAcciones._ARK_soloPrimerNivel = True
        Me.ListaAcciones._ARK_TipoControl = EvteTro.ArbolVista.ArbolVista.TipoControl.NONE
        Me.ListaAcciones._ARK_Titulo = "Acciones"
        Me.ListaAcciones._ARK_Valor = Nothing
        Me.ListaAcciones.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListaAcciones.ImageIndex = 0
        Me.ListaAcciones.ImageList = Me.ImageList1
        Me.ListaAcciones.Location = New System.Drawing.Point(3, 22)
        Me.ListaAcciones.Name = "ArbolVista"
        Me.ListaAcciones.SelectedImageIndex = 0
        Me.ListaAcciones.ShowLines = False
        Me.ListaAcciones.ShowPlusMinus = False
        Me.ListaAcciones.ShowRootLines = False
        Me.ListaAcciones.Size = New System.Drawing.Size(234, 430)
        Me.ListaAcciones.TabIndex = 0
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        '
        'Almacen
        '
        Me.Almacen._ARK_Almacen = "ProcesadorDibujos\ALMACEN_DE_ACCIONES"
        Me.Almacen._ARK_AlmacenGeneral = Nothing
        Me.Almacen._ARK_Automatico = False
        Me.Almacen._ARK_BotonBorrar = True
        Me.Almacen._ARK_BotonBorrarGeneral = False
        Me.Almacen._ARK_BotonExportar = False
        Me.Almacen._ARK_BotonGuardar = True
        Me.Almacen._ARK_BotonImportar = False
        Me.Almacen._ARK_BotonResetear = True
        Me.Almacen._ARK_DirRegistro = "Software\VB and VBA Program Settings\ARK"
        Me.Almacen._ARK_DirRegistroGeneral = "Software\VB and VBA Program Settings\ARK"
        Me.Almacen._ARK_GuardarAutomatico = False
        Me.Almacen._ARK_MensajeActualizar = True
        Me.Almacen._ARK_ModoListBox = False
        Me.Almacen._ARK_Titular = "Seleccione una Acción"
        Me.Almacen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Almacen.AutoSize = True
        Me.Almacen.Location = New System.Drawing.Point(187, 3)
        Me.Almacen.Margin = New System.Windows.Forms.Padding(2)
        Me.Almacen.Name = "Almacen"
        Me.Almacen.Size = New System.Drawing.Size(619, 26)
        Me.Almacen.TabIndex = 1
        '
        'BarraEstado1
        '
        Me.BarraEstado1._ARK_checkProteccion = False
        Me.BarraEstado1._ARK_Proteccion = ""
        Me.BarraEstado1._ARK_ShowNameProgram = False
        Me.BarraEstado1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BarraEstado1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarraEstado1.Location = New System.Drawing.Point(0, 495)
        Me.BarraEstado1.Name = "BarraEstado1"
        Me.BarraEstado1.Size = New System.Drawing.Size(818, 21)
        Me.BarraEstado1.SizingGrip = True
        Me.BarraEstado1.TabIndex = 5
        '
        'Idiomas1
        '
        Me.Idiomas1.BackgroundImage = CType(resources.GetObject("Idiomas1.BackgroundImage"), System.Drawing.Image)
        Me.Idiomas1.Location = New System.Drawing.Point(14, 5)
        Me.Idiomas1.Name = "Idiomas1"
        Me.Idiomas1.Size = New System.Drawing.Size(20, 14)
        Me.Idiomas1.TabIndex = 8
        Me.Idiomas1.TabStop = False
        '
        'Acciones
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(818, 516)
        Me.Controls.Add(Me.Idiomas1)
        Me.Controls.Add(Me.Almacen)
        Me.Controls.Add(Me.PanelGeneral)
        Me.Controls.Add(Me.BarraEstado1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MinimumSize = New System.Drawing.Size(750, 550)
        Me.Name = "Acciones"
        Me.Text = "Seleccion de Acciones"
        Me.PanelGeneral.Panel1.ResumeLayout(False)
        Me.PanelGeneral.Panel1.PerformLayout()
        Me.PanelGeneral.ResumeLayout(False)
        CType(Me.Idiomas1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarraEstado1 As EvteTro.BarraEstado
    Friend WithEvents PanelGeneral As System.Windows.Forms.SplitContainer
    Friend WithEvents Almacen As EvteTro.Almacen
    Friend WithEvents ListaAcciones As EvteTro.ArbolVista.ArbolVista
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Idiomas1 As EvteTro.Idiomas

End Class
