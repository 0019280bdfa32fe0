' Declares the designer half of a Windows Forms window, holding its controls as fields, its
' data-access objects and its native window calls. The controls include a rich text box, two tab
' controls with their pages, checked list boxes, a web browser, buttons, timers, a context menu,
' and custom controls from the EvteTro library. An OleDb adapter and DataTable sit beside these
' fields, together with string state. Native user32 functions give access to window showing,
' focus, foreground and ancestor lookup, and Dispose frees the component container before the base
' form cleans up.
Imports System.Data.OleDb
Imports EvteTro
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Txt_Almacen
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any method elsewhere in this partial class attach to these controls' events
    ''' with a Handles clause, and rebinds those handlers when a field is reassigned.
    ''' </summary>
    Friend WithEvents TextoAdibujar As System.Windows.Forms.RichTextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Gestion As System.Windows.Forms.TabPage
    ''' <summary>
    ''' A second tab control nested inside the first; the pages declared just below are its tabs.
    ''' </summary>
    Friend WithEvents DesdeDonde As System.Windows.Forms.TabControl
    Friend WithEvents deDibujo As System.Windows.Forms.TabPage
    Friend WithEvents deArchivo As System.Windows.Forms.TabPage
    Friend WithEvents deWeb As System.Windows.Forms.TabPage
    Friend WithEvents dePortapapeles As System.Windows.Forms.TabPage
    Friend WithEvents LabelMensaje1 As EvteTro.LabelMensaje
    Friend WithEvents deEscribir As System.Windows.Forms.TabPage
    Friend WithEvents AñadirTexto As EvteTro.LabelMensaje
    Friend WithEvents CogerEscribiendo As System.Windows.Forms.TextBox
    Friend WithEvents Web As System.Windows.Forms.WebBrowser
    Friend WithEvents DireccionWeb As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Checked list boxes hold items with a check state of their own, separate from selection, so
    ''' one list can mark several entries at once.
    ''' </summary>
    Friend WithEvents TextosArchivo As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Archivo As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents TextosWeb As System.Windows.Forms.CheckedListBox
    ''' <summary>
    ''' The menu items declared after this one and the two separators belong to this context menu
    ''' strip.
    ''' </summary>
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SeleccionarTodosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuitarTodosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CapitalizarTodosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AMayusculasTodosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AMinusculasTodosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PortaPapeles As System.Windows.Forms.CheckedListBox
    Friend WithEvents ActPortapapeles As System.Windows.Forms.Button
    Friend WithEvents ActWeb As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ActCogerDibujo As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    ''' <summary>
    ''' The check boxes and value controls named with the Campo prefix are paired by name, for
    ''' example Campo7 with Campo7Valor, and the value control types differ between pairs:
    ''' CasillaTexto, SelColor or PanelOpciones.
    ''' </summary>
    Friend WithEvents PanelCaracteristicas As System.Windows.Forms.GroupBox
    Friend WithEvents ActCogerDibujoSel As System.Windows.Forms.Button
    Friend WithEvents TextosDibujo As EvteTro.Propiedades
    Friend WithEvents UsarCaracteristicas As EvteTro.CtlCheckBox
    Friend WithEvents Campo72 As EvteTro.CtlCheckBox
    Friend WithEvents Campo7Valor As EvteTro.CasillaTexto
    Friend WithEvents Campo7 As EvteTro.CtlCheckBox
    Friend WithEvents Campo40 As EvteTro.CtlCheckBox
    Friend WithEvents Campo50 As EvteTro.CtlCheckBox
    Friend WithEvents Campo8Valor As EvteTro.CasillaTexto
    Friend WithEvents Campo62Valor As EvteTro.SelColor
    Friend WithEvents Campo8 As EvteTro.CtlCheckBox
    Friend WithEvents Campo62 As EvteTro.CtlCheckBox
    Friend WithEvents Campo50Valor As EvteTro.CasillaTexto
    Friend WithEvents Campo40Valor As EvteTro.CasillaTexto
    Friend WithEvents Campo72Valor As EvteTro.PanelOpciones
    Friend WithEvents ColocarAutoCAD As EvteTro.LabelMensaje
    Friend WithEvents CantidadDibujo As System.Windows.Forms.Label
    Friend WithEvents CantidadArchivo As System.Windows.Forms.Label
    Friend WithEvents CantidadWeb As System.Windows.Forms.Label
    Friend WithEvents CantidadPorta As System.Windows.Forms.Label
    Friend WithEvents VaciarAlmacen As EvteTro.LabelMensaje
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents FiltroTextos As EvteTro.CasillaTexto
    Friend WithEvents ListaTotal As EvteTro.Propiedades
    Friend WithEvents ActFiltroTextos As System.Windows.Forms.Button
    Friend WithEvents InvertirSeleccion As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GuardarAlmacen As EvteTro.CtlCheckBox
    Friend WithEvents SelArchivo As EvteTro.LabelMensaje
    Friend WithEvents AutoCompletar As EvteTro.CtlCheckBox
    Friend WithEvents LabelMensaje2 As EvteTro.LabelMensaje
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Campo0Valor As EvteTro.PanelOpciones
    Friend WithEvents ComboTextos As System.Windows.Forms.ComboBox
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LimpiarLaListaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Idiomas1 As EvteTro.Idiomas
    Friend WithEvents Almacen1 As EvteTro.Almacen

    ''' <summary>
    ''' Declared Public and without WithEvents, so its events cannot be handled through Handles
    ''' clauses, and code outside this assembly can read or replace it.
    ''' </summary>
    Public BarraSuperior As EvteTro.BarraSuperior
    Private _storeFile As String
    ''' <summary>
    ''' An OleDbDataAdapter fills a DataTable through its Fill method and can write row changes back
    ''' through Update, so these two fields are meant to be used as a pair.
    ''' </summary>
    Private _dataAdapter As System.Data.OleDb.OleDbDataAdapter
    Private _dataTable As System.Data.DataTable
    Friend WithEvents menuTexto As System.Windows.Forms.ListBox
    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread, so their handlers can touch the controls
    ''' above without marshalling.
    ''' </summary>
    Friend WithEvents FueraMarco As System.Windows.Forms.Timer
    Friend WithEvents DatosAutoCAD As System.Windows.Forms.Timer
    Friend WithEvents ColocacionTerminada As System.Windows.Forms.Timer
    Private Const StateReady As Integer = 1
    Private Const StateDone As Integer = 9
    Private _currentText As String
    Private _previousText As String

    ''' <summary>
    ''' SetLastError lets a caller read the Win32 error code through Marshal.GetLastWin32Error after
    ''' a failed call; ExactSpelling makes the runtime look up the entry point by this exact name
    ''' only.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("user32", ExactSpelling:=True, CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True)> _
    Private Shared Function ShowWindow( _
            ByVal p0 As System.Int32, _
            ByVal p1 As System.Int32 _
    ) As System.Int32
    End Function

    ''' <summary>
    ''' Takes a native window handle as IntPtr.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("user32", ExactSpelling:=True, CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True)> _
    Private Shared Function SetFocus( _
            ByVal p0 As System.IntPtr _
    ) As Object
    End Function

    ' 1) get an handle to the window you want to activate (use Spy++ from Visual Studio)
    ' 2) call ShowWindow to restore it if the window was minimized
    ' 3) finally call SetForegroundWindow to make it active
    <System.Runtime.InteropServices.DllImport("user32.dll")> _
    Public Shared Function SetForegroundWindow(ByVal hWnd As IntPtr) As Boolean
    End Function

    ''' <summary>
    ''' Returns the native handle of an ancestor window of hwnd, with gaFlags choosing which
    ''' ancestor is looked up.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("user32.dll", ExactSpelling:=True)> _
    Private Shared Function GetAncestor(ByVal hwnd As IntPtr, _
                    ByVal gaFlags As GetAncestor_Flags) As IntPtr
    End Function

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form's Dispose still runs if disposing the component
        ' container throws.
        Try
            ' The container is touched only when disposing is True, that is on an explicit Dispose
            ' call rather than from the finalizer, where managed objects must not be used.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            ' The base Form disposes its child controls and window handle here, so this call has
            ' to run on every path.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
