' Stand-in for the AutoCAD .NET API (Autodesk.AutoCAD.DatabaseServices): an in-memory drawing database with its
' symbol tables, entities, summary info and transactions, read from and written to the small text format of
' Dibujo.vb. Only the members the add-ins 002 and 010 call (and what the host needs to fill a drawing).
Imports Autodesk.AutoCAD.Geometry
Imports Autodesk.AutoCAD.Runtime

Namespace Autodesk.AutoCAD.DatabaseServices

    Public Enum OpenMode
        ForRead = 0
        ForWrite = 1
        ForNotify = 2
    End Enum

    ''' <summary>The id of an object in a drawing database (its handle there).</summary>
    Public Structure ObjectId
        Friend ReadOnly Objeto As DBObject

        Friend Sub New(o As DBObject)
            Objeto = o
        End Sub

        Public Shared ReadOnly Property Null As ObjectId
            Get
                Return New ObjectId(Nothing)
            End Get
        End Property

        Public ReadOnly Property IsNull As Boolean
            Get
                Return Objeto Is Nothing
            End Get
        End Property

        Public ReadOnly Property Handle As Long
            Get
                Return If(Objeto Is Nothing, 0, Objeto.Manejador)
            End Get
        End Property

        Public ReadOnly Property Database As Database
            Get
                Return If(Objeto Is Nothing, Nothing, Objeto.Database)
            End Get
        End Property


        ''' <summary>Opens the object in the database's top transaction.</summary>
        Public Function GetObject(mode As OpenMode) As DBObject
            If Objeto Is Nothing Then Throw New Runtime.Exception("eNullObjectId")
            Dim tr As Transaction = Objeto.Database.TransactionManager.TopTransaction
            If tr Is Nothing Then Throw New Runtime.Exception("eNoActiveTransactions")
            Return tr.GetObject(Me, mode)
        End Function

        Public Shared Operator =(a As ObjectId, b As ObjectId) As Boolean
            Return a.Objeto Is b.Objeto
        End Operator
        Public Shared Operator <>(a As ObjectId, b As ObjectId) As Boolean
            Return a.Objeto IsNot b.Objeto
        End Operator
        Public Overrides Function ToString() As String
            Return "(" & Handle & ")"
        End Function
    End Structure

    ''' <summary>One value of a result buffer: its type code (LispDataType or DXF code) and the value.</summary>
    Public Structure TypedValue
        Public ReadOnly Property TypeCode As Short
        Public ReadOnly Property Value As Object
        Public Sub New(typeCode As Integer, value As Object)
            Me.TypeCode = CShort(typeCode)
            Me.Value = value
        End Sub
        Public Overrides Function ToString() As String
            Return "(" & TypeCode & "," & Convert.ToString(Value, Globalization.CultureInfo.InvariantCulture) & ")"
        End Function
    End Structure

    ''' <summary>A list of typed values; ToString gives "(" then each value as " (code,value)" then " )".</summary>
    Public Class ResultBuffer
        Inherits DisposableWrapper
        Implements IEnumerable

        Private ReadOnly valores As New List(Of TypedValue)

        Public Sub New()
        End Sub
        Public Sub New(ParamArray values As TypedValue())
            If values IsNot Nothing Then valores.AddRange(values)
        End Sub
        Public Sub Add(value As TypedValue)
            valores.Add(value)
        End Sub
        Public Function AsArray() As TypedValue()
            Return valores.ToArray()
        End Function
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return valores.GetEnumerator()
        End Function
        Public Overrides Function ToString() As String
            Dim s As New Text.StringBuilder("(")
            For Each v As TypedValue In valores
                s.Append(" ").Append(v.ToString)
            Next
            Return s.Append(" )").ToString
        End Function
    End Class

    ''' <summary>Box of an entity; ToString "((minx,miny,minz),(maxx,maxy,maxz))".</summary>
    Public Structure Extents3d
        Public ReadOnly Property MinPoint As Point3d
        Public ReadOnly Property MaxPoint As Point3d
        Public Sub New(min As Point3d, max As Point3d)
            MinPoint = min : MaxPoint = max
        End Sub
        Friend Shared Function DePuntos(puntos As IEnumerable(Of Point3d)) As Extents3d
            Dim hay As Boolean = False
            Dim x0, y0, z0, x1, y1, z1 As Double
            For Each p As Point3d In puntos
                If Not hay Then
                    x0 = p.X : y0 = p.Y : z0 = p.Z : x1 = p.X : y1 = p.Y : z1 = p.Z : hay = True
                Else
                    x0 = Math.Min(x0, p.X) : y0 = Math.Min(y0, p.Y) : z0 = Math.Min(z0, p.Z)
                    x1 = Math.Max(x1, p.X) : y1 = Math.Max(y1, p.Y) : z1 = Math.Max(z1, p.Z)
                End If
            Next
            If Not hay Then Throw New Runtime.Exception("eNullExtents")
            Return New Extents3d(New Point3d(x0, y0, z0), New Point3d(x1, y1, z1))
        End Function
        Public Overrides Function ToString() As String
            Return "(" & MinPoint.ToString & "," & MaxPoint.ToString & ")"
        End Function
    End Structure

    Public Class DBObject
        Inherits GraphicsInterface.Drawable

        Friend Manejador As Long
        Friend Xdatos As New Dictionary(Of String, ResultBuffer)(StringComparer.OrdinalIgnoreCase)

        Public ReadOnly Property Database As Database
        Friend Sub Asignar(db As Database, handle As Long)
            _Database = db
            Manejador = handle
        End Sub

        Public ReadOnly Property ObjectId As ObjectId
            Get
                Return If(Database Is Nothing, ObjectId.Null, New ObjectId(Me))
            End Get
        End Property
        Public ReadOnly Property IsReadEnabled As Boolean = True
        Public ReadOnly Property IsWriteEnabled As Boolean
        Public ReadOnly Property HasFields As Boolean
        Public ReadOnly Property IsAProxy As Boolean

        Public Sub UpgradeOpen()
            _IsWriteEnabled = True
        End Sub

        ''' <summary>The extended data stored under an application name, or Nothing.</summary>
        Public Function GetXDataForApplication(applicationName As String) As ResultBuffer
            Dim rb As ResultBuffer = Nothing
            Xdatos.TryGetValue(applicationName, rb)
            Return rb
        End Function
    End Class

    Public MustInherit Class Entity
        Inherits DBObject

        Public Property Layer As String = "0"
        Public Property Color As Colors.Color = Colors.Color.FromColorIndex(Colors.ColorMethod.ByLayer, 256)

        Public Property LayerId As ObjectId
            Get
                If Database Is Nothing Then Return ObjectId.Null
                Dim capas As LayerTable = Database.LayerTableId.Objeto
                Return If(capas.Has(Layer), capas(Layer), ObjectId.Null)
            End Get
            Set(value As ObjectId)
                Layer = CType(value.Objeto, LayerTableRecord).Name
            End Set
        End Property

        ''' <summary>The points that define the entity (the stretch points).</summary>
        Friend MustOverride Function Puntos() As List(Of Point3d)

        Public Overridable ReadOnly Property GeometricExtents As Extents3d
            Get
                Return Extents3d.DePuntos(Puntos())
            End Get
        End Property

        Public Overridable Sub GetStretchPoints(stretchPoints As Point3dCollection)
            For Each p As Point3d In Puntos()
                stretchPoints.Add(p)
            Next
        End Sub

        ''' <summary>The entity coordinate system (all stand-in entities lie in the world XY plane).</summary>
        Public Overridable ReadOnly Property Ecs As Matrix3d
            Get
                Return Matrix3d.Identity
            End Get
        End Property

        Public Overridable Function GetPlane() As Plane
            Dim pts As List(Of Point3d) = Puntos()
            Return New Plane(If(pts.Count > 0, pts(0), Point3d.Origin), Vector3d.ZAxis)
        End Function
    End Class

    Public MustInherit Class Curve
        Inherits Entity
        Public MustOverride ReadOnly Property StartParam As Double
        Public MustOverride ReadOnly Property EndParam As Double
        Public MustOverride Function GetPointAtParameter(value As Double) As Point3d
        Public Overridable ReadOnly Property StartPoint As Point3d
            Get
                Return GetPointAtParameter(StartParam)
            End Get
        End Property
        Public Overridable ReadOnly Property EndPoint As Point3d
            Get
                Return GetPointAtParameter(EndParam)
            End Get
        End Property
        Public MustOverride Function GetClosestPointTo(givenPoint As Point3d, extend As Boolean) As Point3d
    End Class

    Public Class Line
        Inherits Curve
        Private inicio, fin As Point3d
        Public Sub New()
        End Sub
        Public Sub New(pointer1 As Point3d, pointer2 As Point3d)
            inicio = pointer1 : fin = pointer2
        End Sub
        Public Overrides ReadOnly Property StartPoint As Point3d
            Get
                Return inicio
            End Get
        End Property
        Public Overrides ReadOnly Property EndPoint As Point3d
            Get
                Return fin
            End Get
        End Property
        Public Overrides ReadOnly Property StartParam As Double = 0
        Public Overrides ReadOnly Property EndParam As Double
            Get
                Return inicio.DistanceTo(fin)
            End Get
        End Property
        Public Overrides Function GetPointAtParameter(value As Double) As Point3d
            Dim l As Double = EndParam
            Return If(l = 0, inicio, inicio + (value / l) * (fin - inicio))
        End Function
        Public Overrides Function GetClosestPointTo(givenPoint As Point3d, extend As Boolean) As Point3d
            Dim c As Curve3d = If(extend, New Line3d(inicio, fin), New LineSegment3d(inicio, fin))
            Return c.GetClosestPointTo(givenPoint, Tolerance.Global).Point
        End Function
        Friend Overrides Function Puntos() As List(Of Point3d)
            Return New List(Of Point3d) From {inicio, fin}
        End Function
    End Class

    Public Class Circle
        Inherits Curve
        Public Property Center As Point3d
        Public Property Radius As Double
        Public Overrides ReadOnly Property StartParam As Double = 0
        Public Overrides ReadOnly Property EndParam As Double = 2 * Math.PI
        Public Overrides Function GetPointAtParameter(value As Double) As Point3d
            Return Center + New Vector3d(Radius * Math.Cos(value), Radius * Math.Sin(value), 0)
        End Function
        Public Overrides Function GetClosestPointTo(givenPoint As Point3d, extend As Boolean) As Point3d
            Dim d As Vector3d = givenPoint - Center
            Return GetPointAtParameter(Math.Atan2(d.Y, d.X))
        End Function
        Public Overrides ReadOnly Property GeometricExtents As Extents3d
            Get
                Return New Extents3d(Center - New Vector3d(Radius, Radius, 0), Center + New Vector3d(Radius, Radius, 0))
            End Get
        End Property
        Friend Overrides Function Puntos() As List(Of Point3d)
            Return New List(Of Point3d) From {Center}
        End Function
    End Class

    ''' <summary>An arc counter-clockwise from StartAngle to EndAngle (radians); its parameters are the angles.</summary>
    Public Class Arc
        Inherits Curve
        Public Property Center As Point3d
        Public Property Radius As Double
        Public Property StartAngle As Double
        Public Property EndAngle As Double
        Public Overrides ReadOnly Property StartParam As Double
            Get
                Return StartAngle
            End Get
        End Property
        Public Overrides ReadOnly Property EndParam As Double
            Get
                Return If(EndAngle > StartAngle, EndAngle, EndAngle + 2 * Math.PI)
            End Get
        End Property
        Public Overrides Function GetPointAtParameter(value As Double) As Point3d
            Return Center + New Vector3d(Radius * Math.Cos(value), Radius * Math.Sin(value), 0)
        End Function
        Public Overrides Function GetClosestPointTo(givenPoint As Point3d, extend As Boolean) As Point3d
            Dim d As Vector3d = givenPoint - Center
            Dim a As Double = Math.Atan2(d.Y, d.X)
            Do While a < StartParam : a += 2 * Math.PI : Loop
            If a <= EndParam OrElse extend Then Return GetPointAtParameter(a)
            Return If(givenPoint.DistanceTo(StartPoint) <= givenPoint.DistanceTo(EndPoint), StartPoint, EndPoint)
        End Function
        Friend Overrides Function Puntos() As List(Of Point3d)
            Return New List(Of Point3d) From {StartPoint, EndPoint}
        End Function
        Public Overrides ReadOnly Property GeometricExtents As Extents3d
            Get
                Dim pts As New List(Of Point3d) From {StartPoint, EndPoint}
                For k As Integer = 0 To 8
                    If k * Math.PI / 2 >= StartParam AndAlso k * Math.PI / 2 <= EndParam Then pts.Add(GetPointAtParameter(k * Math.PI / 2))
                Next
                Return Extents3d.DePuntos(pts)
            End Get
        End Property
    End Class

    ''' <summary>A lightweight polyline of straight segments; parameter i is vertex i.</summary>
    Public Class Polyline
        Inherits Curve
        Friend ReadOnly Vertices As New List(Of Point2d)
        Public Property Closed As Boolean
        Public Property Elevation As Double
        Public ReadOnly Property NumberOfVertices As Integer
            Get
                Return Vertices.Count
            End Get
        End Property
        Public Sub AddVertexAt(index As Integer, pt As Point2d, bulge As Double, startWidth As Double, endWidth As Double)
            Vertices.Insert(index, pt)
        End Sub
        Private Function V3(i As Integer) As Point3d
            Dim p As Point2d = Vertices(i Mod Vertices.Count)
            Return New Point3d(p.X, p.Y, Elevation)
        End Function
        Public Function GetLineSegmentAt(index As Integer) As LineSegment3d
            If index < 0 OrElse index >= Vertices.Count OrElse (Not Closed AndAlso index = Vertices.Count - 1) Then Throw New Runtime.Exception("eInvalidIndex")
            Return New LineSegment3d(V3(index), V3(index + 1))
        End Function
        Public Overrides ReadOnly Property StartParam As Double = 0
        Public Overrides ReadOnly Property EndParam As Double
            Get
                Return If(Closed, Vertices.Count, Math.Max(0, Vertices.Count - 1))
            End Get
        End Property
        Public Overrides Function GetPointAtParameter(value As Double) As Point3d
            Dim i As Integer = CInt(Math.Floor(value))
            If i >= EndParam Then i = CInt(EndParam) - 1
            If i < 0 Then Return V3(0)
            Return V3(i) + (value - i) * (V3(i + 1) - V3(i))
        End Function
        Public Overrides Function GetClosestPointTo(givenPoint As Point3d, extend As Boolean) As Point3d
            Dim mejor As Point3d = V3(0)
            For i As Integer = 0 To CInt(EndParam) - 1
                Dim p As Point3d = New LineSegment3d(V3(i), V3(i + 1)).GetClosestPointTo(givenPoint, Tolerance.Global).Point
                If givenPoint.DistanceTo(p) < givenPoint.DistanceTo(mejor) Then mejor = p
            Next
            Return mejor
        End Function
        Friend Overrides Function Puntos() As List(Of Point3d)
            Dim l As New List(Of Point3d)
            For i As Integer = 0 To Vertices.Count - 1
                l.Add(V3(i))
            Next
            Return l
        End Function
    End Class

    Public Class DBText
        Inherits Entity
        Public Property Position As Point3d
        Public Property Height As Double = 2.5
        Public Property TextString As String = ""
        Friend Overrides Function Puntos() As List(Of Point3d)
            Return New List(Of Point3d) From {Position}
        End Function
        ''' <summary>The box of the text line, each character taken as wide as 0.6 of the height.</summary>
        Public Overrides ReadOnly Property GeometricExtents As Extents3d
            Get
                Return New Extents3d(Position, Position + New Vector3d(0.6 * Height * Math.Max(1, TextString.Length), Height, 0))
            End Get
        End Property
    End Class

    Public Class MText
        Inherits Entity
        Public Property Location As Point3d
        Public Property TextHeight As Double = 2.5
        Public Property Contents As String = ""
        Friend Overrides Function Puntos() As List(Of Point3d)
            Return New List(Of Point3d) From {Location}
        End Function
        Public Overrides ReadOnly Property GeometricExtents As Extents3d
            Get
                Return New Extents3d(Location - New Vector3d(0, TextHeight, 0), Location + New Vector3d(0.6 * TextHeight * Math.Max(1, Contents.Length), 0, 0))
            End Get
        End Property
    End Class

    Public Enum HatchPatternType
        UserDefined = 0
        PreDefined = 1
        CustomDefined = 2
    End Enum

    Public Enum GradientPatternType
        PreDefinedGradient = 0
        UserDefinedGradient = 1
    End Enum

    Public Structure GradientColor
        Public ReadOnly Property Color As Colors.Color
        Public ReadOnly Property Value As Single
        Public Sub New(color As Colors.Color, value As Single)
            Me.Color = color : Me.Value = value
        End Sub
    End Structure

    ''' <summary>A hatch over one boundary loop of points.</summary>
    Public Class Hatch
        Inherits Entity
        Friend ReadOnly Contorno As New List(Of Point3d)
        Private colores As GradientColor() = {}
        Public Property PatternName As String = "SOLID"
        Public Property PatternType As HatchPatternType = HatchPatternType.PreDefined
        Public Property PatternAngle As Double
        Public Property PatternScale As Double = 1
        Public Property PatternSpace As Double = 1
        Public Property PatternDouble As Boolean
        Public Property IsGradient As Boolean
        Public Property GradientName As String = ""
        Public Property GradientAngle As Double
        Public Property GradientShift As Single
        Public Property GradientOneColorMode As Boolean
        Public Sub SetHatchPattern(patType As HatchPatternType, name As String)
            PatternType = patType : PatternName = name : IsGradient = False
        End Sub
        Public Sub SetGradient(gradientType As GradientPatternType, name As String)
            GradientName = name : IsGradient = True
        End Sub
        ''' <summary>Works out the hatch lines from the boundary: here the boundary is the hatch, nothing to compute.</summary>
        Public Sub EvaluateHatch(underEstimateNumLines As Boolean)
        End Sub
        Public Sub SetGradientColors(gradientColors As GradientColor())
            colores = gradientColors
        End Sub
        Public Function GetGradientColors() As GradientColor()
            Return colores
        End Function
        Friend Overrides Function Puntos() As List(Of Point3d)
            Return New List(Of Point3d)(Contorno)
        End Function
    End Class

    Public Class AttributeCollection
        Implements IEnumerable
        Private ReadOnly ids As New List(Of ObjectId)
        Public ReadOnly Property Count As Integer
            Get
                Return ids.Count
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return ids.GetEnumerator()
        End Function
    End Class

    ''' <summary>An insert of a block definition; its box is the definition's, scaled, rotated and moved.</summary>
    Public Class BlockReference
        Inherits Entity
        Public Property Position As Point3d
        Public Property Rotation As Double
        Public Property ScaleFactors As New Scale3d(1, 1, 1)
        Public Property Normal As Vector3d = Vector3d.ZAxis
        Public ReadOnly Property BlockTableRecord As ObjectId
        Public ReadOnly Property AttributeCollection As New AttributeCollection
        Public ReadOnly Property IsDynamicBlock As Boolean
        Public Sub New(position As Point3d, blockTableRecord As ObjectId)
            Me.Position = position
            Me.BlockTableRecord = blockTableRecord
        End Sub
        Public ReadOnly Property Name As String
            Get
                Return If(BlockTableRecord.IsNull, "", CType(BlockTableRecord.Objeto, BlockTableRecord).Name)
            End Get
        End Property
        Friend Overrides Function Puntos() As List(Of Point3d)
            Return New List(Of Point3d) From {Position}
        End Function
        Public Overrides ReadOnly Property GeometricExtents As Extents3d
            Get
                Dim pts As New List(Of Point3d)
                Dim giro As Matrix3d = Matrix3d.Rotation(Rotation, Normal, Point3d.Origin)
                If Not BlockTableRecord.IsNull Then
                    For Each id As ObjectId In CType(BlockTableRecord.Objeto, BlockTableRecord)
                        Dim ext As Extents3d = CType(id.Objeto, Entity).GeometricExtents
                        For Each x As Double In {ext.MinPoint.X, ext.MaxPoint.X}
                            For Each y As Double In {ext.MinPoint.Y, ext.MaxPoint.Y}
                                For Each z As Double In {ext.MinPoint.Z, ext.MaxPoint.Z}
                                    pts.Add(New Point3d(x * ScaleFactors.X, y * ScaleFactors.Y, z * ScaleFactors.Z).TransformBy(giro) + Position.GetAsVector)
                                Next
                            Next
                        Next
                    Next
                End If
                Return Extents3d.DePuntos(pts)
            End Get
        End Property
    End Class

    ''' <summary>A box-shaped solid between two corners.</summary>
    Public Class Solid3d
        Inherits Entity
        Public Property MinPoint As Point3d
        Public Property MaxPoint As Point3d
        Friend Overrides Function Puntos() As List(Of Point3d)
            Return New List(Of Point3d) From {MinPoint, MaxPoint}
        End Function
        Public Overrides Function GetPlane() As Plane
            Throw New Runtime.Exception("eNotPlanar")
        End Function
        Public Overrides Sub GetStretchPoints(stretchPoints As Point3dCollection)
        End Sub
    End Class

    ' ---------------------------------------------------------------- symbol tables

    Public Class SymbolTableRecord
        Inherits DBObject
        Public Property Name As String = ""
    End Class

    Public Class LayerTableRecord
        Inherits SymbolTableRecord
        Public Property Color As Colors.Color = Colors.Color.FromColorIndex(Colors.ColorMethod.ByAci, 7)
    End Class

    Public Class BlockTableRecord
        Inherits SymbolTableRecord
        Implements IEnumerable

        Public Shared ReadOnly Property ModelSpace As String = "*Model_Space"
        Public Shared ReadOnly Property PaperSpace As String = "*Paper_Space"
        Friend ReadOnly Entidades As New List(Of ObjectId)

        Public Function AppendEntity(entity As Entity) As ObjectId
            Dim id As ObjectId = Database.Agregar(entity)
            Entidades.Add(id)
            Return id
        End Function
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Entidades.GetEnumerator()
        End Function
    End Class

    Public Enum RenderMode
        OptimizedFor2D = 0
        Wireframe = 1
        HiddenLine = 2
        FlatShaded = 3
        GouraudShaded = 4
        FlatShadedWithWireframe = 5
        GouraudShadedWithWireframe = 6
    End Enum

    Public Enum OrthographicView
        NonOrthoView = 0
        TopView = 1
        BottomView = 2
        FrontView = 3
        BackView = 4
        LeftView = 5
        RightView = 6
    End Enum

    ''' <summary>The values of a view: centre (in view coordinates), size, target, direction and lens.</summary>
    Public MustInherit Class AbstractViewTableRecord
        Inherits SymbolTableRecord
        Public Property CenterPoint As Point2d
        Public Property Height As Double = 100
        Public Property Width As Double = 160
        Public Property Target As Point3d
        Public Property ViewDirection As Vector3d = Vector3d.ZAxis
        Public Property ViewTwist As Double
        Public Property LensLength As Double = 50
        Public Property PerspectiveEnabled As Boolean
        Public Property RenderMode As RenderMode
        Public Property ViewOrthographic As OrthographicView

        Public Overrides Sub CopyFrom(other As RXObject)
            Dim o As AbstractViewTableRecord = TryCast(other, AbstractViewTableRecord)
            If o Is Nothing Then Throw New Runtime.Exception("eWrongObjectType")
            CenterPoint = o.CenterPoint : Height = o.Height : Width = o.Width : Target = o.Target
            ViewDirection = o.ViewDirection : ViewTwist = o.ViewTwist : LensLength = o.LensLength
            PerspectiveEnabled = o.PerspectiveEnabled : RenderMode = o.RenderMode : ViewOrthographic = o.ViewOrthographic
        End Sub
    End Class

    Public Class ViewTableRecord
        Inherits AbstractViewTableRecord
    End Class

    Public Class ViewportTableRecord
        Inherits AbstractViewTableRecord
    End Class

    Public MustInherit Class SymbolTable
        Inherits DBObject
        Implements IEnumerable

        Private ReadOnly registros As New Dictionary(Of String, ObjectId)(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly orden As New List(Of ObjectId)

        Default Public ReadOnly Property Item(key As String) As ObjectId
            Get
                Dim id As ObjectId
                If Not registros.TryGetValue(key, id) Then Throw New Runtime.Exception("eKeyNotFound")
                Return id
            End Get
        End Property
        Public Function Has(key As String) As Boolean
            Return registros.ContainsKey(key)
        End Function
        Public Function Add(value As SymbolTableRecord) As ObjectId
            If registros.ContainsKey(value.Name) Then Throw New Runtime.Exception("eDuplicateRecordName")
            Dim id As ObjectId = Database.Agregar(value)
            registros.Add(value.Name, id)
            orden.Add(id)
            Return id
        End Function
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return orden.GetEnumerator()
        End Function
    End Class

    Public Class BlockTable
        Inherits SymbolTable
    End Class
    Public Class LayerTable
        Inherits SymbolTable
    End Class
    Public Class ViewportTable
        Inherits SymbolTable
    End Class

    ' ---------------------------------------------------------------- summary info

    ''' <summary>The drawing's properties; CustomProperties enumerates the custom ones (name and value, in order).</summary>
    Public Structure DatabaseSummaryInfo
        Friend Propiedades As Specialized.OrderedDictionary
        Public ReadOnly Property CustomProperties As IDictionaryEnumerator
            Get
                Return If(Propiedades, New Specialized.OrderedDictionary).GetEnumerator()
            End Get
        End Property
    End Structure

    Public Class DatabaseSummaryInfoBuilder
        Public ReadOnly Property CustomProperties As IDictionary(Of String, String) = New Dictionary(Of String, String)
        Public Sub New()
        End Sub
        Public Sub New(info As DatabaseSummaryInfo)
            Dim e As IDictionaryEnumerator = info.CustomProperties
            While e.MoveNext
                CustomProperties.Add(CStr(e.Key), CStr(e.Value))
            End While
        End Sub
        Public Function ToDatabaseSummaryInfo() As DatabaseSummaryInfo
            Dim info As New DatabaseSummaryInfo With {.Propiedades = New Specialized.OrderedDictionary}
            For Each kv As KeyValuePair(Of String, String) In CustomProperties
                info.Propiedades.Add(kv.Key, kv.Value)
            Next
            Return info
        End Function
    End Class

    ' ---------------------------------------------------------------- transactions

    Public Class Transaction
        Inherits DisposableWrapper
        Private ReadOnly gestor As TransactionManager
        Friend Sub New(g As TransactionManager)
            gestor = g
        End Sub
        Public Function GetObject(id As ObjectId, mode As OpenMode) As DBObject
            If id.IsNull Then Throw New Runtime.Exception("eNullObjectId")
            If IsDisposed Then Throw New Runtime.Exception("eNotOpenForRead")
            If mode = OpenMode.ForWrite Then id.Objeto.UpgradeOpen()
            Return id.Objeto
        End Function
        Public Function GetObject(id As ObjectId, mode As OpenMode, openErased As Boolean) As DBObject
            Return GetObject(id, mode)
        End Function
        Public Sub Commit()
        End Sub
        Protected Overrides Sub DeleteUnmanagedObject()
            gestor.Quitar(Me)
        End Sub
    End Class

    Public Class TransactionManager
        Inherits DisposableWrapper
        Private ReadOnly pila As New List(Of Transaction)
        Public Function StartTransaction() As Transaction
            Dim t As New Transaction(Me)
            pila.Add(t)
            Return t
        End Function
        Public ReadOnly Property TopTransaction As Transaction
            Get
                Return If(pila.Count = 0, Nothing, pila(pila.Count - 1))
            End Get
        End Property
        Friend Sub Quitar(t As Transaction)
            pila.Remove(t)
        End Sub
    End Class

    ' ---------------------------------------------------------------- database

    ''' <summary>
    ''' A drawing: its objects by handle, the block, layer and viewport tables (model space, layer "0", the "*Active"
    ''' viewport holding the current view) and the summary info. ReadDwgFile / SaveAs use the text format of Dibujo.vb.
    ''' </summary>
    Public Class Database
        Inherits DisposableWrapper

        Private siguiente As Long = 1
        Public ReadOnly Property BlockTableId As ObjectId
        Public ReadOnly Property LayerTableId As ObjectId
        Public ReadOnly Property ViewportTableId As ObjectId
        Public Property Clayer As ObjectId
        Public Property TransactionManager As TransactionManager = New TransactionManager
        Public Property SummaryInfo As DatabaseSummaryInfo
        Public ReadOnly Property Filename As String = ""

        Public Sub New()
            Dim bt As New BlockTable, lt As New LayerTable, vt As New ViewportTable
            _BlockTableId = Agregar(bt)
            _LayerTableId = Agregar(lt)
            _ViewportTableId = Agregar(vt)
            bt.Add(New BlockTableRecord With {.Name = BlockTableRecord.ModelSpace})
            bt.Add(New BlockTableRecord With {.Name = BlockTableRecord.PaperSpace})
            Clayer = lt.Add(New LayerTableRecord With {.Name = "0"})
            vt.Add(New ViewportTableRecord With {.Name = "*Active"})
        End Sub

        Friend Function Agregar(o As DBObject) As ObjectId
            o.Asignar(Me, siguiente)
            siguiente += 1
            Return o.ObjectId
        End Function

        ''' <summary>The model space record.</summary>
        Friend ReadOnly Property EspacioModelo As BlockTableRecord
            Get
                Return CType(CType(BlockTableId.Objeto, BlockTable)(BlockTableRecord.ModelSpace).Objeto, BlockTableRecord)
            End Get
        End Property

        ''' <summary>The "*Active" viewport, which holds the current view.</summary>
        Friend ReadOnly Property VentanaActiva As ViewportTableRecord
            Get
                Return CType(CType(ViewportTableId.Objeto, ViewportTable)("*Active").Objeto, ViewportTableRecord)
            End Get
        End Property

        ''' <summary>Reads a drawing written in the stand-in's text format into this (default) database.</summary>
        Public Sub ReadDwgFile(fileName As String, fileSharing As IO.FileShare, allowCPConversion As Boolean, password As String)
            If Not IO.File.Exists(fileName) Then Throw New Runtime.Exception("eFileNotFound")
            Dibujo.Leer(Me, fileName)
            _Filename = fileName
        End Sub

        Public Sub CloseInput(closeFile As Boolean)
        End Sub

        Public Sub SaveAs(fileName As String, version As Integer)
            Dibujo.Escribir(Me, fileName)
            _Filename = fileName
        End Sub
    End Class

    Public NotInheritable Class HostApplicationServices
        ''' <summary>The database commands work on: the active document's unless set.</summary>
        Public Shared Property WorkingDatabase As Database
    End Class

End Namespace
