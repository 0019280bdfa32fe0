' Stand-in for the AutoCAD .NET API (Autodesk.AutoCAD.ApplicationServices): the application, its documents (a
' file name, a drawing database, an editor, a command log) and the system variables; only the members the
' add-ins 002 and 010 call. Document.SendStringToExecute records each string and carries out "_saveas <path>".
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.Geometry

Namespace Autodesk.AutoCAD.ApplicationServices

    Public Class TransactionManager
        Inherits DatabaseServices.TransactionManager
    End Class

    Public Class DocumentLock
        Inherits Runtime.DisposableWrapper
        Private ReadOnly doc As Document
        Friend Sub New(d As Document)
            doc = d
            doc.Bloqueos += 1
        End Sub
        Protected Overrides Sub DeleteUnmanagedObject()
            doc.Bloqueos -= 1
        End Sub
    End Class

    Public NotInheritable Class Document
        Inherits Runtime.DisposableWrapper

        Public ReadOnly Property Name As String
        Public ReadOnly Property Database As Database
        Public ReadOnly Property Editor As EditorInput.Editor
        Public ReadOnly Property Window As New Windows.Window
        ''' <summary>The command running in the document ("" when none).</summary>
        Public ReadOnly Property CommandInProgress As String = ""
        Friend Bloqueos As Integer
        Friend ReadOnly Ordenes As New List(Of String)
        Friend ReadOnly Mensajes As New Text.StringBuilder
        Friend ReadOnly Preseleccion As New List(Of ObjectId)

        ''' <summary>Opens a drawing file (the stand-in's text format) as a document.</summary>
        Friend Sub New(fileName As String)
            Name = IO.Path.GetFullPath(fileName)
            Database = New Database
            Database.TransactionManager = New TransactionManager
            Database.ReadDwgFile(Name, IO.FileShare.Read, False, Nothing)
            Editor = New EditorInput.Editor(Me)
        End Sub

        Public ReadOnly Property TransactionManager As TransactionManager
            Get
                Return CType(Database.TransactionManager, TransactionManager)
            End Get
        End Property

        Public Function LockDocument() As DocumentLock
            Return New DocumentLock(Me)
        End Function

        ''' <summary>
        ''' Records the string in the document's command log. "_saveas &lt;path&gt;" is carried out: the drawing is
        ''' written to that file, which then becomes the document's name (as SAVEAS does).
        ''' </summary>
        Public Sub SendStringToExecute(command As String, activate As Boolean, wrapUpInactiveDoc As Boolean, echoCommand As Boolean)
            Ordenes.Add(command)
            Dim palabras As String() = command.Trim.Split(New Char() {" "c, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
            If palabras.Length >= 2 AndAlso palabras(0).TrimStart("_"c, "."c).Equals("saveas", StringComparison.OrdinalIgnoreCase) Then
                Dim ruta As String = palabras(1).Replace("\", IO.Path.DirectorySeparatorChar)
                Database.SaveAs(ruta, 0)
                _Name = IO.Path.GetFullPath(ruta)
            End If
        End Sub
    End Class

    Public NotInheritable Class DocumentCollection
        Implements IEnumerable

        Friend ReadOnly Documentos As New List(Of Document)
        Private activo As Document

        Public ReadOnly Property Count As Integer
            Get
                Return Documentos.Count
            End Get
        End Property

        Public Property MdiActiveDocument As Document
            Get
                Return activo
            End Get
            Set(value As Document)
                activo = value
                HostApplicationServices.WorkingDatabase = If(value Is Nothing, Nothing, value.Database)
            End Set
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Documentos.ToArray().GetEnumerator()
        End Function
    End Class

    Public NotInheritable Class Application
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property DocumentManager As New DocumentCollection
        Public Shared ReadOnly Property MainWindow As New Windows.Window
        Friend Shared ReadOnly MenusContextuales As New List(Of KeyValuePair(Of Runtime.RXClass, Windows.ContextMenuExtension))

        ''' <summary>
        ''' A system variable: VIEWCTR, VIEWSIZE and SCREENSIZE come from the active document's view and window,
        ''' the rest from the table (AutoCADStandIn.Anfitrion.Variables); one that is not held gives Nothing.
        ''' </summary>
        Public Shared Function GetSystemVariable(name As String) As Object
            Dim doc As Document = DocumentManager.MdiActiveDocument
            If doc IsNot Nothing Then
                Dim v As ViewportTableRecord = doc.Database.VentanaActiva
                Select Case name.ToUpperInvariant
                    Case "VIEWCTR" : Return New Point3d(v.CenterPoint.X, v.CenterPoint.Y, 0)
                    Case "VIEWSIZE" : Return v.Height
                    Case "SCREENSIZE" : Return New Point2d(doc.Window.Size.Width, doc.Window.Size.Height)
                    Case "DWGNAME" : Return IO.Path.GetFileName(doc.Name)
                    Case "DWGPREFIX" : Return IO.Path.GetDirectoryName(doc.Name) & IO.Path.DirectorySeparatorChar
                End Select
            End If
            Dim valor As Object = Nothing
            AutoCADStandIn.Anfitrion.Variables.TryGetValue(name, valor)
            Return valor
        End Function

        ''' <summary>As the host: CMDACTIVE can only be read, and CMDDIA takes only 0 or 1; else it throws.</summary>
        Public Shared Sub SetSystemVariable(name As String, value As Object)
            If name.Equals("CMDACTIVE", StringComparison.OrdinalIgnoreCase) OrElse
               (name.Equals("CMDDIA", StringComparison.OrdinalIgnoreCase) AndAlso CInt(value) <> 0 AndAlso CInt(value) <> 1) Then
                Throw New Runtime.Exception("eInvalidInput")
            End If
            AutoCADStandIn.Anfitrion.Variables(name) = value
        End Sub

        Public Shared Sub ShowModelessDialog(formToShow As System.Windows.Forms.Form)
            formToShow.Show()
        End Sub

        Public Shared Sub UpdateScreen()
        End Sub

        Public Shared Sub AddObjectContextMenuExtension(rxClass As Runtime.RXClass, menuExtension As Windows.ContextMenuExtension)
            MenusContextuales.Add(New KeyValuePair(Of Runtime.RXClass, Windows.ContextMenuExtension)(rxClass, menuExtension))
        End Sub

        Public Shared Sub RemoveObjectContextMenuExtension(rxClass As Runtime.RXClass, menuExtension As Windows.ContextMenuExtension)
            MenusContextuales.RemoveAll(Function(kv) kv.Key Is rxClass AndAlso kv.Value Is menuExtension)
        End Sub
    End Class

End Namespace

Namespace AutoCADStandIn

    ''' <summary>
    ''' The host's side of the stand-in (not AutoCAD API): what the host example uses to open drawings, give the
    ''' editor its answers, preselect objects, raise a context menu and read a document's command log.
    ''' </summary>
    Public Module Anfitrion
        Public ReadOnly Variables As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase) From {
            {"LASTPOINT", New Point3d(0, 0, 0)}, {"CMDDIA", CShort(1)}, {"CMDACTIVE", CShort(0)}, {"FILEDIA", CShort(1)}}
        Private ReadOnly respuestas As New Queue(Of String)

        Public Function AbrirDocumento(ruta As String) As Autodesk.AutoCAD.ApplicationServices.Document
            Dim doc As New Autodesk.AutoCAD.ApplicationServices.Document(ruta)
            Autodesk.AutoCAD.ApplicationServices.Application.DocumentManager.Documentos.Add(doc)
            Autodesk.AutoCAD.ApplicationServices.Application.DocumentManager.MdiActiveDocument = doc
            Return doc
        End Function

        ''' <summary>Closes every document and drops the answers not taken.</summary>
        Public Sub CerrarDocumentos()
            Autodesk.AutoCAD.ApplicationServices.Application.DocumentManager.Documentos.Clear()
            Autodesk.AutoCAD.ApplicationServices.Application.DocumentManager.MdiActiveDocument = Nothing
            respuestas.Clear()
        End Sub

        ''' <summary>Queues an answer for the next prompt (a point "x,y,z", "#handle", "" for Enter, "*cancel*").</summary>
        Public Sub AgregarRespuesta(r As String)
            respuestas.Enqueue(r)
        End Sub

        Friend Function Respuesta(mensaje As String) As String
            Dim r As String = If(respuestas.Count > 0, respuestas.Dequeue(), Nothing)
            Console.WriteLine(mensaje & " " & If(r, "*cancel*"))
            Return r
        End Function

        Friend Function Punto(s As String) As Point3d
            Dim c As String() = s.Split(","c)
            Dim inv As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
            Return New Point3d(Double.Parse(c(0), inv), Double.Parse(c(1), inv), If(c.Length > 2, Double.Parse(c(2), inv), 0))
        End Function

        ''' <summary>The model space entity of a document with that handle (Null if none).</summary>
        Public Function Entidad(doc As Autodesk.AutoCAD.ApplicationServices.Document, handle As Long) As Autodesk.AutoCAD.DatabaseServices.ObjectId
            For Each id As Autodesk.AutoCAD.DatabaseServices.ObjectId In doc.Database.EspacioModelo
                If id.Handle = handle Then Return id
            Next
            Return Autodesk.AutoCAD.DatabaseServices.ObjectId.Null
        End Function

        ''' <summary>Model space handles, in order.</summary>
        Public Function Entidades(doc As Autodesk.AutoCAD.ApplicationServices.Document) As List(Of Long)
            Dim l As New List(Of Long)
            For Each id As Autodesk.AutoCAD.DatabaseServices.ObjectId In doc.Database.EspacioModelo
                l.Add(id.Handle)
            Next
            Return l
        End Function

        ''' <summary>Sets the pickfirst set of a document (the objects selected before a command).</summary>
        Public Sub Preseleccionar(doc As Autodesk.AutoCAD.ApplicationServices.Document, manejadores As IEnumerable(Of Long))
            doc.Preseleccion.Clear()
            For Each h As Long In manejadores
                Dim id As Autodesk.AutoCAD.DatabaseServices.ObjectId = Entidad(doc, h)
                If Not id.IsNull Then doc.Preseleccion.Add(id)
            Next
        End Sub

        ''' <summary>The user picks objects of a document (SelectionAdded; pickfirst when picked with no command running).</summary>
        Public Sub Seleccionar(doc As Autodesk.AutoCAD.ApplicationServices.Document, manejadores As IEnumerable(Of Long), pickfirst As Boolean)
            Dim ids As New List(Of Autodesk.AutoCAD.DatabaseServices.ObjectId)
            For Each h As Long In manejadores
                ids.Add(Entidad(doc, h))
            Next
            doc.Editor.Seleccionar(ids, If(pickfirst, Autodesk.AutoCAD.EditorInput.SelectionFlags.PickfirstSet, Autodesk.AutoCAD.EditorInput.SelectionFlags.Normal))
        End Sub

        Public Function Ordenes(doc As Autodesk.AutoCAD.ApplicationServices.Document) As List(Of String)
            Return doc.Ordenes
        End Function

        Public Function Mensajes(doc As Autodesk.AutoCAD.ApplicationServices.Document) As String
            Return doc.Mensajes.ToString
        End Function

        ''' <summary>
        ''' The right-click menu over the pickfirst set: raises Popup of each extension registered for the class of a
        ''' selected object and gives the items the menu shows.
        ''' </summary>
        Public Function MostrarMenu(doc As Autodesk.AutoCAD.ApplicationServices.Document) As List(Of Autodesk.AutoCAD.Windows.MenuItem)
            Dim items As New List(Of Autodesk.AutoCAD.Windows.MenuItem)
            For Each kv In Autodesk.AutoCAD.ApplicationServices.Application.MenusContextuales.ToArray()
                If doc.Preseleccion.Exists(Function(id) kv.Key.IsAssignableFrom(id.Objeto.GetType)) Then
                    kv.Value.Mostrar()
                    For Each it As Autodesk.AutoCAD.Windows.MenuItem In kv.Value.MenuItems
                        If it.Visible Then items.Add(it)
                    Next
                End If
            Next
            Return items
        End Function

        Public Sub PulsarMenu(item As Autodesk.AutoCAD.Windows.MenuItem)
            item.Pulsar()
        End Sub
    End Module

End Namespace
