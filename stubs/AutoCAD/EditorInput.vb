' Stand-in for the AutoCAD .NET API (Autodesk.AutoCAD.EditorInput): the command-line editor of a document. It
' answers point, entity and selection prompts from the answers the host was given (AutoCADStandIn.Anfitrion),
' keeps the current view and UCS, and writes messages to the console; only the members 002 and 010 call.
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.Geometry

Namespace Autodesk.AutoCAD.EditorInput

    Public Enum PromptStatus
        None = 5000
        Modeless = 5027
        Other = 5028
        OK = 5100
        Keyword = -5005
        Cancel = -5002
        [Error] = -5001
    End Enum

    Public Class PromptResult
        Public ReadOnly Property Status As PromptStatus
        Friend Sub New(s As PromptStatus)
            Status = s
        End Sub
    End Class

    Public Class PromptPointResult
        Inherits PromptResult
        Public ReadOnly Property Value As Point3d
        Friend Sub New(s As PromptStatus, p As Point3d)
            MyBase.New(s)
            Value = p
        End Sub
    End Class

    Public Class PromptEntityResult
        Inherits PromptResult
        Public ReadOnly Property ObjectId As ObjectId
        Public ReadOnly Property PickedPoint As Point3d
        Friend Sub New(s As PromptStatus, id As ObjectId, p As Point3d)
            MyBase.New(s)
            ObjectId = id : PickedPoint = p
        End Sub
    End Class

    Public Class PromptSelectionResult
        Inherits PromptResult
        Public ReadOnly Property Value As SelectionSet
        Friend Sub New(s As PromptStatus, v As SelectionSet)
            MyBase.New(s)
            Value = v
        End Sub
    End Class

    Public Class PromptOptions
        Public Property Message As String
        Public Property AllowNone As Boolean
        Public Sub New(message As String)
            Me.Message = message
        End Sub
    End Class

    Public Class PromptPointOptions
        Inherits PromptOptions
        Public Property UseBasePoint As Boolean
        Public Property BasePoint As Point3d
        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class PromptEntityOptions
        Inherits PromptOptions
        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Enum SelectionFlags
        Normal = 0
        PickPoints = 1
        Duplicates = 2
        NestedEntities = 4
        SubEntities = 8
        SinglePick = 16
        PickfirstSet = 32
        PreviousSet = 64
        SubSelection = 128
        Undo = 256
        FailedPickAuto = 512
    End Enum

    Public Class SelectedObject
        Public ReadOnly Property ObjectId As ObjectId
        Friend Sub New(id As ObjectId)
            ObjectId = id
        End Sub
    End Class

    Public Class SelectionSet
        Implements IEnumerable
        Private ReadOnly objetos As New List(Of SelectedObject)
        Friend Sub New(ids As IEnumerable(Of ObjectId))
            For Each id As ObjectId In ids
                objetos.Add(New SelectedObject(id))
            Next
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return objetos.Count
            End Get
        End Property
        Public Function GetObjectIds() As ObjectId()
            Return objetos.ConvertAll(Function(o) o.ObjectId).ToArray()
        End Function
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return objetos.GetEnumerator()
        End Function
    End Class

    Public Class SelectionAddedEventArgs
        Inherits EventArgs
        Public ReadOnly Property AddedObjects As SelectionSet
        Public ReadOnly Property Flags As SelectionFlags
        Friend Sub New(s As SelectionSet, f As SelectionFlags)
            AddedObjects = s : Flags = f
        End Sub
    End Class
    Public Delegate Sub SelectionAddedEventHandler(sender As Object, e As SelectionAddedEventArgs)

    ''' <summary>Where the cursor is while a point is asked, and what may be drawn there.</summary>
    Public Class InputPointContext
        Public ReadOnly Property ComputedPoint As Point3d
        Public ReadOnly Property RawPoint As Point3d
        Public ReadOnly Property DrawContext As New GraphicsInterface.ViewportDraw
        Friend Sub New(p As Point3d)
            ComputedPoint = p : RawPoint = p
        End Sub
    End Class

    ''' <summary>Raised when a point answer is taken (the cursor rests there).</summary>
    Public Class PointMonitorEventArgs
        Inherits EventArgs
        Public ReadOnly Property Context As InputPointContext
        Friend Sub New(p As Point3d)
            Context = New InputPointContext(p)
        End Sub
    End Class
    Public Delegate Sub PointMonitorEventHandler(sender As Object, e As PointMonitorEventArgs)

    Public NotInheritable Class Editor
        Public ReadOnly Property Document As Document
        Public Property CurrentUserCoordinateSystem As Matrix3d = Matrix3d.Identity
        Public Event PointMonitor As PointMonitorEventHandler
        Public Event SelectionAdded As SelectionAddedEventHandler

        Friend Sub New(doc As Document)
            Document = doc
        End Sub

        ''' <summary>The user adds objects to a selection (raises SelectionAdded).</summary>
        Friend Sub Seleccionar(ids As IEnumerable(Of ObjectId), flags As SelectionFlags)
            RaiseEvent SelectionAdded(Me, New SelectionAddedEventArgs(New SelectionSet(ids), flags))
        End Sub

        Public Sub WriteMessage(message As String, ParamArray parameter As Object())
            Dim texto As String = If(parameter Is Nothing OrElse parameter.Length = 0, message, String.Format(message, parameter))
            Document.Mensajes.Append(texto)
            Console.Write(texto)
        End Sub

        ''' <summary>True while no command runs in the document.</summary>
        Public ReadOnly Property IsQuiescent As Boolean
            Get
                Return Document.CommandInProgress = ""
            End Get
        End Property

        Public Function GetCurrentView() As ViewTableRecord
            Dim v As New ViewTableRecord
            v.CopyFrom(Document.Database.VentanaActiva)
            Return v
        End Function

        Public Sub SetCurrentView(value As ViewTableRecord)
            Document.Database.VentanaActiva.CopyFrom(value)
        End Sub

        ''' <summary>The world point under a pixel of the document window, through the current view.</summary>
        Public Function PointToWorld(pt As System.Drawing.Point) As Point3d
            Dim v As ViewportTableRecord = Document.Database.VentanaActiva
            Dim tam As System.Drawing.Size = Document.Window.Size
            Dim escala As Double = v.Height / tam.Height
            Return New Point3d(v.CenterPoint.X + (pt.X - tam.Width / 2) * escala, v.CenterPoint.Y + (tam.Height / 2 - pt.Y) * escala, 0)
        End Function

        ''' <summary>The objects selected before the command (the pickfirst set).</summary>
        Public Function SelectImplied() As PromptSelectionResult
            If Document.Preseleccion.Count = 0 Then Return New PromptSelectionResult(PromptStatus.Error, Nothing)
            Return New PromptSelectionResult(PromptStatus.OK, New SelectionSet(Document.Preseleccion))
        End Function

        Public Function GetPoint(message As String) As PromptPointResult
            Return GetPoint(New PromptPointOptions(message))
        End Function

        ''' <summary>Takes the next answer: a point "x,y,z" (OK), "" for Enter (None if allowed) or "*cancel*".</summary>
        Public Function GetPoint(options As PromptPointOptions) As PromptPointResult
            Dim r As String = AutoCADStandIn.Anfitrion.Respuesta(options.Message)
            If r Is Nothing OrElse r = "*cancel*" Then Return New PromptPointResult(PromptStatus.Cancel, Nothing)
            If r = "" Then Return New PromptPointResult(If(options.AllowNone, PromptStatus.None, PromptStatus.Error), Nothing)
            Dim p As Point3d = AutoCADStandIn.Anfitrion.Punto(r)
            RaiseEvent PointMonitor(Me, New PointMonitorEventArgs(p))
            AutoCADStandIn.Anfitrion.Variables("LASTPOINT") = p
            Return New PromptPointResult(PromptStatus.OK, p)
        End Function

        ''' <summary>Takes the next answer: "#handle" or "#handle@x,y,z" picks that entity, "" is Enter, "*cancel*" cancels.</summary>
        Public Function GetEntity(options As PromptEntityOptions) As PromptEntityResult
            Dim r As String = AutoCADStandIn.Anfitrion.Respuesta(options.Message)
            If r Is Nothing OrElse r = "*cancel*" Then Return New PromptEntityResult(PromptStatus.Cancel, ObjectId.Null, Nothing)
            If r = "" Then Return New PromptEntityResult(If(options.AllowNone, PromptStatus.None, PromptStatus.Error), ObjectId.Null, Nothing)
            Dim partes As String() = r.TrimStart("#"c).Split("@"c)
            Dim id As ObjectId = AutoCADStandIn.Anfitrion.Entidad(Document, CLng(partes(0)))
            If id.IsNull Then Return New PromptEntityResult(PromptStatus.Error, id, Nothing)
            Dim p As Point3d = If(partes.Length > 1, AutoCADStandIn.Anfitrion.Punto(partes(1)), CType(id.Objeto, Entity).GeometricExtents.MinPoint)
            Return New PromptEntityResult(PromptStatus.OK, id, p)
        End Function
    End Class

End Namespace
