' Declares the child controls and private state of a designer-built user control made of several
' panels, each holding tab pages, picture boxes, lists, check boxes or custom text boxes, along
' with LabelMensaje labels, BandaSuperior bands and BarraEstado bars of the program's own types.
' One group pairs three TrackBars and three Labels with a preview PictureBox and a ComboBox. Every
' control is a Friend WithEvents field, so handlers bound with Handles clauses follow whatever
' instance the field holds. The Dispose override frees the designer's component container before
' the base UserControl disposes its handle and child controls.
Imports Microsoft.Win32
Imports System.Data.OleDb
Imports System.Data.Sql
Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MenusSeleccion
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Because these are WithEvents fields, assigning a new control to one detaches Handles-clause
    ''' handlers from the old instance and attaches them to the new one, while setting it to Nothing
    ''' leaves those events unhandled.
    ''' </summary>
    Friend WithEvents TablaColores As System.Windows.Forms.Panel
    Friend WithEvents TablaColores3 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents ColoresGrises As System.Windows.Forms.PictureBox
    Friend WithEvents ColoresNormales As System.Windows.Forms.PictureBox
    Friend WithEvents Colores As System.Windows.Forms.PictureBox
    Friend WithEvents TabColorReal As System.Windows.Forms.TabPage
    Friend WithEvents trackbar_azul As System.Windows.Forms.TrackBar
    Friend WithEvents trackbar_verde As System.Windows.Forms.TrackBar
    Friend WithEvents trackbar_rojo As System.Windows.Forms.TrackBar
    Friend WithEvents visor_color As System.Windows.Forms.PictureBox
    Friend WithEvents nombres_colores As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_verde As System.Windows.Forms.Label
    Friend WithEvents lbl_azul As System.Windows.Forms.Label
    Friend WithEvents lbl_rojo As System.Windows.Forms.Label
    Friend WithEvents color_seleccionado As EvteTro.CasillaTexto
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents Habitaciones As System.Windows.Forms.Panel
    Friend WithEvents AñadirUnNuevoRecintoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EliminarUnRecintoExistenteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents Contornos As System.Windows.Forms.Panel
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents eti1 As System.Windows.Forms.Label
    Friend WithEvents CAPAS_ADICIONALES As EvteTro.CasillaTexto
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents MARGEN_BUSQUEDA As EvteTro.CasillaTexto
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents ELIMINAR_LINEAS_CERO As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents ELIMINAR_ENT_SUPERPUESTAS As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Mobiliario As System.Windows.Forms.Panel
    ''' <summary>
    ''' Both lists use the same Propiedades type, so a handler written for one can take either
    ''' through the sender argument.
    ''' </summary>
    Friend WithEvents ListaHab As Propiedades
    Friend WithEvents ListaMuebles As Propiedades
    Friend WithEvents TiposdeLinea As System.Windows.Forms.Panel
    Friend WithEvents TabControl3 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents Tipos_1 As System.Windows.Forms.PictureBox
    Friend WithEvents Tipos_2 As System.Windows.Forms.PictureBox
    Friend WithEvents Tipos_3 As System.Windows.Forms.PictureBox
    Friend WithEvents Tipos_4 As System.Windows.Forms.PictureBox
    Friend WithEvents Tipos_5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TipoLinea_Seleccionado As EvteTro.CasillaTexto
    Friend WithEvents ListaTiposLinea As System.Windows.Forms.ListBox
    Friend WithEvents TabPage13 As System.Windows.Forms.TabPage
    Friend WithEvents MenuOpciones As System.Windows.Forms.Panel
    Friend WithEvents SplitConten As System.Windows.Forms.SplitContainer
    Friend WithEvents ElMenuOpciones As EvteTro.ListaVista.ListaVista
    Friend WithEvents ElArbolOpciones As EvteTro.ArbolVista.ArbolVista
    Friend WithEvents ColorBloque As System.Windows.Forms.Button
    Friend WithEvents ColorCapa As System.Windows.Forms.Button
    Friend WithEvents TreeNodeImageList As System.Windows.Forms.ImageList
    Friend WithEvents TabPage14 As System.Windows.Forms.TabPage
    Friend WithEvents FuentesTexto As System.Windows.Forms.Panel
    Friend WithEvents ListaTextos As System.Windows.Forms.ListBox
    Friend WithEvents Previsualizacion As System.Windows.Forms.PictureBox
    Friend WithEvents FuenteSeleccionada As EvteTro.CasillaTexto
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The MARCAR_ERR_COLOR selector sits beside the MARCAR_ERR_ON check box in GroupBox8, though
    ''' nothing here links the selector's enabled state to the box.
    ''' </summary>
    Friend WithEvents MARCAR_ERR_COLOR As EvteTro.SelColor
    Friend WithEvents MARCAR_ERR_ON As System.Windows.Forms.CheckBox
    Friend WithEvents LabelMensaje1 As EvteTro.LabelMensaje
    Friend WithEvents BtnOk_Habitaciones As EvteTro.BarraEstado
    Friend WithEvents LabelMensaje2 As EvteTro.LabelMensaje
    Friend WithEvents OkSalirColores As EvteTro.BarraEstado
    Friend WithEvents LabelMensaje4 As EvteTro.LabelMensaje
    Friend WithEvents LabelMensaje3 As EvteTro.LabelMensaje
    Friend WithEvents BotonesOkSalirTipoLin As EvteTro.BarraEstado
    Friend WithEvents LabelMensaje5 As EvteTro.LabelMensaje
    Friend WithEvents BotonesOKContornos As EvteTro.BarraEstado
    Friend WithEvents LabelMensaje6 As EvteTro.LabelMensaje
    Friend WithEvents LabelMensaje7 As EvteTro.LabelMensaje
    Friend WithEvents LabelMensaje9 As EvteTro.LabelMensaje
    Friend WithEvents LabelMensaje8 As EvteTro.LabelMensaje
    Friend WithEvents LabelMensaje10 As EvteTro.LabelMensaje
    Friend WithEvents BtnOk_Mobiliario As EvteTro.BarraEstado
    Friend WithEvents BandaSuperior1 As EvteTro.BandaSuperior
    Friend WithEvents LabelMensaje11 As EvteTro.LabelMensaje
    Friend WithEvents BotonesOkSalir2 As EvteTro.BarraEstado
    Friend WithEvents LabelMensaje12 As EvteTro.LabelMensaje
    Friend WithEvents BandaSuperior2 As EvteTro.BandaSuperior
    Friend WithEvents BandaSuperior3 As EvteTro.BandaSuperior
    Friend WithEvents BandaSuperior4 As EvteTro.BandaSuperior
    Friend WithEvents BotonesOkOpciones As EvteTro.BarraEstado
    Friend WithEvents BandaSuperior5 As EvteTro.BandaSuperior

    ''' <summary>
    ''' This field is Public and is never assigned here, so it stays Nothing until outside code sets
    ''' it, and any code that uses it must allow for that.
    ''' </summary>
    Public _BarraSuperior As BarraSuperior
    ''' <summary>
    ''' A SelectedListViewItemCollection is a view onto its owning ListView's current selection
    ''' rather than a copy, so what this field shows changes whenever that list's selection changes.
    ''' </summary>
    Public opcionesMenuSeleccionadas As ListView.SelectedListViewItemCollection

    ''' <summary>
    ''' These six fields are typed Object, so any member used on them must be a late-bound call
    ''' resolved at run time or come after an explicit cast.
    ''' </summary>
    Private r_azul As Object
    Private r_verde As Object
    Private r_rojo As Object
    Private r_r As Object
    Private r_g As Object
    Private r_b As Object
    ''' <summary>
    ''' These integers start at 0 until assigned.
    ''' </summary>
    Private p_t As Integer
    Private p_opc As Integer
    ''' <summary>
    ''' Starts as Nothing, so code that reads it before an item is stored must check for Nothing.
    ''' </summary>
    Private elemento_seleccionado As System.Windows.Forms.ListViewItem
    Private nombre_seleccionado As String
    Private nombre_defecto As String
    ''' <summary>
    ''' Declared without bounds, the array is Nothing until it is assigned or ReDim'd, and indexing
    ''' it before then throws a NullReferenceException.
    ''' </summary>
    Private tabla_colores() As String
    ''' <summary>
    ''' The Dispose override below never disposes this form, so whoever creates it must close or
    ''' dispose it.
    ''' </summary>
    Private dfestilos As System.Windows.Forms.Form
    Private idioma_ As Idiomas

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this method when Just My Code is enabled.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, not during finalization, so the
        ' component container is touched only when it is still valid to use, and AndAlso skips the
        ' call when no container exists.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Always called, even when disposing is False, so the base control still releases its
        ' window handle and, on the explicit path, disposes its child controls.
        MyBase.Dispose(disposing)
    End Sub

End Class
