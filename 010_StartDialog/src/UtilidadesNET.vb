' Groups AutoCAD helpers into nested classes: picking points in the active document's editor,
' shifting the UCS around a modal offset dialog, plane geometry on points, lines and polylines,
' and reading layers, the active viewport and colours as text. The geometry methods work in
' radians. CalculoInversion and the two-point Medio both build their points through Polar, and
' that Medio also uses Angle. Methods that read the drawing do it inside a transaction on the
' active document. Option Strict Off matters here because some calls depend on late binding and
' implicit conversions, such as the strings from Split passed to Color.FromRgb.
Option Strict Off
Option Explicit On
Imports System.Math
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.Colors
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.EditorInput
Imports Autodesk.AutoCAD.Geometry

Public Class UtilidadesNET
#Region "Obtención de datos usuario"
    Public Class GetUsuario

        ''' <summary>
        ''' Returns the distance between two picked points, or 0 when Get2Puntos comes back empty
        ''' because the user cancelled either prompt.
        ''' </summary>
        Public Function GetDistancePor2Puntos() As Double

            Dim dev As Double = 0
            Dim col As Point3dCollection = Get2Puntos()

            If Not col Is Nothing AndAlso col.Count = 2 Then dev = col.Item(0).DistanceTo(col.Item(1))
            Return dev

        End Function

        ''' <summary>
        ''' Returns either both points or an empty collection, never just one, because points are
        ''' added only after both prompts succeed. A message left as Nothing falls back to the
        ''' Spanish default prompt.
        ''' </summary>
        Public Function Get2Puntos(Optional ByVal mensaje1 As String = Nothing, Optional ByVal mensaje2 As String = Nothing) As Point3dCollection
            Dim dev As New Point3dCollection
            With Application.DocumentManager.MdiActiveDocument
                Dim ed As Editor = Application.DocumentManager.MdiActiveDocument.Editor

                If mensaje1 Is Nothing Then mensaje1 = "Señale primer punto "
                If mensaje2 Is Nothing Then mensaje2 = "Señale el siguiente punto "

                'guardamos el 1º punto
                Dim res As PromptPointResult = ed.GetPoint(mensaje1)

                If res.Status <> PromptStatus.OK Then Return dev

                Dim p1 As Point3d = res.Value

                ' The first point is set as base point so the editor draws a rubber-band line from
                ' it while the second point is picked.
                Dim ppo As New PromptPointOptions(mensaje2)
                ppo.UseBasePoint = True
                ppo.BasePoint = p1

                'guardamos el 2º punto
                res = ed.GetPoint(ppo)
                If res.Status <> PromptStatus.OK Then Return dev
                Dim p2 As Point3d = res.Value

                dev.Add(p1)
                dev.Add(p2)
                Return dev
            End With
        End Function

    End Class
#End Region

#Region "Ayudas en las distancias"
    Public Class Precisiones
        ''' <summary>
        ''' Moves the UCS origin to the given point with a pure translation while the dialog is
        ''' open, then restores the saved UCS. Unless the dialog returns OK, the result is the
        ''' default Vector3d, which is the zero vector.
        ''' </summary>
        Public Function Ref_Show_Coordenadas(ByVal ultimoPunto As Point3d) As Vector3d

            Dim ed As Editor = Application.DocumentManager.MdiActiveDocument.Editor

            Dim cs_ant As Matrix3d = ed.CurrentUserCoordinateSystem

            'Calculamos el vector del punto insercion de la cota, donde acaba el ultimo segmento, hasta el CoorSystem
            ' Vector from the world origin to the last point (given in the current UCS); Displacement
            ' is a pure translation, so the temporary UCS has world-aligned axes.
            Dim v As Vector3d = ultimoPunto.TransformBy(cs_ant).GetAsVector()

            Dim mtx_rp As Matrix3d = Matrix3d.Displacement(v)
            ed.CurrentUserCoordinateSystem = mtx_rp

            'Paramos la ejecucion y ofrecemos al usuario que introduzca la DESPLAZAMIENTO en X e Y
            '***************************************************************************
            Dim f As New Formulario
            Dim drf As DialogResult = f.ShowDialog()
            '***************************************************************************

            Dim vf As Vector3d
            If drf = DialogResult.OK Then
                vf = f.VectorFinal
            End If
            ' The form is disposed only after VectorFinal has been read from it.
            f.Dispose()

            'devolvemos al estado que había antes
            '*****************************************************
            ed.CurrentUserCoordinateSystem = cs_ant

            Return vf
        End Function


    End Class
