' Shows a dialog that collects a 3D offset from three numeric boxes. Buttons next to the boxes
' fill each one with a distance picked in the drawing, and another button rotates the current UCS
' by a picked angle. The form opens just under the cursor with focus in X, and Enter moves from X
' to Y to Z and then accepts. Ok, or Enter in Z, stores VectorFinal and returns OK. Escape or any
' other bar button zeroes VectorFinal and cancels, so callers should read it only after the dialog
' closes.
Imports System.ComponentModel
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.Geometry
Imports Autodesk.AutoCAD.EditorInput
Imports Autodesk.AutoCAD.Runtime

Partial Public Class Formulario

    ''' <summary>
    ''' This message and command are sent as a pair by the MouseMove handler to start a window drag.
    ''' </summary>
    Private Const WM_SYSCOMMAND As Integer = &H112
    Private Const SC_DRAGMOVE As Integer = &HF012

    Private Declare Sub ReleaseCapture Lib "user32.DLL" ()
    Private Declare Sub SendMessage Lib "user32.DLL" (ByVal p0 As System.IntPtr, ByVal p1 As Int32, ByVal p2 As Int32, ByVal p3 As Int32)

    Public Sub New()

        InitializeComponent()

        ' z_KeyDown has no Handles clause, so without this line Enter in Z would not accept the
        ' dialog.
        AddHandler z.KeyDown, AddressOf z_KeyDown
        ' Without this subscription, no top bar button would set the result or close the dialog.
        AddHandler BarraEstado1.BotonPinchado, AddressOf BarraEstado1_BotonPinchado

    End Sub

    ''' <summary>
    ''' Result read by the caller after the dialog closes; it is the zero vector when the dialog is
    ''' cancelled.
    ''' </summary>
    Public VectorFinal As New Vector3d
    Private Sub Formulario_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            ' Resetting here means a cancelled dialog never returns an offset accepted earlier.
            VectorFinal = New Vector3d
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
    End Sub

    Private Sub Formulario_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged

        ' Puts the form's top-left corner two pixels below the pointer, so a cursor at (500, 300)
        ' places the form at (500, 302). This runs on every visibility change, including when the
        ' form is hidden.
        Dim p_interna As Point = System.Windows.Forms.Cursor.Position
        p_interna.Y = p_interna.Y + 2
        Me.Location = p_interna

    End Sub

    Private Sub DefZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefZ.Click

        Dim distancia As Double

        Dim lp_acad As New StartDialog.UtilidadesNET.GetUsuario
        distancia = lp_acad.GetDistancePor2Puntos()
        ' The Double is converted implicitly to text for the box.
        z.Text = distancia

    End Sub
    Private Sub DefX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefX.Click

        Dim distancia As Double

        Dim lp_acad As New StartDialog.UtilidadesNET.GetUsuario
        distancia = lp_acad.GetDistancePor2Puntos()
        x.Text = distancia

    End Sub

    Private Sub DefY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefY.Click

        Dim distancia As Double

        Dim lp_acad As New StartDialog.UtilidadesNET.GetUsuario
        distancia = lp_acad.GetDistancePor2Puntos()
        y.Text = distancia

    End Sub

    Private Sub GirarEjes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GirarEjes.Click


        Dim distancia As Double
        Dim cts_uscs As Matrix3d
        Dim ed As Editor
        Dim origen As Point3d

        Dim lp_acad As New StartDialog.UtilidadesNET.GetUsuario
        Dim puntos As Point3dCollection = lp_acad.Get2Puntos(Nothing, Nothing)

        Dim lp_geo As New StartDialog.UtilidadesNET.Geometria

        ' Despite its name, distancia holds the angle between the two picked points, which is
        ' passed to the rotation below.
        distancia = lp_geo.Angle(puntos.Item(0), puntos.Item(1))

        ed = Autodesk.AutoCAD.ApplicationServices.Application.DocumentManager.MdiActiveDocument.Editor
        cts_uscs = ed.CurrentUserCoordinateSystem

        origen = cts_uscs.CoordinateSystem3d.Origin

        ' Adds to the current UCS: the rotation is about the current UCS Z axis through its origin,
        ' and any earlier rotation or tilt is kept. Matrix3d.Rotation reads the
        ' angle as radians.
        ed.CurrentUserCoordinateSystem = Matrix3d.Rotation(distancia, cts_uscs.CoordinateSystem3d.Zaxis, origen) * cts_uscs

    End Sub


    ''' <summary>
    ''' Applies the chosen decimal setting to every ARK_CasillaTexto control found on the form.
    ''' </summary>
    Private Sub decimales_OpcionMarcada(ByVal direccion As String) Handles decimales.OpcionMarcada

        Dim indice As Integer
        Dim controles As New EvteTro.Utilidades.Dialogos
        controles.BuscoControlesByTipo("ARK_CasillaTexto", Me)
        For indice = 0 To controles.listacont.Count - 1
            Dim cont As System.Windows.Forms.Control = controles.listacont.Item(indice)
            Dim caja As EvteTro.CasillaTexto = cont
            caja._ARK_Numero_Decimales = direccion
            ' Reassigning Text to itself runs the box's text handling again after its decimal
            ' setting has changed.
            caja.Text = caja.Text
        Next

    End Sub

    Private Sub Formulario_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' Typing starts in X, the first box in the Enter chain.
        x.Focus()

    End Sub

    Private Sub x_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles x.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.y.Focus()
        End If
    End Sub

    Private Sub y_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles y.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.z.Focus()
        End If
    End Sub


    Private Sub Formulario_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove

        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The mouse capture is released before the drag command is sent, so Windows moves the
            ' window while the left button stays down.
            ReleaseCapture()
            SendMessage(Me.Handle, WM_SYSCOMMAND, SC_DRAGMOVE, 0)
        End If

    End Sub

    ''' <summary>
    ''' Ok takes the offset typed in X, Y and Z as the final vector; any other button leaves it at zero.
    ''' </summary>
    Private Sub BarraEstado1_BotonPinchado(ByVal boton As EvteTro.BarraSuperior.BotonMarcado)
        If boton = EvteTro.BarraSuperior.BotonMarcado.Ok Then
            ' Each box's Single value is widened to Double for the vector.
            VectorFinal = New Vector3d(x.GetSingle, y.GetSingle, z.GetSingle)
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            VectorFinal = New Vector3d
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
    End Sub

    Private Sub z_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Enter in the last box accepts the offset, as Ok does.
        If e.KeyCode = Keys.Enter Then
            BarraEstado1_BotonPinchado(EvteTro.BarraSuperior.BotonMarcado.Ok)
        End If
    End Sub

End Class
