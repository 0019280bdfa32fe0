' Shows a magnifier window over AutoCAD. An AcadView placed in the form follows the mouse,
' re-centres the form on the cursor and zooms its view to a drawing window around the matching
' drawing point, which is computed from the VIEWCTR, VIEWSIZE and SCREENSIZE system variables. The
' mouse wheel changes zFactor, which sets that window's half-size. Any key other than Escape
' toggles between following the cursor and a stopped state that shows the options panel.
' Transparency and shape settings are read through BarraSuperior at construction, and these and
' the zoom are written back in CerrarForm before closing.
Imports Autodesk.AutoCAD.Runtime
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.Windows
Imports Autodesk.AutoCAD.Geometry
Imports Autodesk.AutoCAD.GraphicsSystem
Imports EvteTro

Public Class Form_CAD_Zoom

    ''' <summary>
    ''' Drawing view that replaces the ImagenBase placeholder; its mouse events drive Zoom.
    ''' </summary>
    Private WithEvents acadview1 As New AcadView


    ''' <summary>
    ''' Zoom clamps it to between the drawing units per pixel and half the visible drawing width,
    ''' then uses it to scale the zoom window's half-size.
    ''' </summary>
    Private zFactor As Double = 1 ' FACTOR DE ZOOM (1-MÁXIMO ZOOM)
    Private IncrZ As Double = 0 ' Incremento de zoom con la rueda del mouse

    ''' <summary>
    ''' Last cursor point in form client coordinates, reused when Zoom is called without a point, as
    ''' the wheel handler does.
    ''' </summary>
    Private PtCentro As New Point 'Punto central
    ''' <summary>
    ''' True while the form follows the cursor; Zoom does nothing when it is False.
    ''' </summary>
    Private PerSegui As Boolean = True

    Private barra As BarraSuperior

    ''' <summary>
    ''' Inset in pixels of the inner ellipse that clips Contenedor in the round shape.
    ''' </summary>
    Private MargenH As Single = 2
    ''' <summary>
    ''' "Flag" gives the round form and any other value the sizable one. "Marcar2" makes
    ''' CambiarVentana switch shapes. Saved under the "Cerrar" parameter.
    ''' </summary>
    Private TipoCerrar As String = "Flag2"

    Private DimensionesPanel2 As Size

    Sub New()

        ' Llamada requerida por el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

        Dim ruta As String
        ' Only AutoCAD runtime exceptions are caught here; any other error propagates to the
        ' caller.
        Try

            ruta = "IniciarCAD.aplicacion.Generico"
            Idiomas1.CaminoDialogo = ruta
            ' barra superior
            barra = New BarraSuperior(Me, ruta, BarraSuperior.tipoForm._sinAcotar, Nothing, True, True, Nothing)

            ' The form starts in follow mode (PerSegui True), so the options panel starts hidden.
            Me.Contenedor.Panel2Collapsed = True

            ' The AcadView takes the placeholder image's position, size, anchoring and parent.
            With Me.acadview1
                .Location = Me.ImagenBase.Location
                .Size = Me.ImagenBase.Size
                .Anchor = ImagenBase.Anchor
                Me.ImagenBase.Visible = False
                .Parent = Me.ImagenBase.Parent
            End With

            Me.acadview1.Init()

            Me.DimensionesPanel2 = Me.Contenedor.Size

            ' The stored value is a percentage, so 80 gives an opacity of 0.8; a non-numeric value
            ' makes CInt throw.
            Me.Transparencia.Value = CInt(barra.GetParametro("Transparencia"))
            Me.Opacity = Me.Transparencia.Value / 100
            Me.TipoCerrar = barra.GetParametro("Cerrar")
            Me.CambiarTamanoForm()

        Catch ex As Autodesk.AutoCAD.Runtime.Exception
            MsgBox("Error al ejecutar ATENCIO_Zoom" & vbCrLf & ex.Message & vbCrLf & ex.Source, MsgBoxStyle.Critical, "Aviso")
        End Try
    End Sub

    ''' <summary>
    ''' An explicit argument overrides the stored TipoCerrar for this call only, without changing
    ''' the field.
    ''' </summary>
    Private Sub CambiarTamanoForm(Optional ByVal _TipoCerrar As String = Nothing)
        Dim ti As String = TipoCerrar
        If _TipoCerrar Is Nothing = False Then
            ti = _TipoCerrar
        End If

        If ti = "Flag" Then
            Me.SetStyle(ControlStyles.DoubleBuffer, False)
            Me.SetStyle(ControlStyles.AllPaintingInWmPaint, False)
            Me.SetStyle(ControlStyles.ResizeRedraw, False)
            Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None


            ' The form becomes a square of the smaller side, never narrower than
            ' MinimumSize.Width, so the ellipses below are circles.
            Dim tam As Integer = CInt(IIf(Me.Width < Me.Height, Me.Width, Me.Height))
            If tam < Me.MinimumSize.Width Then tam = Me.MinimumSize.Width
            Me.Size = New Size(tam, tam)
            Me.Contenedor.Dock = DockStyle.Fill
            Me.Label1.Visible = False

            'create a new GraphicsPath object
            Dim g As New Drawing2D.GraphicsPath
            'add the ellipse to the graphics path
            g.AddEllipse(MargenH, MargenH, Me.Width - MargenH * 2, Me.Height - MargenH * 2)
            'set the control region to the path
            Me.Contenedor.Region = New Region(g)


            ' The form itself is clipped to the full ellipse, while Contenedor uses the one inset
            ' by MargenH on each side.
            Dim g2 As New Drawing2D.GraphicsPath
            'add the ellipse to the graphics path
            g2.AddEllipse(0, 0, Me.Width, Me.Height)
            'set the control region to the path
            Me.Region = New Region(g2)

        Else
            Me.Region = Nothing
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
            Me.Contenedor.Region = Nothing

            ' Moves the splitter so the options panel is at least 190 pixels wide.
            If Me.Contenedor.Panel2.Width < 190 Then
                Me.Contenedor.SplitterDistance = Me.Contenedor.Width - 190 - Me.Contenedor.SplitterWidth
            End If


        End If
    End Sub

    ''' <summary>
    ''' Returns the lower-left and upper-right corners of the current AutoCAD view. VIEWSIZE is the
    ''' view height and the width comes from the screen aspect ratio. Example: VIEWSIZE 100 on a
    ''' 1600x800 screen gives a half-width of 100 and a half-height of 50, so centre (0,0) yields
    ''' (-100,-50) and (100,50).
    ''' </summary>
    Private Function EsquinasCamara() As List(Of Point2d)
        Dim Resultado As New List(Of Point2d)
        Dim Centro As Point3d = Application.GetSystemVariable("VIEWCTR")
        Dim H As Double = CDbl(Application.GetSystemVariable("VIEWSIZE"))
        Dim dim_pant As Point2d = Application.GetSystemVariable("SCREENSIZE")
        Dim F As Double = dim_pant.X / dim_pant.Y
        Dim YZom = H * F / 2
        Dim XZoom As Double = H / 2

        Dim p1 As Point2d = New Point2d(Centro.X - YZom, Centro.Y - XZoom)
        Dim p2 As Point2d = New Point2d(Centro.X + YZom, Centro.Y + XZoom)

        Resultado.Add(p1)
        Resultado.Add(p2)


        Return Resultado
    End Function

    Private Sub Form_CAD_Zoom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            CerrarForm()
        Else
            CambiarVentana()
        End If
    End Sub

    Private Sub CambiarVentana()
        ' Comparing PerSegui with False and assigning the result negates the flag.
        Me.PerSegui = Me.PerSegui = False
        Dim panel2Off = Me.PerSegui

        Me.Contenedor.Panel2Collapsed = panel2Off
        Me.BarraEstado.Visible = Not panel2Off
        ' Only in "Marcar2" mode does the shape change with the state: round while the panel is
        ' shown, rectangular while following.
        If Me.TipoCerrar = "Marcar2" Then
            If panel2Off = False Then
                Me.CambiarTamanoForm("Flag")
            Else
                Me.CambiarTamanoForm("Flag2")
            End If
        End If
        If Me.PerSegui = True Then
            Me.acadview1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Saves the zoom, transparency and shape parameters before closing, so the next instance reads
    ''' them back in its constructor.
    ''' </summary>
    Private Sub CerrarForm()
        Me.acadview1.ClearAll()
        barra.CambioParametro("Zoom", CStr(Me.zFactor))
        barra.CambioParametro("Transparencia", CStr(Me.Transparencia.Value))
        barra.CambioParametro("Cerrar", Me.TipoCerrar)
        barra.CerrarVentana(BarraSuperior.BotonMarcado.Cruz, False, "")

        Me.Close()
    End Sub

    Private Sub Form_CAD_Zoom_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.acadview1.Focus()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With Me.acadview1.mpView
            .ZoomExtents(New Point3d(0, 0, 0), New Point3d(50, 20, 0))
        End With
        Me.acadview1.refreshView()
    End Sub

    Private Sub acadview1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles acadview1.MouseMove
        Me.Zoom(e.Location)
    End Sub

    ''' <summary>
    ''' Maps the cursor's screen pixel to a drawing point: X goes right from the view's left edge,
    ''' and Y goes down from its top edge because screen Y grows downward. It then zooms to a window
    ''' centred there.
    ''' </summary>
    Private Sub Zoom(Optional ByVal e As Object = Nothing)
        If PerSegui = False Then Exit Sub

        Dim sDer As Double
        Dim sIzq As Double
        Dim rX As Single

        Dim sDown As Double
        Dim sUp As Double
        Dim rY As Single


        Dim ventanaCAD = Me.acadview1.doc.Window
        Dim pd As Point = ventanaCAD.Location
        Dim dim_cur As Size = ventanaCAD.Size
        rX = dim_cur.Width
        rY = dim_cur.Height

        Dim esqs As List(Of Point2d) = EsquinasCamara()

        Dim Centro As Point3d = Application.GetSystemVariable("VIEWCTR")
        Dim H As Double = CDbl(Application.GetSystemVariable("VIEWSIZE"))
        Dim dim_pant As Point2d = Application.GetSystemVariable("SCREENSIZE")
        Dim F As Double = dim_pant.X / dim_pant.Y
        Dim aYZom = H * F
        sDer = aYZom
        sUp = H
        ' One wheel notch changes zFactor by a thousandth of the visible drawing width.
        Me.IncrZ = aYZom / 1000

        If e Is Nothing Then
            ' variable mouse cursor position before zoom
            e = PtCentro
        End If
        PtCentro = e
        Dim mp As Point = Me.PointToScreen(e)
        ' The form is re-centred on the cursor before the bounds test, so it moves even when the
        ' cursor is outside the AutoCAD window.
        Me.Location = New Point(mp.X - Me.Width / 2,
                            mp.Y - Me.Height / 2)

        If mp.X < pd.X Or mp.X > pd.X + rX Then Exit Sub
        If mp.Y < pd.Y Or mp.Y > pd.Y + rY Then Exit Sub

        ' Drawing units per pixel horizontally and vertically; for example, 500 units across 1000
        ' pixels gives 0.5.
        sIzq = sDer / rX
        sDown = sUp / rY

        ' primer punto deseado de zoom
        Dim esqSupIz As Point2d = esqs(0)
        Dim pZserva As New Point2d(esqSupIz.X, esqs(1).Y)

        Dim x1, y1 As Double
        x1 = mp.X - pd.X
        y1 = mp.Y - pd.Y

        Dim nxa As Double = pZserva.X + x1 * sIzq
        Dim nya As Double = pZserva.Y - y1 * sDown
        Dim bpt As Point2d = New Point2d(nxa, nya)

        'x,y  segun la proporcion
        Dim ancho As Double = (rX - Me.Width) * sIzq / sDer
        Dim Alto As Double = (rY - Me.Height) * sDown / sUp

        ' The clamp runs only in follow mode, so wheel turns while stopped can push zFactor out of
        ' range until the next follow-mode Zoom.
        If zFactor < sIzq Then zFactor = sIzq
        If zFactor > sDer / 2 Then zFactor = sDer / 2

        ancho *= zFactor
        Alto *= zFactor

        Dim esquinaInfIzq As New Point3d(bpt.X - ancho, bpt.Y - Alto, 0)
        Dim esquinaSupDer As New Point3d(bpt.X + ancho, bpt.Y + Alto, 0)

        Me.acadview1.mpView.ZoomExtents(esquinaInfIzq, esquinaSupDer)

        Me.acadview1.EsqInfIzquierda = esquinaInfIzq
        Me.acadview1.EsqSupDerecha = esquinaSupDer

        Me.acadview1.refreshView()

        Me.acadview1.Focus()
    End Sub

    Private Sub acadview1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles acadview1.MouseWheel
        ' Scrolling down enlarges the window (zooms out) and scrolling up shrinks it (zooms in);
        ' Zoom then redraws around PtCentro.
        If e.Delta < 0 Then
            zFactor = zFactor + Me.IncrZ
        Else
            zFactor = zFactor - Me.IncrZ
        End If

        Me.Zoom()
    End Sub

    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Transparencia.Scroll
        Me.Opacity = Me.Transparencia.Value / 100
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CerrarForm()
    End Sub

    Private Sub ToolStripStatusLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel1.Click

    End Sub

    ''' <summary>
    ''' The options panel is collapsed only for the duration of the call and is always expanded
    ''' afterwards, whatever its state before.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Contenedor.Panel2Collapsed = True
        Me.acadview1.MarcarZona()
        Me.Contenedor.Panel2Collapsed = False

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Contenedor.Panel2Collapsed = True
        Me.acadview1.HacerFoto()
        Me.Contenedor.Panel2Collapsed = False

    End Sub

    Private Sub Form_CAD_Zoom_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' CambiarVentana runs with the old TipoCerrar, then the type flips: "Marcar2" becomes "Flag"
    ''' and any other value becomes "Marcar2". The new type is applied right away.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles formLup.Click
        Me.CambiarVentana()
        Me.TipoCerrar = IIf(Me.TipoCerrar = "Marcar2", "Flag", "Marcar2")
        CambiarTamanoForm()
    End Sub
End Class