#End Region

    '     'empezamos lo que había en CAlculos Matermaticos vb
    Public Class Geometria

        ''' <summary>
        ''' Example: PI/2 gives 90, and DegreesToRadians(180) gives PI.
        ''' </summary>
        Public Function RadiansToDegrees(ByVal angulo As Double) As Double
            Return ((angulo / PI) * 180)
        End Function

        Public Function DegreesToRadians(ByVal angulo As Double) As Double
            Return (PI * angulo) / 180
        End Function

        ''' <summary>
        ''' Finds the first polyline segment that the point lies on and returns its ends through p1
        ''' and p2. An open polyline with n vertices has segments 0 to n-2, and a closed one adds
        ''' the closing segment n-1. For example, 4 open vertices are scanned with i from 0 to 2.
        ''' The result is False when nothing matches or when AutoCAD throws.
        ''' </summary>
        Public Function GetTramoPolilinea(ByVal line As Polyline, ByVal ptColocacion As Point3d, ByRef p1 As Point3d, ByRef p2 As Point3d) As Boolean
            Dim d As Integer
            Dim i As Integer
            Dim seg As LineSegment3d

            Try
                d = 2
                If line.Closed = True Then d = 1

                For i = 0 To line.NumberOfVertices - d 'para cerradas hay que marcar esto
                    seg = line.GetLineSegmentAt(i)
                    If PuntoInEntidad(seg, ptColocacion) Then
                        p1 = seg.StartPoint
                        p2 = seg.EndPoint
                        ' The jump skips Return False and reaches Return True after the Try block.
                        GoTo salir
                    End If
                Next
                Return False

salir:
            Catch ex As Autodesk.AutoCAD.Runtime.Exception
                Return False
            End Try
            Return True
        End Function

        ''' <summary>
        ''' Projects the point onto the bounded line (extend False) and accepts it when the
        ''' projection lies within 0.05 of the point.
        ''' </summary>
        Public Overloads Function PuntoInEntidad(ByVal seg As Autodesk.AutoCAD.DatabaseServices.Line, ByVal pto As Point3d) As Boolean
            Dim tol As New Tolerance(0.05, 0.01)
            If pto.IsEqualTo(CType(seg, Curve).GetClosestPointTo(pto, False), tol) Then Return True
            Return False
        End Function

        ''' <summary>
        ''' GetLine gives the infinite line through the segment, so a point on its extension beyond
        ''' either end also counts as on the segment, within 0.01.
        ''' </summary>
        Public Overloads Function PuntoInEntidad(ByVal seg As LineSegment3d, ByVal pto As Point3d) As Boolean
            Dim ln3d As Line3d = seg.GetLine
            Dim p3d As PointOnCurve3d
            Dim tolerancia1 As New Autodesk.AutoCAD.Geometry.Tolerance(0.01, 0.01)

            p3d = ln3d.GetClosestPointTo(pto, tolerancia1)

            If p3d.Point.IsEqualTo(pto, tolerancia1) Then Return True
            Return False
        End Function

        ''' <summary>
        ''' p1 and p1a lie one unit to the left and right of direction angulo from pt1. The result
        ''' is 1 when pt1Op is nearer the left point, otherwise -1, and the sign is reversed for
        ''' exactly "PUERTA", which is compared case-sensitively. Example: pt1 at the origin, angulo
        ''' 0 and pt1Op at (0,5) give distances 4 and 6, so 1, or -1 for a door. Equal distances
        ''' fall to the else branch.
        ''' </summary>
        Public Function CalculoInversion(ByVal pt1 As Point3d, ByVal pt1Op As Point3d, ByVal angulo As Double, ByVal tipocarpinteria As String) As Integer
            'tipocarpinteria: Ventana, Puerta, 

            'calculamos los puntos teoricos
            Dim p1 As Point3d = Polar(pt1, angulo + PI / 2, 1)
            Dim p1a As Point3d = Polar(pt1, angulo - PI / 2, 1)
            If tipocarpinteria = "PUERTA" Then
                If p1.DistanceTo(pt1Op) < p1a.DistanceTo(pt1Op) Then
                    Return -1
                Else
                    Return 1
                End If
            End If
            If p1.DistanceTo(pt1Op) < p1a.DistanceTo(pt1Op) Then
                Return 1
            Else
                Return -1
            End If
        End Function

        ''' <summary>
        ''' Scans model space for other lines on the same layer parallel to enti and keeps the one
        ''' whose closest point is nearest ptoCol. Distances of 0.05 or less are ignored, and the
        ''' result is Nothing when no line qualifies.
        ''' </summary>
        Public Function LocalizoEntidadParalela(ByVal enti As Line, ByVal ptoCol As Point3d) As Entity 'Devuelve la entidad paralela más próxima

            Dim ent, dev As Entity, myLayer As String
            Dim dist, distTMP As Double
            dev = Nothing
            myLayer = enti.Layer

            Dim doc As Document = Application.DocumentManager.MdiActiveDocument
            Dim ed As Editor = Application.DocumentManager.MdiActiveDocument.Editor

            Dim p1 As Point3d = enti.StartPoint
            Dim p2 As Point3d = enti.EndPoint
            Dim vec As Vector3d = (enti.EndPoint - enti.StartPoint)

            'obtenemos todas las entidades paralelas

            ' Start a transaction
            Using objTr As Transaction = doc.TransactionManager.StartTransaction

                ' Open the Block table for read
                Dim acBlkTbl As BlockTable
                acBlkTbl = objTr.GetObject(doc.Database.BlockTableId, OpenMode.ForRead)

                ' Open the Block table record Model space for read
                Dim acBlkTblRec As BlockTableRecord = CType(objTr.GetObject(acBlkTbl(BlockTableRecord.ModelSpace), OpenMode.ForRead), BlockTableRecord)

                'obtengo la distancia
                distTMP = 999999

                For Each objID As ObjectId In acBlkTblRec
                    ent = objTr.GetObject(objID, OpenMode.ForRead)
                    If TypeOf ent Is Line And ent.Layer = myLayer Then
                        Dim lineI As Line
                        lineI = ent
                        Dim vec2 As Vector3d = (lineI.EndPoint - lineI.StartPoint)
                        'solo pasamos por paralelas y diferentes
                        If vec2.IsParallelTo(vec) And lineI <> enti Then
                            Dim ptoED As Point3d = lineI.GetClosestPointTo(ptoCol, False)
                            dist = ptoED.DistanceTo(ptoCol)
                            If dist < distTMP And dist > 0.05 Then
                                distTMP = dist
                                dev = lineI
                                ' The first candidate closer than 0.6 ends the scan, even if a
                                ' nearer line would come later.
                                If distTMP < 0.6 Then GoTo salida
                            End If
                        End If
                    End If
                Next

salida:
                objTr.Commit()
            End Using

            Return dev
        End Function
 
        ''' <summary>
        ''' Angle of p1 to p2 in world XY, from Vector2d.Angle in the range 0 to 2π, ignoring Z.
        ''' Example: (0,0) to (0,1) gives PI/2.
        ''' </summary>
        Public Function Angle(ByVal p1 As Point3d, ByVal p2 As Point3d) As Double
            Dim myVector2d As New Vector2d(p2.X - p1.X, p2.Y - p1.Y)
            With myVector2d
                Return .Angle
            End With
        End Function

        'sobrecargamos el angle para que lo calcule bien si estamos en cs personalizado
        Public Function Angle(ByVal pt1 As Point3d, ByVal pt2 As Point3d, ByVal ed As Editor) As Double
            ' Measures the angle on the plane of the current UCS, so a rotated UCS changes the
            ' result.
            Dim cs As CoordinateSystem3d = ed.CurrentUserCoordinateSystem.CoordinateSystem3d
            Dim plnMy As New Plane(cs.Origin, cs.Xaxis, cs.Yaxis)
            Return (pt2 - pt1).AngleOnPlane(plnMy)
        End Function

        ''' <summary>
        ''' Steps distance along angle in world XY and keeps the base point's Z. Example: (1,1,5),
        ''' angle 0, distance 2 gives (3,1,5).
        ''' </summary>
        Public Function Polar(ByVal basepoint As Point3d, ByVal angle As Double, ByVal distance As Double) As Point3d
            'todo en radianes
            Polar = New Point3d(basepoint.X + distance * Math.Cos(angle), basepoint.Y + distance * Math.Sin(angle), basepoint.Z)
        End Function

        ''' <summary>
        ''' With no As clause, the return type is Object. The curve is evaluated at parameter 0.5,
        ''' not at half its length.
        ''' </summary>
        Public Function Medio(ByVal ca2d As Curve2d)
            Return ca2d.EvaluatePoint(0.5)
        End Function

        Public Function Medio(ByVal ca2d As Curve3d)
            Return ca2d.EvaluatePoint(0.5)
        End Function

        ''' <summary>
        ''' Walks half the 3D distance along the XY angle and keeps p1's Z. Example: (0,0,0) and
        ''' (4,0,2) give about (2.236,0,0), not the 3D midpoint (2,0,1).
        ''' </summary>
        Public Function Medio(ByVal p1 As Point3d, ByVal p2 As Point3d)
            Medio = Polar(p1, Angle(p1, p2), p1.DistanceTo(p2) / 2)
        End Function

    End Class

    Public Class AutoCAD

        Public Function ColorToString(ByVal elcolor As Color) As String
            Dim devString As String = ""

            ' Only index (ACI) and true colours produce text, as "R,G,B"; every other colour method
            ' returns an empty string.
            Select Case elcolor.ColorMethod
                Case ColorMethod.ByAci, ColorMethod.ByColor 'Si el color es por índice (ACI) o color verdadero
                    ' Example: ACI colour 1 gives "255,0,0".
                    devString = elcolor.ColorValue.R & "," & elcolor.ColorValue.G & "," & elcolor.ColorValue.B
            End Select

            Return devString
        End Function

        ''' <summary>
        ''' Lists every layer name in layer-table order. The transaction only reads, so it is left
        ''' uncommitted.
        ''' </summary>
        Public Function GetLayers() As List(Of String)

            Dim listLay As New List(Of String)
            With Application.DocumentManager.MdiActiveDocument
                Using myT As Transaction = Application.DocumentManager.MdiActiveDocument.TransactionManager.StartTransaction
                    Dim myLayTab As LayerTable = .Database.LayerTableId.GetObject(OpenMode.ForRead)
                    For Each tableRecordId As ObjectId In myLayTab
                        Dim tableRecord As LayerTableRecord = tableRecordId.GetObject(OpenMode.ForRead)
                        listLay.Add(tableRecord.Name)
                    Next tableRecordId
                End Using
            End With
            Return listLay

        End Function

        ''' <summary>
        ''' Returns a new ViewportTableRecord not added to the database, with the "*Active" record's
        ''' properties copied into it. Editing it does not change the drawing. The result is Nothing
        ''' when there is no active record.
        ''' </summary>
        Public Function GetViewport() As ViewportTableRecord

            Dim dev As ViewportTableRecord = Nothing

            With Application.DocumentManager.MdiActiveDocument

                Using t As Transaction = Application.DocumentManager.MdiActiveDocument.TransactionManager.StartTransaction

                    ' Get the ViewportTable object from its ObjectId and open it for read.
                    Dim vt As ViewportTable = t.GetObject(.Database.ViewportTableId, OpenMode.ForRead)

                    ' Get the ObjectId of the viewportTableRecord and check to see if it is 'null'.
                    Dim vtrId As ObjectId = vt.Item("*Active")
                    If Not vtrId.IsNull Then
                        dev = New ViewportTableRecord
                        dev.CopyFrom(t.GetObject(vtrId, OpenMode.ForRead))
                    End If

                    t.Commit()
                End Using
            End With

            Return dev

        End Function

        ''' <summary>
        ''' Produces the same "R,G,B" text form that the string overload of TraduzcoColor reads
        ''' back.
        ''' </summary>
        Public Function TraduzcoColor(ByVal elColor As GradientColor) As String
            Dim dev As String = Nothing
            Dim xColor As Color = elColor.Color
            dev = xColor.Red.ToString & "," & xColor.Green.ToString & "," & xColor.Blue.ToString
            Return dev
        End Function

        'desde texto (desde BBDD) a true color
        Public Function TraduzcoColor(ByVal elcolor As String) As Color
            Dim devColor As New Color

            If elcolor.Contains(",") Then
                Dim c As Object = elcolor.Split(",")
                devColor = Color.FromRgb(c(0), c(1), c(2))
            Else
                devColor = Color.FromColorIndex(ColorMethod.ByAci, CShort(CInt(elcolor)))
                With devColor.ColorValue
                    devColor = Color.FromRgb(.R, devColor.ColorValue.G, devColor.ColorValue.B)
                End With
            End If

            Return devColor
        End Function
    End Class

End Class
