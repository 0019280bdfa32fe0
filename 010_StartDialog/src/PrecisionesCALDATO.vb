' Two AutoCAD helpers feed coordinates to the command line as typed text. The transparent CRel
' command takes a base point, or LASTPOINT when Enter is pressed, and adds an offset vector from
' UtilidadesNET.Precisiones to it. It then queues the result as "x,y,z" so the prompt it
' interrupted receives that point. RepresentarDistancia2 gives LISP an on/off/status switch for a
' session built from an editor PointMonitor handler, a mouse hook and a ToolTipAcad window. Clicks
' outside the window, or events raised by the window, end the session or forward text to the
' command line.
Imports Autodesk.AutoCAD.Runtime
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.ApplicationServices.Application
Imports Autodesk.AutoCAD.EditorInput
Imports Autodesk.AutoCAD.Geometry
Imports Autodesk.AutoCAD.DatabaseServices

Public Class PrecisionesZalmeTro
    '**********************************************************************************
    'PTOINIRTA * CONECTADO *
    '**********************************************************************************
    <CommandMethod("CRel", CommandFlags.Transparent)> Public Sub precision_fijo()
        'espera a que se indique punto ini recta para poder desplazarse respecto a él con mouse y teclado
        Dim docActivo As Document = DocumentManager.MdiActiveDocument
        Dim editor As Editor = DocumentManager.MdiActiveDocument.Editor
        Dim opCe As New PromptPointOptions(vbLf & ResourceCALDATO.MsgEntrePtoInicioRelativo)
        ' With AllowNone, pressing Enter returns PromptStatus.None instead of an error, which
        ' selects the LASTPOINT fallback below.
        opCe.AllowNone = True
        Dim cePtoIniPOligono As PromptPointResult = editor.GetPoint(opCe)
        Dim MiPtoEntradaRelativo As Point3d
        ' Any other status, such as Cancel, ends the command without sending anything.
        Select Case cePtoIniPOligono.Status
            Case PromptStatus.OK
                MiPtoEntradaRelativo = cePtoIniPOligono.Value
            Case PromptStatus.None
                MiPtoEntradaRelativo = GetSystemVariable("LASTPOINT")
            Case Else
                Exit Sub
        End Select

        Dim MisPrecisiones As New UtilidadesNET.Precisiones
        Dim VecDesplazamiento As Vector3d = MisPrecisiones.Ref_Show_Coordenadas(MiPtoEntradaRelativo)
        ' Nothing here is the zero vector, so a zero offset sends no point to the command line.
        If VecDesplazamiento <> Nothing Then
            MiPtoEntradaRelativo = MiPtoEntradaRelativo + VecDesplazamiento
            Dim X As Double = MiPtoEntradaRelativo.X
            Dim Y As Double = MiPtoEntradaRelativo.Y
            Dim Z As Double = MiPtoEntradaRelativo.Z
            ' InvariantCulture keeps the decimal point a period so it cannot clash with the comma
            ' separators; for example (1.5, 2, 0) becomes "1.5,2,0" plus a line feed, which ends
            ' the input.
            Dim Orden As String = X.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & Y.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & Z.ToString(System.Globalization.CultureInfo.InvariantCulture) & vbLf
            editor.Document.SendStringToExecute(Orden, False, False, False)
        End If
    End Sub
End Class

