Public NotInheritable Class FormAyuda
    Dim TiempoParaAutodestruirse As Single = 0
    Dim ColocarSobreRaton As Boolean = False
    Dim AnimarEntrada As Boolean = True
    Dim AnimarSalida As Boolean = False
    Dim AjusteAutomatico As Boolean = False
    Dim ControlAsociado As Control = Nothing
    Public ElTitulo As String = Nothing

    WithEvents reloj As Timer
    WithEvents reloj2 As Timer
    WithEvents reloj_Salida As Timer

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()


        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    Public Sub New(ByVal texto As String, ByVal apagar As Single, ByVal sobreraton As Boolean, ByVal animaEntrada As Boolean, _
                   ByVal animaSalida As Boolean, ByVal _AutoSize As Boolean, Optional ByVal Elcontrol As Control = Nothing, Optional ByVal _titulo As String = Nothing)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        TiempoParaAutodestruirse = apagar
        ColocarSobreRaton = sobreraton
        AnimarEntrada = animaEntrada
        AnimarSalida = animaSalida
        AjusteAutomatico = _AutoSize
        Mensaje.Text = texto
        ControlAsociado = Elcontrol
        Me.Visible = True
        ElTitulo = _titulo
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    Private Sub FormAyuda_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If AjusteAutomatico Then
            Dim tam As Size = Mensaje.PreferredSize
            Me.Width = tam.Width + tam.Width / 10
            Me.Height = tam.Height + titulo.PreferredHeight
            If Me.Height < Me.MinimumSize.Height Then
                Me.Height = Me.MinimumSize.Height + 10
            End If
        End If

        If AnimarEntrada Then
            reloj = New Timer
            reloj.Interval = 100
        End If

        If AnimarSalida Then
            reloj_Salida = New Timer
            reloj_Salida.Interval = 100
        End If

        Dim r As New RegWin(True)

        If ElTitulo = Nothing Then
            titulo.Text = "Ayuda sobre " & r.NombrePrograma
        Else
            titulo.Text = ElTitulo
        End If


        If TiempoParaAutodestruirse > 0 Then
            reloj2 = New Timer
            reloj2.Interval = TiempoParaAutodestruirse
            reloj2.Enabled = True
        End If


        If ColocarSobreRaton Then
            'significa que se coloca al lado del raton
            Dim punto As New Nativos.Win32Api.POINTAPI
            Nativos.Win32Api.GetCursorPos(punto)
            Me.Top = punto.y
            Me.Left = punto.x - Me.Width / 2
        Else
            If ControlAsociado IsNot Nothing Then

                Dim p As New Point
                Dim rec As Rectangle = ControlAsociado.Bounds
                p.X = rec.X
                p.Y = rec.Y
                p = ControlAsociado.Parent.PointToScreen(p)

                Me.Top = p.Y + ControlAsociado.Top + ControlAsociado.Height
                Me.Left = p.X + ControlAsociado.Left - Me.Width / 2


            End If
        End If


    End Sub

    Private Sub FormAyuda_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        If AnimarEntrada Then
            reloj.Enabled = True
            Me.Opacity = 0
        Else
            Me.Opacity = 1
        End If
    End Sub

    Private Sub timer(ByVal sender As Object, ByVal e As System.EventArgs) Handles reloj.Tick
        If Me.Opacity < 0.9 Then
            Me.Opacity = Me.Opacity + 0.1
        Else
            reloj.Enabled = False
        End If
    End Sub

    Private Sub timer_2(ByVal sender As Object, ByVal e As System.EventArgs) Handles reloj2.Tick
        If AnimarSalida Then
            reloj_Salida.Enabled = True
        Else
            Me.Visible = False
        End If
    End Sub

    Private Sub timer_3(ByVal sender As Object, ByVal e As System.EventArgs) Handles reloj_Salida.Tick
        If Me.Opacity > 0 Then
            Me.Opacity = Me.Opacity - 0.1
        Else
            reloj_Salida.Enabled = False
            Me.Visible = False
        End If
    End Sub
End Class
