' Implements a LISP command that searches model space for duplicate geometric entities and returns
' the object ids of the extra copies. Dialog parameters decide whether every entity type or only
' listed types take part. Entities are first grouped by a coarse key of extents and class name.
' Each group of two or more is then split by a finer identifier built from coordinate system,
' plane, flags, stretch points and type-specific properties. Within each matching set the first
' entity is kept and the rest are returned; cancelling the dialog returns nil.
Imports Bricscad.ApplicationServices
Imports Bricscad.EditorInput

Imports Teigha.LayerFilters
Imports Teigha.Runtime
Imports Teigha.DatabaseServices
Imports Teigha.Geometry
Imports Teigha.Colors



Public Class Generales


    Private Const cdsKw As Short = 5006

    ''' <summary>
    ''' Registered for LISP as Lim-Duplicados; the caller receives a list of entity ids, or nil when
    ''' the dialog is cancelled or a Teigha runtime error occurs.
    ''' </summary>
    <LispFunction("Lim-Duplicados")>
    Public Function Lim_EliminarDuplicados(ByVal args As ResultBuffer) As Object
        Try

            Dim dialog As New Lim_Duplicados
            Dim result As Windows.Forms.DialogResult
            ' When the form parameter NombreForm equals the resource text Prb-1, the dialog is not
            ' shown and the run proceeds as if OK were pressed, using the parameters already held
            ' by BarraSuperior.
            If dialog.BarraSuperior.GetParametro("NombreForm") = Rg("Prb-1") Then
                result = Windows.Forms.DialogResult.OK
            Else
                result = dialog.ShowDialog()
            End If
            Dim resl As New ResultBuffer
            If result = Windows.Forms.DialogResult.OK Then


                ' An Identico value of 1 admits every entity type; otherwise the class name must
                ' occur in ListaComparable as a substring, so a list containing Polyline also
                ' admits Line.
                Dim masmenosident As Integer = CType(dialog.BarraSuperior.GetParametro("Identico"), Integer)
                Dim ListaComparable As String = dialog.BarraSuperior.GetParametro("ListaComparable")
                Dim DocAct As Document = Application.DocumentManager.MdiActiveDocument
                Dim Entidades As New Dictionary(Of String, List(Of Entity))
                Dim Ed As Editor
                Ed = Application.DocumentManager.MdiActiveDocument.Editor

                Dim Db As Database = HostApplicationServices.WorkingDatabase
                Dim trBul As Transaction = Db.TransactionManager.StartTransaction
                Dim bltTable As BlockTable = trBul.GetObject(docAct.Database.BlockTableId, OpenMode.ForRead)
                Dim btrEspModelo As BlockTableRecord = trBul.GetObject(bltTable(BlockTableRecord.ModelSpace), OpenMode.ForRead)
                For Each id As ObjectId In btrEspModelo
                    Dim Ent As Entity = trBul.GetObject(id, OpenMode.ForRead)
                    ' Only entities whose drawable type is Geometry take part in the comparison.
                    If Ent.IsReadEnabled And Ent.drawableType = Teigha.GraphicsInterface.DrawableType.Geometry Then
                        Try
                            ' This is the coarse grouping key, for example two circles with the
                            ' same bounds and class share one key. Entities whose extents cannot
                            ' be computed throw here and are skipped by the empty catch.
                            Dim exte As String = Ent.GeometricExtents.ToString & Ent.GetType.Name

                            If masmenosident = 1 Or ListaComparable.Contains(Ent.GetType.Name) Then

                                Dim LEntXBox As List(Of Entity)
                                If Entidades.ContainsKey(exte) Then
                                    LEntXBox = Entidades(exte)
                                Else
                                    LEntXBox = New List(Of Entity)
                                    Entidades.Add(exte, LEntXBox)
                                End If
                                LEntXBox.Add(Ent)
                                Entidades(exte) = LEntXBox

                            End If

                        Catch ex As Exception
                        End Try
                    End If
                Next
                For Each box As String In Entidades.Keys
                    Dim LEntXBox As List(Of Entity) = Entidades(box)
                    ' A bucket holding one entity cannot contain a duplicate, so it needs no finer
                    ' comparison.
                    If LEntXBox.Count > 1 Then

                        ' This is rebuilt for each bucket, so fine identifiers are compared only
                        ' among entities that already share extents and type.
                        Dim EntidadesConCoinciden As Dictionary(Of String, List(Of Entity)) = New Dictionary(Of String, List(Of Entity))
                        For Each ent As Entity In LEntXBox
                            Dim elidcomp As String = Nothing
                            Dim Puntos As New Point3dCollection
                            ent.GetStretchPoints(Puntos)
                            Try
                                ' GetPlane throws for non-planar entities; the identifier then
                                ' starts empty and depends only on the points and type-specific
                                ' data appended below.
                                elidcomp = ent.Ecs.ToString & ent.GetPlane.ToString & ent.HasFields.ToString & ent.IsAProxy.ToString
                            Catch ex As Exception
                                elidcomp = ""
                            End Try
                            'Orden el elemento en un sortedlist osea lista ordenada segun la key
                            Dim gordendistancia As New SortedDictionary(Of String, Point3d)(StringComparer.Ordinal)
                            Dim pt_orden As Point3d = New Point3d(0.0, 0.0, 0.0)
                            For Each ptt As Point3d In Puntos
                                ' Sorting by distance from the origin makes the key
                                ' independent of the order GetStretchPoints returns. Points at
                                ' equal distance are ordered by their coordinates; for example,
                                ' (3,4,0) and (4,3,0) both lie at 5, and both enter the key.
                                Dim dist As String = pt_orden.DistanceTo(ptt).ToString("R") & ptt.ToString
                                ' A point that repeats with the same distance and coordinates
                                ' enters the key only once.
                                If gordendistancia.ContainsKey(dist) = False Then
                                    gordendistancia.Add(dist, ptt)
                                End If
                            Next
                            'armo el identificador de cada elemento
                            For Each clavedist As String In gordendistancia.Keys
                                ' Points are appended in ordinal key order, which is deterministic
                                ' even though it sorts text such as 10 before 9.
                                elidcomp += gordendistancia(clavedist).ToString
                            Next

                            ' The match is on the exact class name, so subclasses with other names
                            ' receive none of these additions.
                            Select Case ent.GetType.Name
                                Case "Hatch"
                                    Dim pe As Hatch = CType(ent, Hatch)
                                    elidcomp += pe.PatternAngle.ToString() + pe.PatternName.ToString + pe.PatternScale.ToString + pe.PatternSpace.ToString + pe.PatternType.ToString
                                Case "BlockReference"
                                    Dim pe As BlockReference = CType(ent, BlockReference)
                                    ' Block references add insertion position, rotation, scale,
                                    ' normal and dynamic flag, so copies placed differently get
                                    ' different identifiers.
                                    elidcomp += pe.AttributeCollection.ToString + pe.GeometricExtents.ToString + pe.IsDynamicBlock.ToString + pe.Normal.ToString + pe.Position.ToString + pe.Rotation.ToString + pe.ScaleFactors.ToString
                                Case "ARcObj", "Arc", "Circle", "Ellipse"
                                    Dim pe As Curve = CType(ent, Curve)
                                    ' Start and end parameters separate arcs of the same circle
                                    ' whose bounds and stretch points would otherwise agree.
                                    elidcomp += pe.StartParam.ToString + pe.EndParam.ToString
                                Case "MText"
                                    Dim pe As MText = CType(ent, MText)
                                    elidcomp += pe.Contents
                                Case "DBText"
                                    Dim pe As DBText = CType(ent, DBText)
                                    elidcomp += pe.TextString
                                Case "MLeader"
                                    Dim pe As MLeader = CType(ent, MLeader)
                                    ' Leaders add text only when their content is MText; other
                                    ' leader contents are compared on geometry alone.
                                    If pe.ContentType = ContentType.MTextContent Then elidcomp += pe.MText.Contents
                            End Select

                            If elidcomp IsNot Nothing Then
                                Dim LEnt As List(Of Entity)
                                If EntidadesConCoinciden.ContainsKey(elidcomp) Then
                                    LEnt = EntidadesConCoinciden(elidcomp)
                                Else
                                    LEnt = New List(Of Entity)
                                    EntidadesConCoinciden.Add(elidcomp, LEnt)
                                End If
                                LEnt.Add(ent)
                                EntidadesConCoinciden(elidcomp) = LEnt
                            End If
                        Next

                        For Each Lc As String In EntidadesConCoinciden.Keys
                            Dim LEntCoind As List(Of Entity) = EntidadesConCoinciden(Lc)
                            If LEntCoind.Count > 1 Then
                                ' Starting at index 1 leaves the first entity of each set, in
                                ' model-space order, out of the result; three identical lines
                                ' therefore return two ids.
                                For ind As Integer = 1 To LEntCoind.Count - 1

                                    Dim Enta As Entity = LEntCoind(ind)


                                    resl.Add(New TypedValue(LispDataType.ObjectId, Enta.ObjectId))

                                Next
                            End If
                        Next
                    End If
                Next
                ' Nothing is modified; the transaction only reads, and committing ends it before
                ' it is disposed.
                trBul.Commit()
                trBul.Dispose()
                ' A T atom is appended when the buffer's text form equals the resource text Prb-2.
                If resl.ToString = Rg("Prb-2") Then
                    resl.Add(New TypedValue(LispDataType.T_atom, False))

                End If


            Else
                ' A cancelled dialog gives the LISP caller nil.
                resl.Add(New TypedValue(LispDataType.Nil, False))

            End If

            Return resl

        Catch ex As Teigha.Runtime.Exception
            ' Only Teigha runtime exceptions are caught here; the message is shown after the Ti-35
            ' resource text and the function returns nil.
            MsgBox(Rg("Ti-35") & ex.Message, MsgBoxStyle.Critical)
            Return New ResultBuffer(New TypedValue(LispDataType.Nil, False))
        End Try

    End Function

End Class
