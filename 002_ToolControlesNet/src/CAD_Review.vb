' Keeps the views of all open drawings in step with the active one. The CAD-Review LISP function
' runs a license check and tests that at least two drawings are open. It then shows a settings
' form, and on OK it starts a half-second timer and sends the _formatoventanas command with the
' form's window layout. Each timer tick compares the active drawing's current view with the one
' stored from the previous tick. When any view property has changed, the tick copies that view
' into every other drawing. The timer and the stored view are the state shared between the LISP
' function and the tick handler.
Option Strict Off
Option Explicit On

Imports Autodesk.AutoCAD.Runtime
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.EditorInput
Imports Autodesk.AutoCAD.Geometry

Public Class CAD_Review
    ''' <summary>
    ''' Declared WithEvents, so assigning a new Timer wires RelojCAD_Review_Tick to it; Nothing
    ''' means syncing is off.
    ''' </summary>
    Dim WithEvents RelojCAD_Review As Timer = Nothing
    Public Structure RECT
        Private left As Integer
        Private top As Integer
        Private right As Integer
        Private bottom As Integer
    End Structure
    ''' <summary>
    ''' Baseline view from the previous tick; it is Nothing until the first tick, and the tick
    ''' handler disposes it when replacing it.
    ''' </summary>
    Dim Vista_Anterior_CAD_Review As Autodesk.AutoCAD.DatabaseServices.ViewTableRecord
    Dim PtSuperiorIzquierdo_CAD_Review, PtInferiorDerecho_CAD_Review As Autodesk.AutoCAD.Geometry.Point2d
    Dim prot As New EvteTro.ProteccionPlus
    <LispFunction("CAD-Review")> _
   Public Function Act_cad_backup(ByVal args As ResultBuffer) As Object
        Dim result As ResultBuffer
        Try
            If Not prot.ChequeoProteccion("CAD-Review", Nothing, 10) Then
                result = New ResultBuffer(New TypedValue(LispDataType.Nil, False))
                Return result
            End If
            ' Rerunning the command stops and drops any running timer first, so only one timer
            ' drives the sync.
            If Not RelojCAD_Review Is Nothing Then
                RelojCAD_Review.Enabled = False
                RelojCAD_Review = Nothing
            End If
            ' Syncing needs a second drawing to copy into; with one drawing open the command
            ' returns nil without showing the form.
            If Application.DocumentManager.Count < 2 Then
                MsgBox("Debe de existir mas de un archivo abierto.", MsgBoxStyle.Critical, "Mensaje de CALDATO")
                result = New ResultBuffer(New TypedValue(LispDataType.Nil, False))
                Return result
            End If

            Dim dlg As New Form_CAD_Review
            If dlg.ShowDialog() = DialogResult.OK Then
                RelojCAD_Review = New Timer
                With RelojCAD_Review
                    .Interval = 500
                    .Enabled = True
                End With
                ' The command string is queued for the active document and runs after this
                ' function returns; the trailing space ends the command input.
                Application.DocumentManager.MdiActiveDocument.SendStringToExecute("""_formatoventanas"" " & dlg.FormatoVentanas & " ", False, True, False)
            End If
            dlg.Dispose()
        Catch ex As Autodesk.AutoCAD.Runtime.Exception
            result = New ResultBuffer(New TypedValue(LispDataType.Nil, False))
            Return result
        End Try
        ' A T result covers both OK and Cancel; nil is returned only for a failed license check,
        ' too few drawings or an AutoCAD exception.
        result = New ResultBuffer(New TypedValue(LispDataType.T_atom, True))
        Return result
    End Function
    Private Sub RelojCAD_Review_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles RelojCAD_Review.Tick
        Dim doc As Document = Application.DocumentManager.MdiActiveDocument
        If doc Is Nothing Then Exit Sub
        Try
            Dim db As Database = doc.Database
            If db Is Nothing Then Return
            Dim actView As ViewTableRecord = Nothing
            ' Each call returns a new ViewTableRecord, which is either kept as the new baseline or
            ' disposed below.
            actView = doc.Editor.GetCurrentView()
            If actView Is Nothing Then Exit Sub
            ' On the first tick the baseline is the same object as actView, so nothing differs and
            ' no sync happens.
            If Vista_Anterior_CAD_Review Is Nothing Then Vista_Anterior_CAD_Review = actView
            ' Any single differing property counts as a view change; Or evaluates every
            ' comparison, so the baseline must already be non-null, which the line above ensures.
            If actView.ViewDirection.IsEqualTo(Vista_Anterior_CAD_Review.ViewDirection) = False Or _
                    actView.Target.IsEqualTo(Vista_Anterior_CAD_Review.Target) = False Or _
                    actView.LensLength <> Vista_Anterior_CAD_Review.LensLength Or _
                    actView.Height <> Vista_Anterior_CAD_Review.Height Or _
                    actView.Width <> Vista_Anterior_CAD_Review.Width Or _
                    actView.ViewOrthographic <> Vista_Anterior_CAD_Review.ViewOrthographic Or _
                    actView.PerspectiveEnabled <> Vista_Anterior_CAD_Review.PerspectiveEnabled Or _
                    actView.RenderMode <> Vista_Anterior_CAD_Review.RenderMode Or _
                    actView.ViewTwist <> Vista_Anterior_CAD_Review.ViewTwist Or _
                    actView.CenterPoint.IsEqualTo(Vista_Anterior_CAD_Review.CenterPoint) = False Then
                Vista_Anterior_CAD_Review.Dispose()
                Vista_Anterior_CAD_Review = actView
                For Each documento As Document In Application.DocumentManager
                    If documento <> doc Then
                        Using tr As Transaction = db.TransactionManager.StartTransaction()
                            ' The target drawing is made active so that its editor takes the
                            ' copied view through SetCurrentView.
                            Application.DocumentManager.MdiActiveDocument = documento
                            Dim vtr As ViewTableRecord = documento.Editor.GetCurrentView()
                            vtr.CopyFrom(actView)
                            documento.Editor.SetCurrentView(vtr)
                            ' Forces a redraw so each drawing shows its new view as the loop
                            ' switches through them.
                            Application.UpdateScreen()
                            tr.Commit()
                        End Using
                    End If
                Next
                ' Reactivating the source drawing makes the next tick read its view again rather
                ' than the last drawing visited.
                Application.DocumentManager.MdiActiveDocument = doc
            ElseIf actView IsNot Vista_Anterior_CAD_Review Then
                ' An unchanged view is a fresh object, not the baseline itself, so it is disposed
                ' rather than left behind on every tick.
                actView.Dispose()
            End If
        Catch ex As Autodesk.AutoCAD.Runtime.Exception
            ' An AutoCAD error stops syncing; running CAD-Review again is needed to restart it.
            RelojCAD_Review.Enabled = False
            doc.Editor.WriteMessage("Error. " & ex.Message & vbCrLf)
        End Try
    End Sub
    ''' <summary>
    ''' Returns two corners of the visible area: the view center minus and plus half the view size.
    ''' Half-height is VIEWSIZE/2 and half-width scales it by the VSMAX X/Y ratio; with VIEWCTR
    ''' (4,3), VIEWSIZE 10 and a ratio of 2, the points are (-6,-2) and (14,8).
    ''' </summary>
    Private Function punto_inf_izquierdo() As List(Of Autodesk.AutoCAD.Geometry.Point2d)
        Dim lpoint2d As New List(Of Autodesk.AutoCAD.Geometry.Point2d)
        Dim tg = Application.GetSystemVariable("VIEWCTR")
        Dim vc As Autodesk.AutoCAD.Geometry.Point3d = tg
        Dim wz As Double = Application.GetSystemVariable("VIEWSIZE")
        Dim ws As Autodesk.AutoCAD.Geometry.Point3d = Application.GetSystemVariable("VSMAX")
        Dim razon As Double = ws.X / ws.Y
        Dim newvsizex As Double = razon * wz / 2
        Dim newvsizey As Double = wz / 2
        Dim ptSuperiorIzquierdo As New Autodesk.AutoCAD.Geometry.Point2d(vc.X - newvsizex, vc.Y - newvsizey)
        Dim ptInferiorDerecho As New Autodesk.AutoCAD.Geometry.Point2d(vc.X + newvsizex, vc.Y + newvsizey)
        lpoint2d.Add(ptSuperiorIzquierdo)
        lpoint2d.Add(ptInferiorDerecho)
        Return lpoint2d
    End Function
End Class
