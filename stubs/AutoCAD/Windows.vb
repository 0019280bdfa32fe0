' Stand-in for the AutoCAD .NET API (Autodesk.AutoCAD.Windows): the host's windows, palette set, colour dialog
' and the context menu extension; only the members the add-ins 002 and 010 call.
Namespace Autodesk.AutoCAD.Windows

    ''' <summary>A host window (main window or a document's window): place, size and a native handle.</summary>
    Public Class Window
        Private nativa As System.Windows.Forms.NativeWindow
        Public Property Location As System.Drawing.Point
        Public Property Size As System.Drawing.Size = New System.Drawing.Size(1600, 900)
        Public ReadOnly Property Handle As IntPtr
            Get
                If nativa Is Nothing Then
                    nativa = New System.Windows.Forms.NativeWindow
                    nativa.CreateHandle(New System.Windows.Forms.CreateParams With {.Caption = ""})
                End If
                Return nativa.Handle
            End Get
        End Property
    End Class

    <Flags>
    Public Enum PaletteSetStyles
        ShowPropertiesMenu = 2
        ShowAutoHideButton = 4
        ShowCloseButton = 8
        NameEditable = 16
        ShowTabForSingle = 64
        UsePaletteNameAsTitleForSingle = 128
        Snappable = 32
    End Enum

    Public Class Palette
        Public ReadOnly Property Name As String
        Friend ReadOnly Pagina As System.Windows.Forms.TabPage
        Friend Sub New(nombre As String, p As System.Windows.Forms.TabPage)
            Name = nombre : Pagina = p
        End Sub
    End Class

    ''' <summary>A set of palettes shown in a window of its own, one tab per control added.</summary>
    Public Class PaletteSet
        Inherits Runtime.DisposableWrapper
        Private ReadOnly ventana As New System.Windows.Forms.Form
        Private ReadOnly pestanas As New System.Windows.Forms.TabControl With {.Dock = System.Windows.Forms.DockStyle.Fill}
        Public Property Style As PaletteSetStyles
        Public Property KeepFocus As Boolean

        Public Sub New(name As String)
            ventana.Text = name
            ventana.ShowInTaskbar = False
            ventana.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
            ventana.Controls.Add(pestanas)
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return ventana.Text
            End Get
        End Property

        Public Function Add(name As String, control As System.Windows.Forms.Control) As Palette
            Dim p As New System.Windows.Forms.TabPage(name)
            control.Dock = System.Windows.Forms.DockStyle.Fill
            p.Controls.Add(control)
            pestanas.TabPages.Add(p)
            Return New Palette(name, p)
        End Function

        Public Property MinimumSize As System.Drawing.Size
            Get
                Return ventana.MinimumSize
            End Get
            Set(value As System.Drawing.Size)
                ventana.MinimumSize = value
            End Set
        End Property

        Public Property Size As System.Drawing.Size
            Get
                Return ventana.Size
            End Get
            Set(value As System.Drawing.Size)
                ventana.Size = value
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return ventana.Visible
            End Get
            Set(value As Boolean)
                ventana.Visible = value
            End Set
        End Property
    End Class

    ''' <summary>The host's colour picker: a colour dialog whose choice comes back as an RGB colour.</summary>
    Public Class ColorDialog
        Public Property Color As Colors.Color = Colors.Color.FromColorIndex(Colors.ColorMethod.ByAci, 7)
        Public Function ShowDialog() As System.Windows.Forms.DialogResult
            Using d As New System.Windows.Forms.ColorDialog With {.Color = Color.ColorValue, .FullOpen = True}
                Dim r As System.Windows.Forms.DialogResult = d.ShowDialog()
                If r = System.Windows.Forms.DialogResult.OK Then Color = Colors.Color.FromRgb(d.Color.R, d.Color.G, d.Color.B)
                Return r
            End Using
        End Function
    End Class

    Public Class MenuItem
        Public Property Text As String
        Public Property Visible As Boolean = True
        Public Property Enabled As Boolean = True
        Public Event Click As EventHandler
        Public Sub New(value As String)
            Text = value
        End Sub
        ''' <summary>What the host does when the user picks the item.</summary>
        Friend Sub Pulsar()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class MenuItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of MenuItem)
    End Class

    ''' <summary>Items the host adds to an object's right-click menu; Popup is raised before the menu shows.</summary>
    Public Class ContextMenuExtension
        Public Property Title As String
        Public ReadOnly Property MenuItems As New MenuItemCollection
        Public Event Popup As EventHandler
        Friend Sub Mostrar()
            RaiseEvent Popup(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace
