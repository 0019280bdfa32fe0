Option Explicit On

''' <summary>
''' A colour box: it paints itself in the colour of _ARK_Valor and, on a click, opens the colour
''' window (MenusSeleccion with its colour table, "ColorBase") unless _ARK_NoMostrarSeleccion is set.
''' _ARK_Valor holds an AutoCAD colour index ("1", "25"), "#RRGGBB", "R,G,B" or a colour name.
''' </summary>
Public Class SelColor
    Inherits UserControl

    Private varVALOR As String
    Private mNoMostrarSeleccion As Boolean

    Public Sub New()
        SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        Cursor = Cursors.Hand
    End Sub

    <System.ComponentModel.Category("_ZalmeTro"), System.ComponentModel.Description("Color marcado.")> _
    Public Property _ARK_Valor() As String
        Get
            Return varVALOR
        End Get
        Set(dato As String)
            varVALOR = dato
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' When set, a click does not open the colour window (the form handles the click itself).
    ''' </summary>
    <System.ComponentModel.Category("_ZalmeTro"), System.ComponentModel.DefaultValue(False)> _
    Public Property _ARK_NoMostrarSeleccion() As Boolean
        Get
            Return mNoMostrarSeleccion
        End Get
        Set(dato As Boolean)
            mNoMostrarSeleccion = dato
        End Set
    End Property

    ''' <summary>
    ''' Shows the colour window with the current value; on Ok the chosen value replaces it.
    ''' </summary>
    Public Sub MostrarVentanaColor()
        Dim mostrador As New Form
        Dim miMenuSeleccion As New MenusSeleccion(mostrador, "ColorBase", Me._ARK_Valor)
        With mostrador
            .Text = "Color"
            .StartPosition = FormStartPosition.CenterParent
            .Controls.Add(miMenuSeleccion)
        End With
        If mostrador.ShowDialog(Me) = DialogResult.OK Then
            If Not miMenuSeleccion.color_seleccionado Is Nothing AndAlso miMenuSeleccion.color_seleccionado.Text <> "" Then
                Me._ARK_Valor = miMenuSeleccion.color_seleccionado.Text
            End If
        End If
        mostrador.Dispose()
    End Sub

    ''' <summary>
    ''' Converts a stored colour value to a System.Drawing.Color: an AutoCAD colour index 1..255,
    ''' "#RRGGBB", "R,G,B" or a known colour name. Anything else gives white.
    ''' </summary>
    Public Function GetColorWindows(ByVal valor As String) As Color
        If String.IsNullOrEmpty(valor) Then Return Color.White
        valor = valor.Trim
        Dim indice As Integer
        If Integer.TryParse(valor, indice) Then
            If indice >= 1 AndAlso indice <= 255 Then Return ColorAutoCAD(indice)
            Return Color.White
        End If
        Try
            If valor.StartsWith("#") Then Return ColorTranslator.FromHtml(valor)
            Dim partes() As String = valor.Split(","c)
            If partes.Length = 3 Then Return Color.FromArgb(CInt(partes(0)), CInt(partes(1)), CInt(partes(2)))
        Catch ex As Exception
            Return Color.White
        End Try
        Dim nombrado As Color = Color.FromName(valor)
        If nombrado.IsKnownColor Then Return nombrado
        Return Color.White
    End Function

    ''' <summary>
    ''' The AutoCAD colour index palette: 1..9 fixed colours, 10..249 are 24 hues in steps of 15
    ''' degrees with five brightnesses, full and half saturation, and 250..255 are greys.
    ''' </summary>
    Private Shared Function ColorAutoCAD(ByVal indice As Integer) As Color
        Select Case indice
            Case 1 : Return Color.FromArgb(255, 0, 0)
            Case 2 : Return Color.FromArgb(255, 255, 0)
            Case 3 : Return Color.FromArgb(0, 255, 0)
            Case 4 : Return Color.FromArgb(0, 255, 255)
            Case 5 : Return Color.FromArgb(0, 0, 255)
            Case 6 : Return Color.FromArgb(255, 0, 255)
            Case 7 : Return Color.FromArgb(255, 255, 255)
            Case 8 : Return Color.FromArgb(128, 128, 128)
            Case 9 : Return Color.FromArgb(192, 192, 192)
            Case Is >= 250
                Dim gris As Integer = {51, 91, 132, 173, 214, 255}(indice - 250)
                Return Color.FromArgb(gris, gris, gris)
        End Select
        Dim tono As Double = ((indice - 10) \ 10) * 15
        Dim v As Double = {255, 165, 127, 76, 38}((indice Mod 10) \ 2)
        Dim s As Double = If(indice Mod 2 = 0, 1.0, 0.5)
        Dim sector As Integer = CInt(Math.Floor(tono / 60)) Mod 6
        Dim f As Double = tono / 60 - Math.Floor(tono / 60)
        Dim p As Integer = CInt(Math.Floor(v * (1 - s)))
        Dim q As Integer = CInt(Math.Floor(v * (1 - s * f)))
        Dim t As Integer = CInt(Math.Floor(v * (1 - s * (1 - f))))
        Dim w As Integer = CInt(v)
        Select Case sector
            Case 0 : Return Color.FromArgb(w, t, p)
            Case 1 : Return Color.FromArgb(q, w, p)
            Case 2 : Return Color.FromArgb(p, w, t)
            Case 3 : Return Color.FromArgb(p, q, w)
            Case 4 : Return Color.FromArgb(t, p, w)
            Case Else : Return Color.FromArgb(w, p, q)
        End Select
    End Function

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim rect As Rectangle = ClientRectangle
        rect.Inflate(-1, -1)
        Using brocha As New SolidBrush(If(Enabled, GetColorWindows(_ARK_Valor), SystemColors.Control))
            e.Graphics.FillRectangle(brocha, rect)
        End Using
        e.Graphics.DrawRectangle(Pens.Black, rect.X, rect.Y, rect.Width - 1, rect.Height - 1)
    End Sub

    Protected Overrides Sub OnClick(e As EventArgs)
        MyBase.OnClick(e)
        If Not _ARK_NoMostrarSeleccion Then MostrarVentanaColor()
    End Sub

End Class
