' Stand-in for the AutoCAD .NET API (Autodesk.AutoCAD.Colors, GraphicsInterface, GraphicsSystem): colours by
' index or RGB, the drawable type, and the view a window zooms; only the members the add-ins 002 and 010 call.
Imports Autodesk.AutoCAD.Geometry

Namespace Autodesk.AutoCAD.Colors

    Public Enum ColorMethod
        ByLayer = 192
        ByBlock = 193
        ByColor = 194
        ByAci = 195
        ByPen = 196
        Foreground = 197
        LayerOff = 198
        LayerFrozen = 199
        None = 200
    End Enum

    ''' <summary>A colour given by index (ACI), by RGB, by layer or by block.</summary>
    Public NotInheritable Class Color
        Inherits Runtime.RXObject

        Public ReadOnly Property ColorMethod As ColorMethod = ColorMethod.ByLayer
        Public ReadOnly Property ColorIndex As Short = 256
        Private rgb As System.Drawing.Color = System.Drawing.Color.White

        Public Sub New()
        End Sub

        Public Shared Function FromRgb(red As Byte, green As Byte, blue As Byte) As Color
            Return New Color With {._ColorMethod = ColorMethod.ByColor, ._ColorIndex = -1, .rgb = System.Drawing.Color.FromArgb(red, green, blue)}
        End Function

        Public Shared Function FromColorIndex(colorMethod As ColorMethod, colorIndex As Short) As Color
            Dim c As New Color With {._ColorMethod = colorMethod, ._ColorIndex = colorIndex}
            If colorMethod = ColorMethod.ByLayer Then c._ColorIndex = 256
            If colorMethod = ColorMethod.ByBlock Then c._ColorIndex = 0
            If colorMethod = ColorMethod.ByAci Then c.rgb = DeIndice(colorIndex)
            Return c
        End Function

        ''' <summary>RGB of an index: 1-9 the standard colours; 10-249 a hue every 10 indices with 5 shades; 250-255 greys.</summary>
        Private Shared Function DeIndice(i As Short) As System.Drawing.Color
            Dim basicos As System.Drawing.Color() = {System.Drawing.Color.Black, System.Drawing.Color.Red, System.Drawing.Color.Yellow, System.Drawing.Color.Lime,
                System.Drawing.Color.Cyan, System.Drawing.Color.Blue, System.Drawing.Color.Magenta, System.Drawing.Color.White, System.Drawing.Color.FromArgb(128, 128, 128), System.Drawing.Color.FromArgb(192, 192, 192)}
            If i >= 0 AndAlso i <= 9 Then Return basicos(i)
            If i >= 250 AndAlso i <= 255 Then
                Dim g As Integer = CInt((i - 250) * 255 / 5)
                Return System.Drawing.Color.FromArgb(g, g, g)
            End If
            If i < 10 OrElse i > 255 Then Return System.Drawing.Color.White
            Dim tono As Double = ((i - 10) \ 10) * 15.0
            Dim brillo As Double = {1.0, 0.65, 0.5, 0.3, 0.15}(((i - 10) Mod 10) \ 2)
            Dim claro As Boolean = (i Mod 2) = 1
            Dim sector As Integer = CInt(Math.Floor(tono / 60)) Mod 6
            Dim f As Double = tono / 60 - Math.Floor(tono / 60)
            Dim r, g2, b As Double
            Select Case sector
                Case 0 : r = 1 : g2 = f : b = 0
                Case 1 : r = 1 - f : g2 = 1 : b = 0
                Case 2 : r = 0 : g2 = 1 : b = f
                Case 3 : r = 0 : g2 = 1 - f : b = 1
                Case 4 : r = f : g2 = 0 : b = 1
                Case Else : r = 1 : g2 = 0 : b = 1 - f
            End Select
            If claro Then r = (r + 1) / 2 : g2 = (g2 + 1) / 2 : b = (b + 1) / 2
            Return System.Drawing.Color.FromArgb(CInt(r * 255 * brillo), CInt(g2 * 255 * brillo), CInt(b * 255 * brillo))
        End Function

        Public ReadOnly Property ColorValue As System.Drawing.Color
            Get
                Return rgb
            End Get
        End Property
        Public ReadOnly Property Red As Byte
            Get
                Return rgb.R
            End Get
        End Property
        Public ReadOnly Property Green As Byte
            Get
                Return rgb.G
            End Get
        End Property
        Public ReadOnly Property Blue As Byte
            Get
                Return rgb.B
            End Get
        End Property

        Public ReadOnly Property ColorNameForDisplay As String
            Get
                Select Case ColorMethod
                    Case ColorMethod.ByLayer : Return "BYLAYER"
                    Case ColorMethod.ByBlock : Return "BYBLOCK"
                    Case ColorMethod.ByAci : Return ColorIndex.ToString
                    Case Else : Return Red & "," & Green & "," & Blue
                End Select
            End Get
        End Property

        Public Overrides Function ToString() As String
            Return ColorNameForDisplay
        End Function
    End Class

End Namespace

Namespace Autodesk.AutoCAD.GraphicsInterface

    Public Enum DrawableType
        Geometry = 0
        DistantLight = 1
        PointLight = 2
        SpotLight = 3
        AmbientLight = 4
        SolidBackground = 5
        GradientBackground = 6
        ImageBackground = 7
        GroundPlaneBackground = 8
        Viewport = 9
        WebLight = 10
        SkyBackground = 11
        ImageBasedLightingBackground = 12
    End Enum

    ''' <summary>Transient graphics drawn over the view (nothing is shown here; Draw takes the object).</summary>
    Public Class ViewportGeometry
        Public Function Draw(value As Drawable) As Boolean
            Return value IsNot Nothing
        End Function
    End Class

    Public Class ViewportDraw
        Public ReadOnly Property Geometry As New ViewportGeometry
    End Class

    Public MustInherit Class Drawable
        Inherits Runtime.RXObject
        Public Overridable ReadOnly Property DrawableType As DrawableType
            Get
                Return DrawableType.Geometry
            End Get
        End Property
    End Class

End Namespace

Namespace Autodesk.AutoCAD.GraphicsSystem

    ''' <summary>A view of a drawing: the world window it shows (drawing the picture is the renderer's part).</summary>
    Public Class View
        Inherits Runtime.DisposableWrapper
        Public ReadOnly Property Target As Point3d
        Public ReadOnly Property FieldWidth As Double
        Public ReadOnly Property FieldHeight As Double

        ''' <summary>Shows the box between the two corners: its centre becomes the target, its size the field.</summary>
        Public Sub ZoomExtents(minPoint As Point3d, maxPoint As Point3d)
            _Target = New Point3d((minPoint.X + maxPoint.X) / 2, (minPoint.Y + maxPoint.Y) / 2, (minPoint.Z + maxPoint.Z) / 2)
            _FieldWidth = Math.Abs(maxPoint.X - minPoint.X)
            _FieldHeight = Math.Abs(maxPoint.Y - minPoint.Y)
        End Sub

        Public Sub EraseAll()
            _FieldWidth = 0 : _FieldHeight = 0
        End Sub

        Public Sub Invalidate()
        End Sub

        Public Sub Update()
        End Sub
    End Class

End Namespace