Partial Public Class RepresentarDistancia2
    Public ptColocacion As Point3d
    Public ultimopto As Point3d
    Public PtoMarcadoUsuario As Point3d
    Public ptMArcado As String = Nothing
    ''' <summary>
    ''' Used as TypedValue type codes in the buffers returned to LISP.
    ''' </summary>
    Private Const GET_TRUE As Short = 5021
    Private Const GET_FLAGS As Short = 5019
    Public buffResult As New ResultBuffer
    ''' <summary>
    ''' Set to True by mouse_press and reset to False each time the session is switched on.
    ''' </summary>
    Private NoSalirPorTeclado As Boolean = False
    Private WithEvents utiles As EvteTro.Utilidades.Mouse 'para unhooker ratón
    Public WithEvents ElFormulario As ToolTipAcad = Nothing 'aquí cargamos la ventana
    ''' <summary>
    ''' Guards RemoveHandler in CmdReactorPuntoOFF so a handler is only removed after it was added.
    ''' </summary>
    Public reactorOn As Boolean 'si el reactor está activo es true
    Public UltimaEntidad As Long = 0
    Dim HayUnaCota As Boolean = False
    ''' <summary>
    ''' Built by LoadBlockCajetin at the origin; it is not appended to any block table record here.
    ''' </summary>
    Dim blRef As BlockReference = Nothing


    ''' <summary>
    ''' Returns an empty buffer if the block load reports False or an AutoCAD exception is raised,
    ''' otherwise a buffer holding GET_TRUE.
    ''' </summary>
    <LispFunction("ReactorPuntoON")> Public Function CmdReactorPuntoON(ByVal args As ResultBuffer)
        Try
            buffResult = New ResultBuffer
            If LoadBlockCajetin() Then
                ' Switching off an active session first keeps PointMonitor from receiving the same
                ' handler twice.
                If reactorOn = True Then CmdReactorPuntoOFF(Nothing)
                buffResult.Add(New TypedValue(GET_TRUE, 1))
                NoSalirPorTeclado = False
                utiles = New EvteTro.Utilidades.Mouse

                reactorOn = True
                ' Attached to the editor of the document active now; CmdReactorPuntoOFF detaches
                ' from whichever document is active when it runs.
                AddHandler Autodesk.AutoCAD.ApplicationServices.Application.DocumentManager.MdiActiveDocument.Editor.PointMonitor, AddressOf OnPointMonito
                ElFormulario = New ToolTipAcad
                ElFormulario.ShowVentana()
            End If
        Catch ex As Autodesk.AutoCAD.Runtime.Exception
        End Try
        Return buffResult
    End Function

    ''' <summary>
    ''' Returns True even when the named block definition is absent, leaving blRef unchanged; only
    ''' an AutoCAD exception gives False.
    ''' </summary>
    Private Function LoadBlockCajetin() As Boolean

        Try
            Dim TextoBloque As String = "SB_2005-CajetinInciso.dwg"
            Dim MiDoc As Document = DocumentManager.MdiActiveDocument
            Dim myTrans As Transaction = MiDoc.TransactionManager.StartTransaction
            Dim bt As BlockTable

            bt = CType(myTrans.GetObject(MiDoc.Database.BlockTableId, OpenMode.ForRead),  _
                BlockTable)

            If bt.Has(TextoBloque) Then

                ' hacemos accesible la definición del bloque
                bt.UpgradeOpen()

                ' preparamos el apuntador que indicará la posición
                ' del bloque al entrar cada vértice
                blRef = New BlockReference( _
                    New Point3d(0, 0, 0),  _
                    bt(TextoBloque))

                ' New reference takes the current layer and a ByLayer color.
                blRef.LayerId = MiDoc.Database.Clayer

                'Comprobamos el color
                blRef.Color = Autodesk.AutoCAD.Colors.Color.FromColorIndex(Autodesk.AutoCAD.Colors.ColorMethod.ByLayer, 256)

            End If

            ' aceptamos todos los cambios
            myTrans.Commit()
            myTrans.Dispose()
        Catch ex As Autodesk.AutoCAD.Runtime.Exception
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Returns False on every path, whether or not teardown succeeded.
    ''' </summary>
    <LispFunction("ReactorPuntoOFF")> Public Function CmdReactorPuntoOFF(ByVal args As ResultBuffer)
        Try
            utiles.UnhookMouse()
            If reactorOn = True Then
                RemoveHandler Autodesk.AutoCAD.ApplicationServices.Application.DocumentManager.MdiActiveDocument.Editor.PointMonitor, AddressOf OnPointMonito
            End If
            reactorOn = False
            If Not ElFormulario Is Nothing Then
                ElFormulario.CloseVentana()
                ElFormulario.Dispose()
            End If
        Catch ex As Autodesk.AutoCAD.Runtime.Exception
            Return False
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Reports state to LISP as one typed value: GET_TRUE when the reactor is on, GET_FLAGS
    ''' otherwise.
    ''' </summary>
    <LispFunction("ReactorPuntosActive")> Public Function CmdReactorPuntosActive(ByVal args As ResultBuffer)
        Try
            buffResult = New ResultBuffer
            If reactorOn = True Then
                buffResult.Add(New TypedValue(GET_TRUE, 1))
            Else
                buffResult.Add(New TypedValue(GET_FLAGS, 1))
            End If
        Catch ex As Autodesk.AutoCAD.Runtime.Exception
            Return False
        End Try
        Return buffResult
    End Function


    ''' <summary>
    ''' A click inside the tooltip window only sets the flag; a click elsewhere performs the same
    ''' teardown as CmdReactorPuntoOFF and also clears ElFormulario.
    ''' </summary>
    Private Sub mouse_press(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles utiles.MouseDown
        NoSalirPorTeclado = True  'para saber que esta variable sa sido desplazada con el raton
        'Si ha pulsado el usuario el mouse sobre algo que no es el formulario de tooltip cargado, lo sacamos de
        'inmediato de la memoria 
        If ElFormulario.ElRatonEstaSobreVentana = False Then
            RemoveHandler Autodesk.AutoCAD.ApplicationServices.Application.DocumentManager.MdiActiveDocument.Editor.PointMonitor, AddressOf OnPointMonito
            reactorOn = False
            utiles.UnhookMouse()
            ' The handler is removed before this text is queued, so the point monitor no longer
            ' runs while it executes.
            Autodesk.AutoCAD.ApplicationServices.Application.DocumentManager.MdiActiveDocument.Editor.Document.SendStringToExecute(vbLf & "Intro" & vbLf, False, False, False)
            ' Keeps the last point tracked in ultimopto as the user's chosen point.
            PtoMarcadoUsuario = Me.ultimopto
            If Not ElFormulario Is Nothing Then
                ElFormulario.CloseVentana()
                ElFormulario.Dispose()
                ElFormulario = Nothing
            End If
        End If
    End Sub

    Private Sub SolicitudCalculos(ByVal senderID As String, ByVal SendedString As String) Handles ElFormulario.MensajeAcad
        ' The appended space and line feed submit the window's text as a complete entry.
        Autodesk.AutoCAD.ApplicationServices.Application.DocumentManager.MdiActiveDocument.Editor.Document.SendStringToExecute(SendedString & " " & vbLf, False, False, False)
    End Sub

    ''' <summary>
    ''' Queues the same text as an outside click, but leaves the handler and mouse hook in place.
    ''' </summary>
    Private Sub CerrarVentana(ByVal userPulsoSaleButton As Boolean) Handles ElFormulario.SaleFromVentana
        Autodesk.AutoCAD.ApplicationServices.Application.DocumentManager.MdiActiveDocument.Editor.Document.SendStringToExecute(vbLf & "Intro" & vbLf, False, False, False)
    End Sub


End Class
