Imports System.Runtime.InteropServices
Imports EvteTro
Imports Bricscad.ApplicationServices
Imports Bricscad.EditorInput
Imports Bricscad.Windows
Imports Teigha.DatabaseServices
Imports Teigha.Geometry
Imports Teigha.Runtime
Public Class CAD_Review


    Private WithEvents RelojCAD_Review As Timer
    'VARIABLES SUPERVISOR LA ACTIVACIÓN A PARA CADA MOMENTO
    Private vpt As ViewTableRecord
    Private ReferenciaBase1 As Point2d
    Private ReferenciaBase2 As Point2d
    Private ControlCAD_Review As ProteccionPlus
    Private RecursoIdioma As Idiomas

    <StructLayout(LayoutKind.Sequential)> _
  Public Structure RECT
        Private p0_x As Integer
        Private p0_y As Integer
        Private p1_x As Integer
        Private p1_y As Integer
    End Structure

   

    '------------------------------------------------------------------------------------------------------------------
    ' 6. COMANDO PARA LA ACTIVAR EL CONTROL DE CAMBIOS PERMITE ACTIVAR O DESACTIVAR EL PROCESO DE SINCRONIZACION POR MODIFICACION DE EL DWG ACTUAL
    <LispFunctionAttribute("CAD-Review")> _
    Public Function Act_cad_backup(ByVal args As ResultBuffer) As Object

        Try
            ControlCAD_Review = New ProteccionPlus
            ' A failed protection check returns before the timer or the language resource is
            ' touched.
            If ControlCAD_Review.ChequeoProteccion("CAD-Review") = False Then
                Return New ResultBuffer(New TypedValue(LispDataType.Nil, False))
            End If

            RecursoIdioma = New Idiomas
            RecursoIdioma.FuerzoClaveIdioma("CAD-REVIEW")

            'Desactivo el RelojACADVIEW si esta ACTIVO
            If Not (RelojCAD_Review Is Nothing) Then
                ' Only one sync timer may run. The old one is stopped before the dialog, so a
                ' cancelled dialog leaves syncing off.
                RelojCAD_Review.Enabled = False
                'Libero el reloj
                RelojCAD_Review = Nothing
            End If
            'Si existe un único documento
            If Application.DocumentManager.Count < 2 Then

                    MsgBox(RecursoIdioma.msg(1, "No existen múltiples Dibujos en su sesión de DWG, por lo que no será activo esta colaboración."), MsgBoxStyle.Critical, "Herramienta")
                    Return New ResultBuffer(New TypedValue(LispDataType.Nil, False))
            End If


            'Activo la ventana de diálogo

                Dim frmgeneral = New Form_CAD_Review
                Dim ResultadoFormulario As Integer
                ' Only a result of 1 starts the timer and sends _ACADVIEW with the form's
                ' FormatoVentanas value.
                ResultadoFormulario = frmgeneral.ShowDialog()
                'ACTIVO EL RELOJ DE COMPROBACION DEL LA SESION DWG
                If ResultadoFormulario = 1 Then

                    RelojCAD_Review = New System.Windows.Forms.Timer()
                    With RelojCAD_Review
                        .Interval = 500
                        .Enabled = True
                    End With
                'CONSTRUYO EL COMANDO DE ZOOMBACK SI SE ELIJE UN FORMATO DE VENTANAS DEL MISMO TAMAÑO

                Application.DocumentManager.MdiActiveDocument.SendStringToExecute("_ACADVIEW " & frmgeneral.FormatoVentanas & " ", False, True, False)
                End If
                frmgeneral.Dispose()
            Return New ResultBuffer(New TypedValue(LispDataType.T_atom, True))
        Catch ex As Teigha.Runtime.Exception
            Return New ResultBuffer(New TypedValue(LispDataType.Nil, False))
        End Try

    End Function

    Private Sub RelojCAD_Review_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles RelojCAD_Review.Tick

        Dim BBD As Document = Application.DocumentManager.MdiActiveDocument
        If BBD Is Nothing Then Exit Sub 'Si la ventana no esta abierta
        Try
            Dim bb2 As Database = BBD.Database 'Trabajar con la base de datos de Cad actual
            If bb2 Is Nothing Then Exit Sub
            ' Both corners come from the active drawing only; the other drawings follow it.
            Dim lstVBDInfo As List(Of Point2d) = ObtenerEsquinasVista()
            If vpt Is Nothing Then
                vpt = Nothing
            End If
            'Si alguno de los puntos es diferente
            If lstVBDInfo(0).IsEqualTo(ReferenciaBase1) = False Or lstVBDInfo(1).IsEqualTo(ReferenciaBase2) = False Then
                ' The new corners are stored before zooming, so the other drawings are zoomed once
                ' per view change, not on every 500 ms tick. Both references start at (0,0), so
                ' the first tick nearly always syncs.
                ReferenciaBase1 = lstVBDInfo(0)
                ReferenciaBase2 = lstVBDInfo(1)
                For Each doc As Document In Application.DocumentManager

                    'APLICO EL MISMO ZOOM EN TODOS LOS DEMAS DWG
                    If doc <> BBD Then
                        Using trans As Transaction = bb2.TransactionManager.StartTransaction
                            ' ZoomWindow acts on the active document, so each other drawing must
                            ' be made active before it is zoomed.
                            Application.DocumentManager.MdiActiveDocument = doc

                            Dim AcadApp As BricscadApp.AcadApplication = Application.AcadApplication
                            Dim PtBottomLeft(1) As Double
                            PtBottomLeft(0) = ReferenciaBase1.X
                            PtBottomLeft(1) = ReferenciaBase1.Y
                            Dim PtTopRight(1) As Double
                            PtTopRight(0) = ReferenciaBase2.X
                            PtTopRight(1) = ReferenciaBase2.Y

                            AcadApp.ZoomWindow(PtBottomLeft, PtTopRight)
                            Application.UpdateScreen()
                            'GUARDO TODO

                            trans.Commit()
                        End Using
                    End If
                Next
                ' This gives focus back to the drawing the user was working in. Without it, the
                ' last drawing in the loop would stay active and become the source on the next
                ' tick.
                Application.DocumentManager.MdiActiveDocument = BBD
            End If
        Catch ex As Teigha.Runtime.Exception
            ' One error stops the timer, so syncing ends until CAD-Review is run again.
            RelojCAD_Review.Enabled = False
            BBD.Editor.WriteMessage(RecursoIdioma.msg(2, "Ha ocurrido un error en el control de CAD-REVIEW. Error:") & ex.Message & vbCr & "")
           
        End Try
    End Sub






    ''' <summary>
    ''' Returns the bottom-left and top-right corners of the active view. The view is centred on
    ''' DCENTER and is SCREENBOXHT units tall. Its width is SCREENRATIO X/Y times that height.
    ''' Example: centre (100,50), height 40 and ratio 1.5 give width 60, so the corners are (70,30)
    ''' and (130,70).
    ''' </summary>
    Private Function ObtenerEsquinasVista() As List(Of Point2d)
        Dim R As New List(Of Point2d)
        Dim DrawingCenterPoint2D As Point3d = CType(Application.GetSystemVariable("DCENTER"), Point3d)
        Dim sysengScreenSizeInPixelsPT2 As Double = Application.GetSystemVariable("SCREENBOXHT")
        Dim sysengScreenAspectRatio As Point3d = Application.GetSystemVariable("SCREENRATIO")
        'Gets the screen width to height ratio.

        'Equals the screen width to the height, zoomed in drawing units.

        Dim sysengPT2old = CType(sysengScreenAspectRatio, Point3d)
        Dim sysengScreenAspectRatio1 = sysengPT2old.X / sysengPT2old.Y
        Dim sysengScreenWidthInUnits = sysengScreenAspectRatio1 * sysengScreenSizeInPixelsPT2
        'Determine locations for the screen corners
        'The bottom left of the screen is (DrawingCenterPointX - 1/2 ScreenWidth, DrawingCenterPointY - 1/2 ScreenHeight),

        'the top right is (DrawingCenterPointX + 1/2 ScreenWidth, DrawingCenterPointY + 1/2 ScreenHeight).

        Dim sysengScreenSizeInDcsPT1_DrawingCenterPointXHalfWidth = sysengScreenWidthInUnits / 2
        Dim sysengScreenSizeHALF As Double = sysengScreenSizeInPixelsPT2 / 2

        Dim BottomLeftOfTheScreenPT1 As New Point2d(DrawingCenterPoint2D.X - sysengScreenSizeInDcsPT1_DrawingCenterPointXHalfWidth, DrawingCenterPoint2D.Y - sysengScreenSizeHALF)
        Dim TopRightOfTheScreenPT2 As New Point2d(DrawingCenterPoint2D.X + sysengScreenSizeInDcsPT1_DrawingCenterPointXHalfWidth, DrawingCenterPoint2D.Y + sysengScreenSizeHALF)


        R.Add(BottomLeftOfTheScreenPT1)
        R.Add(TopRightOfTheScreenPT2)
        Return R
    End Function

End Class
