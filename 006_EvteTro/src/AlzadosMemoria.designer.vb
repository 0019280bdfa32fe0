<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AlzadosMemoria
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AlzadosMemoria))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Directorios = New EvteTro.ArbolVista.ArbolVista()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.GuardarDatos = New EvteTro.LabelMensaje()
        Me.TituloCarpinteria = New System.Windows.Forms.Label()
        Me.Datos = New EvteTro.Propiedades()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ListaAlzados = New EvteTro.ListaVista.ListaVista()
        Me.BarraEstado1 = New EvteTro.BarraEstado()
        Me.BandaSuperior1 = New EvteTro.BandaSuperior()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.SplitContainer1.Location = New System.Drawing.Point(101, 2)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ListaAlzados)
        Me.SplitContainer1.Panel2.Padding = New System.Windows.Forms.Padding(3)
        Me.SplitContainer1.Size = New System.Drawing.Size(682, 444)
        Me.SplitContainer1.SplitterDistance = 226
        Me.SplitContainer1.SplitterWidth = 1
        Me.SplitContainer1.TabIndex = 0
        '
        'SplitContainer2
        '
        Me.SplitContainer2.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Directorios)
        Me.SplitContainer2.Panel1.Padding = New System.Windows.Forms.Padding(3)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainer2.Panel2.Controls.Add(Me.GuardarDatos)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TituloCarpinteria)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Datos)
        Me.SplitContainer2.Panel2.Padding = New System.Windows.Forms.Padding(3)
        Me.SplitContainer2.Size = New System.Drawing.Size(226, 444)
        Me.SplitContainer2.SplitterDistance = 153
        Me.SplitContainer2.SplitterWidth = 1
        Me.SplitContainer2.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(134, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Carparta de archivos: I."
        '
        'Directorios
        '
        Me.Directorios._ARK_Drag = False
        Me.Directorios._ARK_Drop = False
        Me.Directorios._ARK_DropSelf = False
        Me.Directorios._ARK_Path = Nothing
        Me.Directorios._ARK_soloPrimerNivel = False
        Me.Directorios._ARK_TipoControl = EvteTro.ArbolVista.ArbolVista.TipoControl.VisorArchivos
        Me.Directorios._ARK_Titulo = Nothing
        Me.Directorios._ARK_Valor = Nothing
        Me.Directorios.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Directorios.ImageIndex = 0
        Me.Directorios.ImageList = Me.ImageList1
        Me.Directorios.Location = New System.Drawing.Point(6, 23)
        Me.Directorios.Name = "Directorios"
        Me.Directorios.SelectedImageIndex = 1
        Me.Directorios.Size = New System.Drawing.Size(214, 124)
        Me.Directorios.TabIndex = 0
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Nm1.ico")
        Me.ImageList1.Images.SetKeyName(1, "Nm.ico")
        '
        'GuardarDatos
        '
        Me.GuardarDatos._ARK_FormaControl = EvteTro.LabelMensaje.Forma.Salvar
        Me.GuardarDatos._ARK_TipoControl = EvteTro.LabelMensaje.Tipo.Boton
        Me.GuardarDatos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GuardarDatos.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GuardarDatos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GuardarDatos.FlatAppearance.BorderSize = 0
        Me.GuardarDatos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGray
        Me.GuardarDatos.Image = CType(resources.GetObject("GuardarDatos.Image"), System.Drawing.Image)
        Me.GuardarDatos.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.GuardarDatos.Location = New System.Drawing.Point(6, 259)
        Me.GuardarDatos.Name = "GuardarDatos"
        Me.GuardarDatos.Size = New System.Drawing.Size(214, 26)
        Me.GuardarDatos.TabIndex = 5
        Me.GuardarDatos.Text = "Guardar"
        Me.GuardarDatos.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.GuardarDatos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.GuardarDatos.UseVisualStyleBackColor = True
        '
        'TituloCarpinteria
        '
        Me.TituloCarpinteria.AutoSize = True
        Me.TituloCarpinteria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TituloCarpinteria.Location = New System.Drawing.Point(6, 3)
        Me.TituloCarpinteria.Name = "TituloCarpinteria"
        Me.TituloCarpinteria.Size = New System.Drawing.Size(142, 13)
        Me.TituloCarpinteria.TabIndex = 3
        Me.TituloCarpinteria.Text = "Datos de la carpintería:"
        '
        'Datos
        '
        Me.Datos._ARK_GloboGeneral = True
        Me.Datos._ARK_Ordenar_Columnas = True
        Me.Datos._Inf_Col = CType(resources.GetObject("Datos._Inf_Col"), System.Collections.Generic.Dictionary(Of Integer, String))
        Me.Datos._titulo_col = Nothing
        Me.Datos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Datos.GridLines = True
        Me.Datos.Location = New System.Drawing.Point(6, 19)
        Me.Datos.Name = "Datos"
        Me.Datos.OwnerDraw = True
        Me.Datos.Size = New System.Drawing.Size(214, 234)
        Me.Datos.TabIndex = 0
        Me.Datos.UseCompatibleStateImageBehavior = False
        Me.Datos.View = System.Windows.Forms.View.Details
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(122, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Carpetas de alzados:"
        '
        'ListaAlzados
        '
        Me.ListaAlzados._ARK_AddExtension = Nothing
        Me.ListaAlzados._ARK_AddPath = Nothing
        Me.ListaAlzados._ARK_Archivo = Nothing
        Me.ListaAlzados._ARK_Config_Path = Nothing
        Me.ListaAlzados._ARK_DobleClick = False
        Me.ListaAlzados._ARK_Drag = True
        Me.ListaAlzados._ARK_Drop = False
        Me.ListaAlzados._ARK_DropSelf = False
        Me.ListaAlzados._ARK_EdicionSimbolos = False
        Me.ListaAlzados._ARK_Filtro = "All Files|*"
        Me.ListaAlzados._ARK_Ordenacion = "Alfabetico"
        Me.ListaAlzados._ARK_OrdenacionTipo = "Ascendente"
        Me.ListaAlzados._ARK_Ordenar = False
        Me.ListaAlzados._ARK_Path = Nothing
        Me.ListaAlzados._ARK_ShowGlobo = False
        Me.ListaAlzados._ARK_ShowMenuTamaños = True
        Me.ListaAlzados._ARK_TipoArrastre = False
        Me.ListaAlzados._ARK_TipoControl = EvteTro.ListaVista.ListaVista.TipoControl.VisorArchivos
        Me.ListaAlzados._ARk_Valor = Nothing
        Me.ListaAlzados._ARK_VistaSimbolos = EvteTro.ListaVista.ListaVista.VistasSimbolos.Planta
        Me.ListaAlzados.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListaAlzados.Location = New System.Drawing.Point(6, 23)
        Me.ListaAlzados.Name = "ListaAlzados"
        Me.ListaAlzados.OwnerDraw = True
        Me.ListaAlzados.Size = New System.Drawing.Size(443, 414)
        Me.ListaAlzados.TabIndex = 0
        Me.ListaAlzados.UseCompatibleStateImageBehavior = False
        '
        'BarraEstado1
        '
        Me.BarraEstado1._ARK_checkProteccion = True
        Me.BarraEstado1._ARK_Proteccion = "All Files|*"
        Me.BarraEstado1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BarraEstado1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarraEstado1.Location = New System.Drawing.Point(100, 456)
        Me.BarraEstado1.Name = "BarraEstado1"
        Me.BarraEstado1.Size = New System.Drawing.Size(684, 21)
        Me.BarraEstado1.SizingGrip = True
        Me.BarraEstado1.TabIndex = 2
        '
        'BandaSuperior1
        '
        Me.BandaSuperior1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.BandaSuperior1.BackColor2 = System.Drawing.SystemColors.Control
        Me.BandaSuperior1.ColorSubTitulo = System.Drawing.Color.Gray
        Me.BandaSuperior1.ColorTitulo = System.Drawing.Color.LightGray
        Me.BandaSuperior1.Descripcion = "Mediante esta órden usted podrá introducir los datos específicos de--"
        Me.BandaSuperior1.Dock = System.Windows.Forms.DockStyle.Left
        Me.BandaSuperior1.FuenteSubTitulo = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.BandaSuperior1.FuenteTitulo = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandaSuperior1.GradientMode = EvteTro.BandaSuperior.LinearGradientMode.Horizontal
        Me.BandaSuperior1.ImagenLateral = CType(resources.GetObject("BandaSuperior1.ImagenLateral"), System.Drawing.Image)
        Me.BandaSuperior1.Location = New System.Drawing.Point(0, 0)
        Me.BandaSuperior1.MargenX = 20.0!
        Me.BandaSuperior1.Name = "BandaSuperior1"
        Me.BandaSuperior1.Orientacion = EvteTro.BandaSuperior.Orientado.Vertical
        Me.BandaSuperior1.SituacionImagenes = New System.Drawing.Point(0, 0)
        Me.BandaSuperior1.Size = New System.Drawing.Size(100, 477)
        Me.BandaSuperior1.TabIndex = 1
        Me.BandaSuperior1.Titulo = "Datos de memoria-"
        '
        'AlzadosMemoria
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 477)
        Me.Controls.Add(Me.BarraEstado1)
        Me.Controls.Add(Me.BandaSuperior1)
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MinimumSize = New System.Drawing.Size(800, 511)
        Me.Name = "AlzadosMemoria"
        Me.Text = "Alzados de Memoria"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        Me.SplitContainer2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListaAlzados As EvteTro.ListaVista.ListaVista
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Directorios As EvteTro.ArbolVista.ArbolVista
    Friend WithEvents TituloCarpinteria As System.Windows.Forms.Label
    Friend WithEvents Datos As EvteTro.Propiedades
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents BandaSuperior1 As EvteTro.BandaSuperior
    Friend WithEvents BarraEstado1 As EvteTro.BarraEstado
    Friend WithEvents GuardarDatos As EvteTro.LabelMensaje
End Class
