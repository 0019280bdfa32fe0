' Draws a header band on a Panel. The background is a flat or gradient fill inside an optionally
' rounded outline, with an optional border. On top of it come a side image, a shadowed title, a
' description, a footer string read from the registry, and a row or column of images from an
' ImageList that act as clickable and drop-target icons. The property setters only store values
' and repaint in design mode. OnPaint reads every field, takes its outline from GetPath, and
' records where each central image landed in _dictionary. ObtenerIcono hit-tests against those
' recorded positions, so clicks and drags resolve to an icon key only after at least one paint.
' MouseUp raises IconoPinchado, while DragOver remembers the hovered key so that DragDrop can
' report it through SoltadosElementos.
Imports System.ComponentModel
Imports System.Drawing.Text

<ToolboxBitmap(GetType(Panel))>
Public Class BandaSuperior
    Inherits Panel
    Public ctlBase
    ''' <summary>
    ''' Whatever font this field holds when the control is disposed gets disposed, including one
    ''' assigned through FuenteTitulo; the same holds for _MediumFont.
    ''' </summary>
    Private _titleFont As Font = New Font(New FontFamily(GenericFontFamilies.SansSerif), 30, FontStyle.Regular)
    Private _MediumFont As Font = New Font(New FontFamily("Verdana"), 10)
    Private _titleColor As Color = Color.LightGray
    Private _Subtitulocolor As Color = Color.Gray
    ''' <summary>
    ''' Primary background colour behind the shadowing BackColor property; _shadeColor2 is the
    ''' second stop used by every gradient mode except None.
    ''' </summary>
    Private _shadeColor As Color = Color.White
    Private _shadeColor2 As Color = Color.Beige
    ''' <summary>
    ''' Holds the nested LinearGradientMode declared below, not the Drawing2D one; None gives a flat
    ''' fill.
    ''' </summary>
    Private _gradientMode As LinearGradientMode = LinearGradientMode.None
    Private _borderStyle As BorderStyle = BorderStyle.None
    Private _borderColor As Color = SystemColors.WindowFrame
    Private _borderWidth As Integer = 1
    ''' <summary>
    ''' Requested corner radius in pixels; InternalCurvatureSize clamps it to the control size
    ''' before GetPath uses it.
    ''' </summary>
    Private _curvature As Integer = 0
    Private _curveMode As CornerCurveMode = CornerCurveMode.All
    Private _imagenlat As Image = Nothing
    Private _titulo As String = "Parte Superior"
    Private _descripcion As String = "Descripción"
    ''' <summary>
    ''' Footer text; the constructor replaces it with the registry value, and OnPaint draws it in
    ''' the bottom-right corner unless it is Nothing.
    ''' </summary>
    Private _Copyright As String = ""
    Private _imagenescentrales As ImageList = Nothing
    ''' <summary>
    ''' Start point for the first central image; OnPaint uses X in Horizontal layout and Y
    ''' otherwise, recomputing the other coordinate for each image.
    ''' </summary>
    Private _centro As Point
    ''' <summary>
    ''' Pixel gap added between consecutive central images as OnPaint advances along the row or
    ''' column.
    ''' </summary>
    Private _desplazamiento As Single = 20
    Private _Orientacion As Orientado = Orientado.Horizontal
    ''' <summary>
    ''' Maps each central image's index in the ImageList to the top-left corner where OnPaint drew
    ''' it; ObtenerIcono reads it for hit-testing.
    ''' </summary>
    Private _dictionary As New SortedDictionary(Of Integer, Point)
    Public Event SoltadosElementos(ByVal Icono As String, ByVal datos As Object)
    Public Event IconoPinchado(ByVal icono As String)
    ''' <summary>
    ''' Key of the last icon that ObtenerIcono matched; it is overwritten only on a hit, and
    ''' DragDrop hands it to SoltadosElementos.
    ''' </summary>
    Private mktelemento As String = Nothing
    ''' <summary>
    ''' Like every property below, the setter stores the value and invalidates only in design mode;
    ''' at run time the change appears on the next paint, for instance the one the Resize handler
    ''' forces.
    ''' </summary>
    <DefaultValue(GetType(Orientado), "fuente del titulo.")> _
    <Category("_ZalmeTro")> _
    Public Property FuenteTitulo() As Font
        Get
            Return _titleFont
        End Get
        Set(ByVal value As Font)
            _titleFont = value
            If DesignMode Then
                Invalidate()
            End If
        End Set
    End Property
    <DefaultValue(GetType(Orientado), "fuente del Subtitulo.")> _
    <Category("_ZalmeTro")> _
    Public Property FuenteSubTitulo() As Font
        Get
            Return _MediumFont
        End Get
        Set(ByVal value As Font)
            _MediumFont = value
            If DesignMode Then
                Invalidate()
            End If
        End Set
    End Property
    <DefaultValue(GetType(Color), "Color del titulo.")> _
     <Category("_ZalmeTro")> _
     Public Property ColorTitulo() As Color
        Get
            Return _titleColor
        End Get
        Set(ByVal value As Color)
            _titleColor = value
            If DesignMode Then
                Invalidate()
            End If
        End Set
    End Property
    <Category("_ZalmeTro")> _
    <DefaultValue(GetType(Color), "Color del Subtitulo.")> _
    Public Property ColorSubTitulo() As Color
        Get
            Return _Subtitulocolor
        End Get
        Set(ByVal value As Color)
            _Subtitulocolor = value
            If DesignMode Then
                Invalidate()
            End If
        End Set
    End Property
    <Category("_ZalmeTro")> _
    <DefaultValue(GetType(Orientado), "Orientacion de la banda.")> _
    Public Property Orientacion() As Orientado
        Get
            Return _Orientacion
        End Get
        Set(ByVal value As Orientado)
            _Orientacion = value
            If DesignMode Then
                Invalidate()
            End If
        End Set
    End Property
    <DefaultValue(GetType(Single), "")> _
    <Category("_ZalmeTro")> _
Public Property MargenX() As Single
        Get
            Return _desplazamiento
        End Get
        Set(ByVal value As Single)
            _desplazamiento = value
            If DesignMode Then
                Invalidate()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Clearing the recorded positions keeps hit tests from matching indices of the previous list
    ''' until the next paint rebuilds them for the new one.
    ''' </summary>
    <Category("_ZalmeTro")> _
     <DefaultValue(GetType(ImageList), "")> _
    Public Property ImagenesCentrales() As ImageList
        Get
            Return _imagenescentrales
        End Get
        Set(ByVal value As ImageList)
            _imagenescentrales = value
            If _dictionary IsNot Nothing Then _dictionary.Clear()
            If DesignMode Then
                Invalidate()
            End If
        End Set
    End Property
    <Category("_ZalmeTro")> _
     <DefaultValue(GetType(Point), "")> _
    Public Property SituacionImagenes() As Point
        Get
            Return _centro
        End Get
        Set(ByVal value As Point)
            _centro = value
            If DesignMode Then
                Invalidate()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Shadows the base BackColor; the base value stays Transparent from InitComponent, while this
    ''' one feeds the background fill.
    ''' </summary>
    <DefaultValue(GetType(Color), "Window"), _
    Description("The primary background color used to display text and graphics in the control."), _
    Category("_ZalmeTro")> _
    Public Overloads Property BackColor() As Color
        Get
            Return _shadeColor
        End Get
        Set(ByVal value As Color)
            _shadeColor = value
            If DesignMode Then
                Invalidate()
            End If
        End Set
    End Property
    <DefaultValue(GetType(Color), "Window"), _
    Description("The secondary background color used to paint the control."), _
    Category("_ZalmeTro")> _
    Public Property BackColor2() As Color
        Get
            Return _shadeColor2
        End Get
        Set(ByVal value As Color)
            _shadeColor2 = value
            If DesignMode Then
                Invalidate()
            End If
        End Set
    End Property
    <Category("_ZalmeTro")> _
    <DefaultValue(GetType(String), "")> _
    <Description("El titulo de la parte superior.")> _
     Public Property Titulo() As String
        Get
            Return _titulo
        End Get
        Set(ByVal value As String)
            _titulo = value
            If DesignMode Then
                Invalidate()
            End If
        End Set
    End Property
    <DefaultValue(GetType(String), ""), _
    Description("La descripcion de la parte superior."), _
    Category("_ZalmeTro")> _
    Public Property Descripcion() As String
        Get
            Return _descripcion
        End Get
        Set(ByVal value As String)
            _descripcion = value
            If DesignMode Then
                Invalidate()
            End If
        End Set
    End Property
    ''' <summary>
    ''' In Horizontal layout it is drawn at X=5, centred vertically; otherwise it is drawn at
    ''' (10,10). Its width pushes the title to the right.
    ''' </summary>
    <Description("La imagen que aparecera en la parte superior de la banda."), _
     Category("_ZalmeTro"), DefaultValue(GetType(Image), "Window")> _
    Public Property ImagenLateral() As Image
        Get
            Return _imagenlat
        End Get
        Set(ByVal value As Image)
            _imagenlat = value
            If DesignMode Then
                Invalidate()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Values 0 to 3 are cast straight to Drawing2D.LinearGradientMode, whose Horizontal, Vertical,
    ''' ForwardDiagonal and BackwardDiagonal share those numbers. HorizontalInversa swaps the two
    ''' colours on a horizontal gradient.
    ''' </summary>
    <Description("The gradient direction used to paint the control."), _
     Category("_ZalmeTro"), DefaultValue(GetType(LinearGradientMode), "None")> _
    Public Property GradientMode() As LinearGradientMode
        Get
            Return _gradientMode
        End Get
        Set(ByVal value As LinearGradientMode)
            _gradientMode = value
            If DesignMode Then
                Invalidate()
            End If
        End Set
    End Property
    ''' <summary>
    ''' FixedSingle strokes the outline with BorderColor and BorderWidth. Fixed3D draws the bevel
    ''' from DrawBorder3D and makes GetPath return a plain rectangle.
    ''' </summary>
    <DefaultValue(GetType(BorderStyle), "None"), _
     Category("_ZalmeTro"), _
    Description("The border style used to paint the control.")> _
    Public Shadows Property BorderStyle() As BorderStyle
        Get
            Return _borderStyle
        End Get
        Set(ByVal value As BorderStyle)
            _borderStyle = value
            If DesignMode Then
                Invalidate()
            End If
        End Set
    End Property
    <DefaultValue(GetType(Color), "WindowFrame"), _
    Description("The border color used to paint the control."), _
    Category("_ZalmeTro")> _
    Public Property BorderColor() As Color
        Get
            Return _borderColor
        End Get
        Set(ByVal value As Color)
            _borderColor = value
            If DesignMode Then
                Invalidate()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Widths above 1 also inset the outline by half the width in GetPath, so a thick FixedSingle
    ''' pen stays inside the client area.
    ''' </summary>
    <Description("The width of the border used to paint the control."), _
    Category("_ZalmeTro"), DefaultValue(GetType(Integer), "1")> _
    Public Shadows Property BorderWidth() As Integer
        Get
            Return _borderWidth
        End Get
        Set(ByVal value As Integer)
            _borderWidth = value
            If DesignMode Then
                Invalidate()
            End If
        End Set
    End Property
    <DefaultValue(GetType(Integer), "0"), _
    Description("The radius of the curve used to paint the corners of the control."), _
    Category("_ZalmeTro")> _
    Public Property Curvature() As Integer
        Get
            Return _curvature
        End Get
        Set(ByVal value As Integer)
            _curvature = value
            If DesignMode Then
                Invalidate()
            End If
        End Set
    End Property
    <DefaultValue(GetType(CornerCurveMode), "All"), _
    Description("The style of the curves to be drawn on the control."), _
    Category("_ZalmeTro")> _
    Public Property CurveMode() As CornerCurveMode
        Get
            Return _curveMode
        End Get
        Set(ByVal value As CornerCurveMode)
            _curveMode = value
            If DesignMode Then
                Invalidate()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Each corner is one bit, and the named combinations are ORs of those bits, so All equals 15.
    ''' GetPath tests each corner with a bitwise And.
    ''' </summary>
    <Flags()> Public Enum CornerCurveMode
        None = 0
        TopLeft = 1
        TopRight = 2
        TopLeft_TopRight = TopLeft Or TopRight
        BottomLeft = 4
        TopLeft_BottomLeft = TopLeft Or BottomLeft
        TopRight_BottomLeft = TopRight Or BottomLeft
        TopLeft_TopRight_BottomLeft = TopLeft Or TopRight Or BottomLeft
        BottomRight = 8
        BottomRight_TopLeft = BottomRight Or TopLeft
        BottomRight_TopRight = BottomRight Or TopRight
        BottomRight_TopLeft_TopRight = BottomRight Or TopLeft Or TopRight
        BottomRight_BottomLeft = BottomRight Or BottomLeft
        BottomRight_TopLeft_BottomLeft = BottomRight Or TopLeft Or BottomLeft
        BottomRight_TopRight_BottomLeft = BottomRight Or TopRight Or BottomLeft
        All = BottomRight Or TopLeft_TopRight_BottomLeft
    End Enum
    ''' <summary>
    ''' Declared inside the class, so within it this name hides the Drawing2D enum, which is why
    ''' OnPaint qualifies the library type.
    ''' </summary>
    Public Enum LinearGradientMode
        Horizontal = 0
        Vertical = 1
        ForwardDiagonal = 2
        BackwardDiagonal = 3
        None = 4
        HorizontalInversa = 5
        ' Names the callers' designers use: topToBottom is the vertical gradient, and Default and
        ' Inicial are the property's default (None).
        topToBottom = Vertical
        [Default] = None
        Inicial = None
    End Enum


    Public Enum Orientado
        Horizontal = 0
        Vertical = 1
        ' Names the callers' designers use; OnPaint draws any value other than Horizontal as
        ' Vertical.
        Both = 2
        Derecha = 3
        Hor_Pos_123 = 4
        Left = 5
    End Enum
    ' Obtain the real curvature (as it cannot be greater than half the width or height in any case)
    Private ReadOnly Property InternalCurvatureSize() As Integer
        Get
            ' Returns 0 when no corner is curved, which makes GetPath add a plain rectangle.
            ' Example: width 100, height 30, curvature 20: 20 is not above 50, so the size is 20;
            ' then 20 is above 15, so 15 is returned.
            Dim curvatureSize As Integer = 0

            If Me._curveMode <> CornerCurveMode.None Then
                ' Do not allow curves greater than the control's half a side
                If Me._curvature > Me.ClientRectangle.Width / 2 Then
                    curvatureSize = BandaSuperior.DoubleToInt(Me.ClientRectangle.Width / 2)
                Else
                    curvatureSize = Me._curvature
                End If
                If curvatureSize > Me.ClientRectangle.Height / 2 Then
                    curvatureSize = BandaSuperior.DoubleToInt(Me.ClientRectangle.Height / 2)
                End If
            End If
            Return curvatureSize
        End Get
    End Property
    ''' <summary>
    ''' The styles must be set before InitComponent because WinForms rejects a Transparent BackColor
    ''' unless SupportsTransparentBackColor is enabled.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        RefreshControlStyles()
        InitComponent()

        Dim regedi As New RegWin(True)
        ' Whatever RegWin.Leer_Valor returns becomes the footer text that OnPaint draws.
        _Copyright = regedi.Leer_Valor("HKEY_LOCAL_MACHINE", "SOFTWARE\Proyectar", False, False)
    End Sub
    ''' <summary>
    ''' Disposes the fonts and the side image and resets the other fields; any exception is only
    ''' printed to the debug output.
    ''' </summary>
    Private Sub BandaSuperior_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Disposed
        Try
            If _titleFont IsNot Nothing Then
                _titleFont.Dispose()
            End If
            If _MediumFont IsNot Nothing Then
                _MediumFont.Dispose()
            End If
            _titleColor = New Color()
            _Subtitulocolor = New Color()
            _shadeColor = New Color()
            _shadeColor2 = New Color()
            _gradientMode = CType(New LinearGradientMode(), LinearGradientMode)
            _borderStyle = New BorderStyle()
            _borderColor = New Color()
            If _imagenlat IsNot Nothing Then
                _imagenlat.Dispose()
            End If
            _centro = New Point()
            _dictionary = Nothing
            _borderWidth = 0
            _curvature = 0
            _curveMode = CType(New CornerCurveMode(), CornerCurveMode)
            _titulo = Nothing
            _descripcion = Nothing
            _Copyright = Nothing
            _desplazamiento = 0
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' UserPaint hands all drawing to OnPaint. ResizeRedraw is off, so the Resize handler forces
    ''' the repaint instead.
    ''' </summary>
    Private Sub RefreshControlStyles()
        SetStyle(ControlStyles.DoubleBuffer, False)
        SetStyle(ControlStyles.AllPaintingInWmPaint, False)
        SetStyle(ControlStyles.ResizeRedraw, False)
        SetStyle(ControlStyles.UserPaint, True)
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
    End Sub
    Private Sub InitComponent()

        Me.SuspendLayout()
        ' Base back colour Transparent lets the base background painting at the start of OnPaint
        ' show the parent through the corners left outside the rounded path.
        MyBase.BackColor = Color.Transparent
        ' Resolves to the shadowing BorderStyle property, so it sets _borderStyle rather than the
        ' Panel's own border.
        Me.BorderStyle = BorderStyle.None
        Me.ResumeLayout(False)

    End Sub
    ' Paint The Background
    Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
        ' No call base OnPaintBackground to avoid painting the background twice
        ' The background is painted in the OnPaint method to render borders correctly
    End Sub
    ' Paints the control
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Me.SuspendLayout()
        Me.SuspendLayout()
        ' Paints the base (transparent) background before the path is filled on top of it.
        MyBase.OnPaintBackground(e)
        Try
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.Default

            ' Paints Background.
            Dim path As Drawing2D.GraphicsPath = GetPath()
            Dim r As Rectangle = Me.ClientRectangle
            ' The gradient brush cannot be built from an empty rectangle, so a zero width or
            ' height is widened to 1.
            If Me.ClientRectangle.Width = 0 Then
                r.Width += 1
            End If
            If Me.ClientRectangle.Height = 0 Then
                r.Height += 1
            End If

            ' NOTE: Use the r rectangle or the background won't show correctly when the BorderStyle is Fixed3D
            Dim brush As Drawing2D.LinearGradientBrush
            ' With None both stops share _shadeColor, so the gradient brush produces a flat fill.
            If Me._gradientMode = LinearGradientMode.None Then
                brush = New Drawing2D.LinearGradientBrush(r, Me._shadeColor, Me._shadeColor, Drawing2D.LinearGradientMode.Vertical)
            ElseIf Me._gradientMode = LinearGradientMode.HorizontalInversa Then
                brush = New Drawing2D.LinearGradientBrush(r, Me._shadeColor2, Me._shadeColor, Drawing2D.LinearGradientMode.Horizontal)
            Else
                brush = New Drawing2D.LinearGradientBrush(r, Me._shadeColor, Me._shadeColor2, CType(Me._gradientMode, Drawing2D.LinearGradientMode))
            End If
            e.Graphics.FillPath(brush, path)
            brush.Dispose()

            ' Paints Border
            Select Case Me._borderStyle
                ' The pen follows the same path as the fill, so the border is rounded whenever the
                ' fill is.
                Case BorderStyle.FixedSingle
                    Dim borderPen As New Pen(Me._borderColor, Me.BorderWidth)
                    e.Graphics.DrawPath(borderPen, path)
                    borderPen.Dispose()
                Case BorderStyle.Fixed3D
                    Dim r2 As Rectangle = Me.ClientRectangle
                    BandaSuperior.DrawBorder3D(e.Graphics, r2)
            End Select

            ' Cleanup
            brush.Dispose()
            path.Dispose()
            ' Reused three times: for the side image, then as the X reference for the title, then
            ' for each central image. Without a side image it stays empty, so the title starts at
            ' X=5.
            Dim rupper As New Rectangle
            If Not _imagenlat Is Nothing Then

                If _Orientacion = Orientado.Horizontal Then
                    rupper.X = 5
                    ' Centres the image vertically; with Height 80 and an image 48 high, Y is 16.
                    rupper.Y = (Me.Height - _imagenlat.Height) / 2
                Else
                    rupper.X = 10
                    rupper.Y = 10
                End If

                rupper.Width = _imagenlat.Width
                rupper.Height = _imagenlat.Height
                e.Graphics.DrawImage(_imagenlat, rupper)
            End If
            Dim pos As New Point
            Dim ypos As Integer = 11
            ' The title is drawn twice, first in a dark brush one pixel up and to the left, then
            ' in _titleColor at pos, which gives a shadow edge.
            If Not _titulo Is Nothing Then

                Dim shadeBrush As New SolidBrush(_titleColor)
                Dim txtBrush As SolidBrush = DirectCast(Brushes.Black, SolidBrush)
                Dim fmt As New StringFormat
                ' The Transform getter returns a copy, so this snapshot can restore the unrotated
                ' matrix once the rotated text has been drawn.
                Dim revertMatrix As Drawing2D.Matrix = e.Graphics.Transform
                Dim tmppos As Point = pos
                If _Orientacion = Orientado.Horizontal Then
                    ' The title starts 5 pixels past the side image; with the image at X=5 and 48
                    ' wide, the title starts at X=58, Y=5.
                    pos.X = rupper.X + rupper.Width + 5
                    pos.Y = 5
                    tmppos.X = pos.X - 1
                    tmppos.Y = pos.Y - 1
                Else
                    ' ypos moves the vertical description column to X=55. Vertical string format
                    ' plus a 180° turn around (27, Height-15) makes the title read bottom to top,
                    ' starting near the bottom edge.
                    ypos = 30
                    pos.X = 27
                    pos.Y = Me.Height - 15
                    fmt.Alignment = StringAlignment.Near
                    fmt.LineAlignment = StringAlignment.Center

                    fmt.FormatFlags = StringFormatFlags.DirectionVertical
                    ' Transform the drawing matrix
                    Dim matrix As Drawing2D.Matrix = e.Graphics.Transform
                    matrix.RotateAt(180.0F, New Point(pos.X, pos.Y))
                    e.Graphics.Transform = matrix
                    matrix.Dispose()


                    tmppos.X = pos.X - 1
                    tmppos.Y = pos.Y - 1

                    txtBrush = DirectCast(Brushes.Gray, SolidBrush)

                End If
                e.Graphics.DrawString(_titulo, _titleFont, txtBrush, tmppos, fmt)
                e.Graphics.DrawString(_titulo, _titleFont, shadeBrush, pos, fmt)
                ' Set the drawing matrix back
                e.Graphics.Transform = revertMatrix
                revertMatrix.Dispose()
                shadeBrush.Dispose()
                fmt.Dispose()
            End If
            ' In Horizontal layout the description keeps the title's X and moves to Height-30, for
            ' example Y=50 when the height is 80. The description is rotated only when no central
            ' ImageList is set and the orientation is not Horizontal.
            If Not _descripcion Is Nothing Then
                Dim fmt As New StringFormat(StringFormatFlags.FitBlackBox)
                Dim revertMatrix As Drawing2D.Matrix = e.Graphics.Transform
                Dim marginal As Integer = 0
                If _imagenescentrales IsNot Nothing Then
                    marginal = CInt(Me.SituacionImagenes.X - _desplazamiento)
                Else
                    If _Orientacion = Orientado.Horizontal Then
                        marginal = CInt(Width - rupper.Width - _desplazamiento)
                    Else
                        marginal = CInt(Width - _desplazamiento)
                        fmt.Alignment = StringAlignment.Near
                        fmt.LineAlignment = StringAlignment.Center
                        fmt.FormatFlags = StringFormatFlags.DirectionVertical
                        ' Transform the drawing matrix
                        Dim matrix As Drawing2D.Matrix = e.Graphics.Transform
                        ' Puts the rotated description in its own column to the right of the
                        ' rotated title at X=27.
                        pos.X = 25 + ypos
                        If _imagenlat IsNot Nothing Then
                            pos.Y = Me.Height - 20
                        Else
                            pos.Y = Me.Height - 20
                        End If
                        matrix.RotateAt(180.0F, New Point(pos.X, pos.Y))
                        e.Graphics.Transform = matrix
                        matrix.Dispose()
                    End If
                End If
                Dim desplazamientoy As Integer = Me.Height - 30
                If _Orientacion = Orientado.Horizontal Then
                    pos.Y = desplazamientoy
                End If
                Dim shadeBrush As New SolidBrush(_Subtitulocolor)
                e.Graphics.DrawString(_descripcion, _MediumFont, shadeBrush, pos, fmt)

                ' Set the drawing matrix back
                e.Graphics.Transform = revertMatrix
                revertMatrix.Dispose()
                shadeBrush.Dispose()
                fmt.Dispose()
            End If
            ' Measures the footer in 7pt italic Tahoma and anchors it 2 pixels from the right and
            ' 1 pixel from the bottom. For a 400x80 rectangle and a 120x12 text, it is drawn at
            ' (278, 67).
            If Not _Copyright Is Nothing Then
                Dim _pieFont As Font = New Font(New FontFamily("Tahoma"), 7, FontStyle.Italic)
                Dim hm As SizeF = (e.Graphics.MeasureString(_Copyright, _pieFont))
                Dim dx As Integer = CInt(r.Width - hm.Width - 2)
                Dim dy As Integer = CInt(r.Height - hm.Height - 1)
                e.Graphics.DrawString(_Copyright, _pieFont, Brushes.Brown, dx, dy)
                _pieFont.Dispose()
            End If
            If Not _imagenescentrales Is Nothing Then
                Dim contador As Integer = 0
                Dim posImagen As Point = SituacionImagenes
                ' Rebuilt on every paint so that index i in the dictionary matches index i in the
                ' ImageList, which ObtenerIcono relies on when it reads Images.Keys(i).
                _dictionary.Clear()
                For Each i As Image In _imagenescentrales.Images
                    ' Horizontal layout: X advances by the image width plus the gap and each image
                    ' is centred vertically. Starting at X=200 with a gap of 20 and 32-wide
                    ' images, X runs 200, 252, 304. Otherwise each image is centred horizontally
                    ' and Y advances the same way.
                    If _Orientacion = Orientado.Horizontal Then
                        rupper.X = posImagen.X
                        rupper.Y = (Me.Height - i.Height) / 2
                        posImagen.Y = rupper.Y
                        rupper.Width = i.Width
                        rupper.Height = i.Height
                    Else
                        posImagen.X = CInt(Me.Width / 2 - i.Width / 2)
                        rupper.X = posImagen.X
                        rupper.Y = posImagen.Y
                        rupper.Width = i.Width
                        rupper.Height = i.Height
                    End If

                    e.Graphics.DrawImage(i, rupper)
                    ' The recorded point is the image's top-left corner, which is what
                    ' ObtenerIcono turns back into a hit rectangle.
                    _dictionary.Add(contador, posImagen)
                    If _Orientacion = Orientado.Horizontal Then
                        posImagen.X += i.Width + _desplazamiento
                    Else
                        posImagen.Y += i.Height + _desplazamiento
                    End If
                    contador += 1
                    i.Dispose()
                Next
            End If

        Catch ex As Exception
            ' A failure anywhere in painting is printed to the debug output and leaves whatever
            ' was already drawn.
            Debug.Print(ex.ToString)
        End Try
        Me.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' Reports the dropped data with the key stored by the last successful hit test during
    ''' DragOver, and shows a wait cursor while the handlers run.
    ''' </summary>
    Private Sub BandaSuperior_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles Me.DragDrop
        e.Effect = DragDropEffects.None
        Cursor.Current = Cursors.WaitCursor
        RaiseEvent SoltadosElementos(mktelemento, e.Data)
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub BandaSuperior_DragOver(ByVal sender As Object, ByVal e As DragEventArgs) Handles Me.DragOver
        ' DragEventArgs coordinates are in screen space, hence the True; a Move effect is offered
        ' only while the pointer is over an icon.
        Dim icono As String = ObtenerIcono(e.X, e.Y, True)
        Dim dialogos As New EvteTro.Utilidades.Dialogos()
        Dim datosArrastre As String = Nothing
        dialogos.GestionarDatosArrastre(e.Data, datosArrastre)
        If (icono IsNot Nothing) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub BandaSuperior_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseUp
        ' Mouse coordinates are already client-relative. The event is raised even when no icon was
        ' hit, with a Nothing key.
        Dim icono As String = ObtenerIcono(e.X, e.Y, False)
        RaiseEvent IconoPinchado(icono)
    End Sub

    ''' <summary>
    ''' Every recorded position is sized with the first image's dimensions, and a later matching
    ''' index overwrites an earlier one. The result is Nothing when nothing matches, including
    ''' before the first paint fills _dictionary.
    ''' </summary>
    Private Function ObtenerIcono(ByVal x As Integer, ByVal y As Integer, Optional ByVal coordenadasPantalla As Boolean = True) As String
        Dim resultado As String = Nothing
        Dim punto As Point = New Point(x, y)
        If (coordenadasPantalla) Then
            punto = Me.PointToClient(punto)
        End If
        'Obtenemos el punto y el icono correspondiente
        Dim i As Integer
        Dim posicion As Point
        Dim rectIcono As Rectangle
        For i = 0 To _dictionary.Count() - 1
            posicion = _dictionary(i)
            rectIcono.X = posicion.X
            rectIcono.Y = posicion.Y
            rectIcono.Width = _imagenescentrales.Images(0).Width
            rectIcono.Height = _imagenescentrales.Images(0).Height
            If (rectIcono.Contains(punto.X, punto.Y)) Then
                resultado = _imagenescentrales.Images.Keys(i)
                mktelemento = resultado
            End If
        Next
        Return resultado
    End Function

