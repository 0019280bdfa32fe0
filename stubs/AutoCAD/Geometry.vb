' Stand-in for the AutoCAD .NET API (Autodesk.AutoCAD.Geometry): points, vectors, matrices and planes that
' compute for real, with value-based ToString ("(x,y,z)"), only the members the add-ins 002 and 010 call.
Imports System.Globalization

Namespace Autodesk.AutoCAD.Geometry

    Friend Module Num
        Public Function T(v As Double) As String
            Return v.ToString("R", CultureInfo.InvariantCulture)
        End Function
    End Module

    Public NotInheritable Class Tolerance
        Public ReadOnly Property EqualVector As Double
        Public ReadOnly Property EqualPoint As Double
        Public Shared ReadOnly Property [Global] As New Tolerance(0.000000000001, 0.0000000001)
        Public Sub New(equalVector As Double, equalPoint As Double)
            Me.EqualVector = equalVector
            Me.EqualPoint = equalPoint
        End Sub
    End Class

    Public Structure Point2d
        Public ReadOnly Property X As Double
        Public ReadOnly Property Y As Double
        Public Sub New(x As Double, y As Double)
            Me.X = x : Me.Y = y
        End Sub
        Public Function IsEqualTo(p As Point2d) As Boolean
            Return Math.Abs(X - p.X) <= Tolerance.Global.EqualPoint AndAlso Math.Abs(Y - p.Y) <= Tolerance.Global.EqualPoint
        End Function
        Public Shared Operator -(a As Point2d, b As Point2d) As Vector2d
            Return New Vector2d(a.X - b.X, a.Y - b.Y)
        End Operator
        Public Shared Operator =(a As Point2d, b As Point2d) As Boolean
            Return a.IsEqualTo(b)
        End Operator
        Public Shared Operator <>(a As Point2d, b As Point2d) As Boolean
            Return Not a.IsEqualTo(b)
        End Operator
        Public Overrides Function ToString() As String
            Return "(" & T(X) & "," & T(Y) & ")"
        End Function
    End Structure

    Public Structure Vector2d
        Public ReadOnly Property X As Double
        Public ReadOnly Property Y As Double
        Public Sub New(x As Double, y As Double)
            Me.X = x : Me.Y = y
        End Sub
        ''' <summary>Angle from the X axis, 0 to 2π.</summary>
        Public ReadOnly Property Angle As Double
            Get
                Dim a As Double = Math.Atan2(Y, X)
                Return If(a < 0, a + 2 * Math.PI, a)
            End Get
        End Property
        Public Overrides Function ToString() As String
            Return "(" & T(X) & "," & T(Y) & ")"
        End Function
    End Structure

    Public Structure Point3d
        Public ReadOnly Property X As Double
        Public ReadOnly Property Y As Double
        Public ReadOnly Property Z As Double
        Public Sub New(x As Double, y As Double, z As Double)
            Me.X = x : Me.Y = y : Me.Z = z
        End Sub
        Public Shared ReadOnly Property Origin As Point3d
            Get
                Return New Point3d(0, 0, 0)
            End Get
        End Property
        Public Function DistanceTo(p As Point3d) As Double
            Return (p - Me).Length
        End Function
        Public Function IsEqualTo(p As Point3d) As Boolean
            Return IsEqualTo(p, Tolerance.Global)
        End Function
        Public Function IsEqualTo(p As Point3d, tol As Tolerance) As Boolean
            Return DistanceTo(p) <= tol.EqualPoint
        End Function
        Public Function TransformBy(m As Matrix3d) As Point3d
            Return m.Aplicar(X, Y, Z, 1)
        End Function
        Public Function GetAsVector() As Vector3d
            Return New Vector3d(X, Y, Z)
        End Function
        Public Shared Operator +(p As Point3d, v As Vector3d) As Point3d
            Return New Point3d(p.X + v.X, p.Y + v.Y, p.Z + v.Z)
        End Operator
        Public Shared Operator -(p As Point3d, v As Vector3d) As Point3d
            Return New Point3d(p.X - v.X, p.Y - v.Y, p.Z - v.Z)
        End Operator
        Public Shared Operator -(a As Point3d, b As Point3d) As Vector3d
            Return New Vector3d(a.X - b.X, a.Y - b.Y, a.Z - b.Z)
        End Operator
        Public Shared Operator =(a As Point3d, b As Point3d) As Boolean
            Return a.IsEqualTo(b)
        End Operator
        Public Shared Operator <>(a As Point3d, b As Point3d) As Boolean
            Return Not a.IsEqualTo(b)
        End Operator
        Public Overrides Function ToString() As String
            Return "(" & T(X) & "," & T(Y) & "," & T(Z) & ")"
        End Function
    End Structure

    Public Structure Vector3d
        Public ReadOnly Property X As Double
        Public ReadOnly Property Y As Double
        Public ReadOnly Property Z As Double
        Public Sub New(x As Double, y As Double, z As Double)
            Me.X = x : Me.Y = y : Me.Z = z
        End Sub
        Public Shared ReadOnly Property XAxis As New Vector3d(1, 0, 0)
        Public Shared ReadOnly Property YAxis As New Vector3d(0, 1, 0)
        Public Shared ReadOnly Property ZAxis As New Vector3d(0, 0, 1)
        Public ReadOnly Property Length As Double
            Get
                Return Math.Sqrt(X * X + Y * Y + Z * Z)
            End Get
        End Property
        Public Function GetNormal() As Vector3d
            Dim l As Double = Length
            Return If(l = 0, Me, New Vector3d(X / l, Y / l, Z / l))
        End Function
        Public Function DotProduct(v As Vector3d) As Double
            Return X * v.X + Y * v.Y + Z * v.Z
        End Function
        Public Function CrossProduct(v As Vector3d) As Vector3d
            Return New Vector3d(Y * v.Z - Z * v.Y, Z * v.X - X * v.Z, X * v.Y - Y * v.X)
        End Function
        Public Function IsEqualTo(v As Vector3d) As Boolean
            Return (Me - v).Length <= Tolerance.Global.EqualVector
        End Function
        Public Function IsParallelTo(v As Vector3d) As Boolean
            If Length = 0 OrElse v.Length = 0 Then Return False
            Return GetNormal().CrossProduct(v.GetNormal()).Length <= Tolerance.Global.EqualVector
        End Function
        ''' <summary>Angle of the vector projected on the plane, measured from the plane's X axis about its normal (0 to 2π).</summary>
        Public Function AngleOnPlane(p As Plane) As Double
            Dim ejes As CoordinateSystem3d = p.GetCoordinateSystem()
            Dim a As Double = Math.Atan2(DotProduct(ejes.Yaxis), DotProduct(ejes.Xaxis))
            Return If(a < 0, a + 2 * Math.PI, a)
        End Function
        Public Function TransformBy(m As Matrix3d) As Vector3d
            Dim p As Point3d = m.Aplicar(X, Y, Z, 0)
            Return New Vector3d(p.X, p.Y, p.Z)
        End Function
        Public Shared Operator +(a As Vector3d, b As Vector3d) As Vector3d
            Return New Vector3d(a.X + b.X, a.Y + b.Y, a.Z + b.Z)
        End Operator
        Public Shared Operator -(a As Vector3d, b As Vector3d) As Vector3d
            Return New Vector3d(a.X - b.X, a.Y - b.Y, a.Z - b.Z)
        End Operator
        Public Shared Operator -(a As Vector3d) As Vector3d
            Return New Vector3d(-a.X, -a.Y, -a.Z)
        End Operator
        Public Shared Operator *(f As Double, v As Vector3d) As Vector3d
            Return New Vector3d(f * v.X, f * v.Y, f * v.Z)
        End Operator
        Public Shared Operator *(v As Vector3d, f As Double) As Vector3d
            Return f * v
        End Operator
        Public Shared Operator =(a As Vector3d, b As Vector3d) As Boolean
            Return a.IsEqualTo(b)
        End Operator
        Public Shared Operator <>(a As Vector3d, b As Vector3d) As Boolean
            Return Not a.IsEqualTo(b)
        End Operator
        Public Overrides Function ToString() As String
            Return "(" & T(X) & "," & T(Y) & "," & T(Z) & ")"
        End Function
    End Structure

    Public Structure Scale3d
        Public ReadOnly Property X As Double
        Public ReadOnly Property Y As Double
        Public ReadOnly Property Z As Double
        Public Sub New(x As Double, y As Double, z As Double)
            Me.X = x : Me.Y = y : Me.Z = z
        End Sub
        Public Overrides Function ToString() As String
            Return "(" & T(X) & "," & T(Y) & "," & T(Z) & ")"
        End Function
    End Structure

    Public Structure CoordinateSystem3d
        Public ReadOnly Property Origin As Point3d
        Public ReadOnly Property Xaxis As Vector3d
        Public ReadOnly Property Yaxis As Vector3d
        Public ReadOnly Property Zaxis As Vector3d
            Get
                Return Xaxis.CrossProduct(Yaxis)
            End Get
        End Property
        Public Sub New(origin As Point3d, xAxis As Vector3d, yAxis As Vector3d)
            Me.Origin = origin : Me.Xaxis = xAxis : Me.Yaxis = yAxis
        End Sub
    End Structure

    ''' <summary>A 4x4 transformation (row-major, points as columns).</summary>
    Public Structure Matrix3d
        Private m As Double(,)

        Private Sub New(valores As Double(,))
            m = valores
        End Sub

        Private ReadOnly Property V As Double(,)
            Get
                If m Is Nothing Then Return New Double(,) {{1, 0, 0, 0}, {0, 1, 0, 0}, {0, 0, 1, 0}, {0, 0, 0, 1}}
                Return m
            End Get
        End Property

        Public Shared ReadOnly Property Identity As Matrix3d
            Get
                Return New Matrix3d(Nothing)
            End Get
        End Property

        Public Shared Function Displacement(d As Vector3d) As Matrix3d
            Return New Matrix3d(New Double(,) {{1, 0, 0, d.X}, {0, 1, 0, d.Y}, {0, 0, 1, d.Z}, {0, 0, 0, 1}})
        End Function

        ''' <summary>Rotation by angle (radians, right hand) about the axis through center.</summary>
        Public Shared Function Rotation(angle As Double, axis As Vector3d, center As Point3d) As Matrix3d
            Dim u As Vector3d = axis.GetNormal()
            Dim c As Double = Math.Cos(angle), s As Double = Math.Sin(angle), t As Double = 1 - c
            Dim r As Double(,) = {
                {t * u.X * u.X + c, t * u.X * u.Y - s * u.Z, t * u.X * u.Z + s * u.Y, 0},
                {t * u.X * u.Y + s * u.Z, t * u.Y * u.Y + c, t * u.Y * u.Z - s * u.X, 0},
                {t * u.X * u.Z - s * u.Y, t * u.Y * u.Z + s * u.X, t * u.Z * u.Z + c, 0},
                {0, 0, 0, 1}}
            Dim rot As New Matrix3d(r)
            Return Displacement(center.GetAsVector()) * rot * Displacement(-center.GetAsVector())
        End Function


        Public ReadOnly Property CoordinateSystem3d As CoordinateSystem3d
            Get
                Dim a As Double(,) = V
                Return New CoordinateSystem3d(New Point3d(a(0, 3), a(1, 3), a(2, 3)), New Vector3d(a(0, 0), a(1, 0), a(2, 0)), New Vector3d(a(0, 1), a(1, 1), a(2, 1)))
            End Get
        End Property

        Friend Function Aplicar(x As Double, y As Double, z As Double, w As Double) As Point3d
            Dim a As Double(,) = V
            Return New Point3d(a(0, 0) * x + a(0, 1) * y + a(0, 2) * z + a(0, 3) * w,
                               a(1, 0) * x + a(1, 1) * y + a(1, 2) * z + a(1, 3) * w,
                               a(2, 0) * x + a(2, 1) * y + a(2, 2) * z + a(2, 3) * w)
        End Function

        ''' <summary>Inverse of an affine matrix (rotation/scale part by cofactors).</summary>
        Public Function Inverse() As Matrix3d
            Dim a As Double(,) = V
            Dim det As Double = a(0, 0) * (a(1, 1) * a(2, 2) - a(1, 2) * a(2, 1)) - a(0, 1) * (a(1, 0) * a(2, 2) - a(1, 2) * a(2, 0)) + a(0, 2) * (a(1, 0) * a(2, 1) - a(1, 1) * a(2, 0))
            If det = 0 Then Throw New Runtime.Exception("eNotApplicable")
            Dim r(3, 3) As Double
            r(0, 0) = (a(1, 1) * a(2, 2) - a(1, 2) * a(2, 1)) / det
            r(0, 1) = (a(0, 2) * a(2, 1) - a(0, 1) * a(2, 2)) / det
            r(0, 2) = (a(0, 1) * a(1, 2) - a(0, 2) * a(1, 1)) / det
            r(1, 0) = (a(1, 2) * a(2, 0) - a(1, 0) * a(2, 2)) / det
            r(1, 1) = (a(0, 0) * a(2, 2) - a(0, 2) * a(2, 0)) / det
            r(1, 2) = (a(0, 2) * a(1, 0) - a(0, 0) * a(1, 2)) / det
            r(2, 0) = (a(1, 0) * a(2, 1) - a(1, 1) * a(2, 0)) / det
            r(2, 1) = (a(0, 1) * a(2, 0) - a(0, 0) * a(2, 1)) / det
            r(2, 2) = (a(0, 0) * a(1, 1) - a(0, 1) * a(1, 0)) / det
            For i As Integer = 0 To 2
                r(i, 3) = -(r(i, 0) * a(0, 3) + r(i, 1) * a(1, 3) + r(i, 2) * a(2, 3))
            Next
            r(3, 3) = 1
            Return New Matrix3d(r)
        End Function

        Public Shared Operator *(a As Matrix3d, b As Matrix3d) As Matrix3d
            Dim x As Double(,) = a.V, y As Double(,) = b.V
            Dim r(3, 3) As Double
            For i As Integer = 0 To 3
                For j As Integer = 0 To 3
                    For k As Integer = 0 To 3
                        r(i, j) += x(i, k) * y(k, j)
                    Next
                Next
            Next
            Return New Matrix3d(r)
        End Operator

        Public Overrides Function ToString() As String
            Dim a As Double(,) = V
            Dim filas As New List(Of String)
            For i As Integer = 0 To 3
                filas.Add("(" & T(a(i, 0)) & "," & T(a(i, 1)) & "," & T(a(i, 2)) & "," & T(a(i, 3)) & ")")
            Next
            Return "(" & String.Join(",", filas) & ")"
        End Function
    End Structure

    Public Class Plane
        Public ReadOnly Property PointOnPlane As Point3d
        Public ReadOnly Property Normal As Vector3d
        Private ReadOnly ejeX As Vector3d

        Public Sub New()
            Me.New(Point3d.Origin, Vector3d.ZAxis)
        End Sub

        Public Sub New(origin As Point3d, normal As Vector3d)
            PointOnPlane = origin
            Me.Normal = normal.GetNormal()
            Dim ref As Vector3d = If(Math.Abs(Me.Normal.X) < 1 / 64 AndAlso Math.Abs(Me.Normal.Y) < 1 / 64, Vector3d.YAxis, Vector3d.ZAxis)
            ejeX = ref.CrossProduct(Me.Normal).GetNormal()
        End Sub

        ''' <summary>The plane through origin spanned by the two axes.</summary>
        Public Sub New(origin As Point3d, uAxis As Vector3d, vAxis As Vector3d)
            PointOnPlane = origin
            Normal = uAxis.CrossProduct(vAxis).GetNormal()
            ejeX = uAxis.GetNormal()
        End Sub

        Public Function GetCoordinateSystem() As CoordinateSystem3d
            Return New CoordinateSystem3d(PointOnPlane, ejeX, Normal.CrossProduct(ejeX))
        End Function

        Public Overrides Function ToString() As String
            Return "(" & PointOnPlane.ToString & "," & Normal.ToString & ")"
        End Function
    End Class

    Public Class Point3dCollection
        Inherits System.Collections.ObjectModel.Collection(Of Point3d)
    End Class

    Public MustInherit Class Entity3d
    End Class

    Public Class PointOnCurve3d
        Public ReadOnly Property Point As Point3d
        Public ReadOnly Property Parameter As Double
        Friend Sub New(p As Point3d, t As Double)
            Point = p : Parameter = t
        End Sub
    End Class

    Public MustInherit Class Curve3d
        Inherits Entity3d
        Public MustOverride Function EvaluatePoint(param As Double) As Point3d
        Public MustOverride Function GetClosestPointTo(p As Point3d, tol As Tolerance) As PointOnCurve3d
    End Class

    Public MustInherit Class Curve2d
        Public MustOverride Function EvaluatePoint(param As Double) As Point2d
    End Class

    ''' <summary>The infinite line through two points (parameter 0 at the first, 1 at the second).</summary>
    Public Class Line3d
        Inherits Curve3d
        Protected ReadOnly p0, p1 As Point3d
        Public Sub New(a As Point3d, b As Point3d)
            p0 = a : p1 = b
        End Sub
        Public Overrides Function EvaluatePoint(param As Double) As Point3d
            Return p0 + param * (p1 - p0)
        End Function
        Protected Overridable Function Limitar(t As Double) As Double
            Return t
        End Function
        Public Overrides Function GetClosestPointTo(p As Point3d, tol As Tolerance) As PointOnCurve3d
            Dim d As Vector3d = p1 - p0
            Dim t As Double = If(d.Length = 0, 0, (p - p0).DotProduct(d) / d.DotProduct(d))
            t = Limitar(t)
            Return New PointOnCurve3d(EvaluatePoint(t), t)
        End Function
    End Class

    Public Class LineSegment3d
        Inherits Line3d
        Public Sub New(a As Point3d, b As Point3d)
            MyBase.New(a, b)
        End Sub
        Public ReadOnly Property StartPoint As Point3d
            Get
                Return p0
            End Get
        End Property
        Public ReadOnly Property EndPoint As Point3d
            Get
                Return p1
            End Get
        End Property
        Protected Overrides Function Limitar(t As Double) As Double
            Return Math.Max(0, Math.Min(1, t))
        End Function
        Public Function GetLine() As Line3d
            Return New Line3d(p0, p1)
        End Function
    End Class

End Namespace
