' Shows a floating panel inside AutoCAD whose content is a control borrowed by name from a new
' FormTooltipAcad, with the name read from the registry value ControlTooltip. GeneraParaVentana
' must succeed before ShowVentana or MueveVentana act; it rebuilds the content only when that name
' changes. ShowVentana opens the panel modeless and starts a 100 ms timer, and MueveVentana keeps
' the panel at the cursor. When the mouse has entered and then left, the timer gathers the control
' values through BarraSuperior, hands focus back to AutoCAD and raises SaleFromVentana. A Ctrl
' press pins the panel until that exit, and button clicks on the source form are passed on as
' MensajeAcad.
Imports EvteTro
Imports AutoCAD = Autodesk.AutoCAD.ApplicationServices.Application

Public Class ToolTipAcad
    Public BarraSuperior As BarraSuperior
    ''' <summary>
    ''' Polls the mouse position. It is started only by ShowVentana, and only when PulsaTecla is
    ''' set.
    ''' </summary>
    Private WithEvents CheckRatonDentro As New Timer
    Public ElRatonEstaSobreVentana As Boolean = False
    ''' <summary>
    ''' Despite its name, this is set True while the mouse is over the window, so that a later tick
    ''' can tell the mouse has left.
    ''' </summary>
    Private RatonHaSalidoMientrasMuestro As Boolean = False
    ''' <summary>
    ''' Pixel offset added to both X and Y in MueveVentana when HayPantallas is set.
    ''' </summary>
    Private Desviacion As Integer = 25
    ''' <summary>
    ''' Set by a Ctrl press and cleared on mouse exit. While it is True, MueveVentana leaves the
    ''' window where it is.
    ''' </summary>
    Private UsoMoverVentana As Boolean = False
    Private WithEvents ControlTeclado As Utilidades.Teclado = Nothing
    Private WithEvents FormTooltipAcad As FormTooltipAcad

    Public Event SaleFromVentana(ByVal salvando As Boolean)
    Public Event MensajeAcad(ByVal control As String, ByVal valor As String)

    ''' <summary>
    ''' Name of the last control built. It starts as Nothing, so the first non-Nothing registry
    ''' value always triggers a build.
    ''' </summary>
    Private ControlAnt As String
    Private ControlAct As String
    Private HayPantallas As Boolean
    Private PulsaTecla As Boolean

    Public Declare Function GetForegroundWindow Lib "USER32" () As Integer

    <System.Runtime.InteropServices.DllImport("user32.DLL", EntryPoint:="SetForegroundWindow")> _
    Private Shared Function SetForegroundWindow(ByVal hWnd As IntPtr) As Boolean
    End Function

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Returns False when the registry says NONE or anything throws, and True otherwise, even if no
    ''' control with that name was found.
    ''' </summary>
    Private Function GeneraParaVentana() As Boolean

        Try
            Dim Reg As New EvteTro.RegWin(True)

            ControlAct = Reg.Leer_Valor(Nombre_Grp_Reg, "ControlTooltip", False, False)
            If ControlAct = "NONE" Then
                Return False
            End If

            If ControlTeclado Is Nothing Then
                ControlTeclado = New EvteTro.Utilidades.Teclado
            End If

            If ControlAct <> ControlAnt Then
                ControlAnt = ControlAct
                Dim ControlesUtils As New EvteTro.Utilidades.Dialogos

                ' Hands the hosted controls back to the old FormTooltipAcad, which is disposed
                ' just below.
                If Not BarraSuperior Is Nothing Then
                    BarraSuperior = Nothing
                    For Each Control As System.Windows.Forms.Control In Me.Controls
                        If Not Control Is Nothing Then
                            Control.Parent = FormTooltipAcad
                        End If
                    Next
                End If

                If Not ControlAct Is Nothing Then
                    If Not FormTooltipAcad Is Nothing Then
                        FormTooltipAcad.Dispose()
                    End If
                    FormTooltipAcad = New FormTooltipAcad
                    Dim ControlTooltip As System.Windows.Forms.Control
                    ControlTooltip = ControlesUtils.BuscoControlByName(ControlAct, FormTooltipAcad)

                    If Not ControlTooltip Is Nothing Then
                        With ControlTooltip
                            ' Reparenting moves the control out of the hidden form into this
                            ' window, and the window takes the control's size.
                            .Parent = Me
                            .Location = New Drawing.Point(0, 0)
                        End With
                        With Me
                            .Width = ControlTooltip.Width
                            .Height = ControlTooltip.Height
                        End With

                        Me.BarraSuperior = New BarraSuperior(Me, ControlAct)

                        ' Any value other than SI, including an empty one, gives False.
                        Me.HayPantallas = IIf(Me.BarraSuperior.GetParametro("HayPlegable") = "SI", True, False)
                        Me.PulsaTecla = IIf(Me.BarraSuperior.GetParametro("PulsaTecla") = "SI", True, False)
                    End If
                End If
            End If
        Catch ex As Exception
            Return False
        End Try

        Return True

    End Function
    Public Sub ShowVentana()

        Try
            If GeneraParaVentana() = False Then
                Exit Sub
            End If

            ' Without PulsaTecla the window stays hidden and the timer is not started.
            If Me.PulsaTecla = True Then
                Me.CheckRatonDentro.Interval = 100
                Me.CheckRatonDentro.Enabled = True
                AutoCAD.ShowModelessDialog(Me)

                ' Gives foreground back to AutoCAD's main window after the modeless dialog opens.
                If Me.HayPantallas = True Then
                    Dim VentanaAcad As Autodesk.AutoCAD.Windows.Window
                    VentanaAcad = AutoCAD.MainWindow
                    SetForegroundWindow(VentanaAcad.Handle)
                End If
            Else
                Me.Visible = False
            End If
        Catch ex As Exception
        End Try

    End Sub
    Public Sub CloseVentana()
        If Not Me.BarraSuperior Is Nothing Then
            Me.BarraSuperior.CerrarVentana(-1, False, "")
            Me.BarraSuperior = Nothing
        End If
    End Sub
    Public Sub MueveVentana()

        ' Pinned by Ctrl until the timer sees the mouse leave.
        If Me.UsoMoverVentana = True Then
            Exit Sub
        End If

        If GeneraParaVentana() = False Then
            Exit Sub
        End If

        Dim Punto As Point
        Punto = Cursor.Position
        ' For example, a cursor at (400, 300) gives (425, 325). Without HayPantallas, the top-left
        ' corner sits exactly on the cursor.
        If Me.HayPantallas = True Then
            Punto.X = Punto.X + Me.Desviacion
            Punto.Y = Punto.Y + Me.Desviacion
        End If

        Me.Location = Punto

    End Sub
    Private Sub CheckRatonDentro_Tick(ByVal o As Object, ByVal p As EventArgs) Handles CheckRatonDentro.Tick
        Try
            ' Stops future ticks once the handle is gone, but the rest of this tick still runs.
            If Me.IsHandleCreated = False Then
                Me.CheckRatonDentro.Enabled = False
            End If
            Dim ViewDialogos As New Utilidades.Dialogos

            Me.ElRatonEstaSobreVentana = ViewDialogos.ComprueboRatonEnVentana(Me, False)
            If Me.ElRatonEstaSobreVentana = True Then
                Me.RatonHaSalidoMientrasMuestro = True
                Exit Sub
            End If

            ' Fires once per enter-then-leave cycle because the flag is reset below. It also
            ' unpins the window for MueveVentana.
            If Me.RatonHaSalidoMientrasMuestro = True Then
                Me.BarraSuperior.RecojoParametrosControles(True, Nothing, Nothing)
                Dim VentanaAcad As Autodesk.AutoCAD.Windows.Window
                VentanaAcad = AutoCAD.MainWindow
                SetForegroundWindow(VentanaAcad.Handle)
                Me.RatonHaSalidoMientrasMuestro = False
                Me.UsoMoverVentana = False
                RaiseEvent SaleFromVentana(True)
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub ControlTeclado_TecladoPulsado(ByVal Tecla As System.Windows.Forms.Keys, ByRef GrabarLeerTecla As Boolean) Handles ControlTeclado.TecladoPulsado
        ' Either Ctrl key pins the window.
        If Tecla = Keys.LControlKey Or Tecla = Keys.RControlKey Then
            Me.UsoMoverVentana = True
        End If
    End Sub
    ''' <summary>
    ''' Stops polling and releases the keyboard handler so no further events arrive after disposal.
    ''' </summary>
    Private Sub ToolTipAcad_Disposed(ByVal o As Object, ByVal p As EventArgs) Handles Me.Disposed
        Me.CheckRatonDentro.Enabled = False
        If Not Me.ControlTeclado Is Nothing Then
            Me.ControlTeclado.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Relays the source form's button tag and value unchanged.
    ''' </summary>
    Private Sub _Lanzado_Menu(ByVal Tag As String, ByVal Value As String) Handles FormTooltipAcad.BotonMarcado
        RaiseEvent MensajeAcad(Tag, Value)
    End Sub
End Class
