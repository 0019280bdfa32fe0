''' <summary>
''' Bundles the settings for drawing one shape: the kind chosen by QueDibuja, plus pen, fill,
''' gradient, dash style, image, text and point values it may use.
''' </summary>
Public Class Parametros
    Public QueDibuja As queDibujar = queDibujar.rectangulo
    ''' <summary>
    ''' Nothing until the constructor runs; each instance then gets its own empty collection, so
    ''' point lists are never shared between instances.
    ''' </summary>
    Public puntos As Collections.ObjectModel.Collection(Of Point) 
    Public elColor As Pen = New Pen(Color.Black)
    Public rellenar As Boolean = True
    Public colorRelleno As Color = Color.AliceBlue
    Public laImagen As Image = Nothing
    Public Cadena As String = ""
    Public ColorGradiente1 As Color = Drawing.Color.Aqua
    Public ColorGradiente2 As Color = Drawing.Color.Aquamarine
    Public TipoGradiente As Drawing2D.LinearGradientMode = Drawing2D.LinearGradientMode.Horizontal

    Public TipoLinea As Drawing2D.DashStyle = Drawing2D.DashStyle.Solid
    Public tamañoTexto As Single = 80
    ''' <summary>
    ''' The values are fixed from 0 to 5, so a stored or cast integer maps to the same kind as
    ''' listed.
    ''' </summary>
    Public Enum queDibujar
        linea = 0
        rectangulo = 1
        polylinea = 2
        imagen = 3
        Texto = 4
        rectanguloGradiente = 5
    End Enum
    ''' <summary>
    ''' When no pen is passed, elColor keeps the black pen set on the field.
    ''' Field initializers run before this body.
    ''' </summary>
    Public Sub New(Optional _quedibujar As queDibujar = queDibujar.rectangulo, Optional _elColor As Pen = Nothing, Optional _Rellenar As Boolean = True)
        QueDibuja = _quedibujar
        If _elColor IsNot Nothing Then elColor = _elColor
        rellenar = _Rellenar
        puntos = New Collections.ObjectModel.Collection(Of Point)
    End Sub
End Class