#Region "code from Rounded Button control"
    ' Return the outline of the rounded button
    Protected Function GetPath() As Drawing2D.GraphicsPath
        ' Builds the outline shared by the background fill and the FixedSingle border.
        Dim pth As New Drawing2D.GraphicsPath

        If Me.BorderStyle = BorderStyle.Fixed3D Then

            ' The 3D border has no curves, so we draw it directly
            pth.AddRectangle(Me.ClientRectangle)

        Else

            ' The curve length is twice the radius
            Try
                Dim curvatureSize As Integer = 0
                Dim bordersize As Integer = 0
                Dim curvesize As Integer
                Dim recto As Rectangle = Me.ClientRectangle
                bordersize = 0

                Select Case Me.BorderStyle

                    Case BorderStyle.FixedSingle

                        If Me._borderWidth > 1 Then
                            ' Half the pen width, floored, insets the path so the stroke stays
                            ' inside; a width of 5 gives an inset of 2.
                            bordersize = BandaSuperior.DoubleToInt(Me.BorderWidth / 2)
                        End If
                        curvatureSize = Me.InternalCurvatureSize()

                    Case BorderStyle.Fixed3D

                    Case BorderStyle.None
                        curvatureSize = Me.InternalCurvatureSize()

                End Select

                ' create the curved rectangle
                If curvatureSize = 0 Then
                    ' if no curvature is needed, add the rectangle and finish
                    ' (must reduce the size to show the border correctly)
                    pth.AddRectangle(Rectangle.Inflate(recto, -bordersize, -bordersize))
                Else
                    ' if curvature is needed, add the different corners
                    Dim xt As Integer = Me.ClientRectangle.Width - 1 - bordersize
                    Dim yt As Integer = Me.ClientRectangle.Height - 1 - bordersize

                    ' Always draw the four corners, even the rectangular ones

                    ' Top right
                    curvesize = 1
                    If (Me._curveMode And CornerCurveMode.TopRight) <> CornerCurveMode.None Then
                        curvesize = curvatureSize * 2
                    Else
                        curvesize = 1
                    End If
                    pth.AddArc(xt - curvesize, bordersize, curvesize, curvesize, 270, 90)

                    ' Bottom right
                    If (Me._curveMode And CornerCurveMode.BottomRight) <> CornerCurveMode.None Then
                        curvesize = curvatureSize * 2
                    Else
                        curvesize = 1
                    End If
                    pth.AddArc(xt - curvesize, yt - curvesize, curvesize, curvesize, 0, 90)

                    ' Bottom left
                    If (Me._curveMode And CornerCurveMode.BottomLeft) <> CornerCurveMode.None Then
                        curvesize = curvatureSize * 2
                    Else
                        curvesize = 1
                    End If
                    pth.AddArc(bordersize, yt - curvesize, curvesize, curvesize, 90, 90)

                    ' Top left
                    If (Me._curveMode And CornerCurveMode.TopLeft) <> CornerCurveMode.None Then
                        curvesize = curvatureSize * 2
                    Else
                        curvesize = 1
                    End If
                    pth.AddArc(bordersize, bordersize, curvesize, curvesize, 180, 90)

                    pth.CloseFigure()
                End If

            Catch ex As Exception

                ' Any failure while building the curved outline falls back to the full client
                ' rectangle.
                pth.AddRectangle(Me.ClientRectangle)

            End Try

        End If

        ' Return the rounded rectangle
        Return pth
    End Function

    ''' <summary>
    ''' Draws two dark lines on the top and left and two light lines on the bottom and right for a
    ''' sunken look. Width and Height serve as right and bottom coordinates, so the bevel matches a
    ''' rectangle starting at 0,0 such as ClientRectangle.
    ''' </summary>
    Public Shared Sub DrawBorder3D(ByVal graphics As Graphics, ByVal rectangle As Rectangle)
        graphics.SmoothingMode = Drawing2D.SmoothingMode.Default


        graphics.DrawLine(SystemPens.ControlDark, rectangle.X, rectangle.Y, rectangle.Width - 1, rectangle.Y)
        graphics.DrawLine(SystemPens.ControlDark, rectangle.X, rectangle.Y, rectangle.X, rectangle.Height - 1)
        graphics.DrawLine(SystemPens.ControlDarkDark, rectangle.X + 1, rectangle.Y + 1, rectangle.Width - 1, rectangle.Y + 1)
        graphics.DrawLine(SystemPens.ControlDarkDark, rectangle.X + 1, rectangle.Y + 1, rectangle.X + 1, rectangle.Height - 1)
        graphics.DrawLine(SystemPens.ControlLight, rectangle.X + 1, rectangle.Height - 2, rectangle.Width - 2, rectangle.Height - 2)
        graphics.DrawLine(SystemPens.ControlLight, rectangle.Width - 2, rectangle.Y + 1, rectangle.Width - 2, rectangle.Height - 2)
        graphics.DrawLine(SystemPens.ControlLightLight, rectangle.X, rectangle.Height - 1, rectangle.Width - 1, rectangle.Height - 1)
        graphics.DrawLine(SystemPens.ControlLightLight, rectangle.Width - 1, rectangle.Y, rectangle.Width - 1, rectangle.Height - 1)
    End Sub

    Public Shared Function DoubleToInt(ByVal value As Double) As Integer
        ' Goes through the value's text form and floors the parsed Decimal: 2.5 gives 2 and -2.5
        ' gives -3. ToString and Parse both use the current culture, so the decimal separator
        ' agrees.
        Return Decimal.ToInt32(Decimal.Floor(Decimal.Parse(value.ToString())))
    End Function
#End Region

    Private Sub BandaSuperior_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        ' Refresh repaints immediately, which also recomputes the central image positions that
        ' hit-testing uses.
        Me.Refresh()

    End Sub


End Class
