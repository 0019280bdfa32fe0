' Exposes a LISP function that finds duplicate entities in model space and returns the redundant
' copies as entity names. Options come from the Lim_Duplicados dialog, or straight from its stored
' parameters when the interface parameter equals AU_SCI. Grouping happens in two passes inside one
' transaction. The first pass groups entities by geometric extents plus type name. The second
' splits each group of more than one into signatures built from general properties, sorted stretch
' points and type-specific data. Every entity after the first in a final group is returned. The
' result is T when nothing is found, and nil on cancel or error.
Option Explicit On

Imports System.Collections.Generic
Imports EvteTro.My.Resources
#If NCadVersion Then
Imports Bricscad.ApplicationServices
Imports Bricscad.EditorInput
Imports Teigha.DatabaseServices
Imports Teigha.Runtime
Imports Teigha.Geometry
Imports Teigha.GraphicsInterface
#Else
Imports Autodesk.AutoCAD.Runtime
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.EditorInput
Imports Autodesk.AutoCAD.GraphicsInterface
Imports Autodesk.AutoCAD.Geometry
#End If

Public Class Generales
    ''' <summary>
    ''' Type code attached to each returned ObjectId so the LISP caller receives entity names.
    ''' </summary>
    Private Const RTENAME As Short = 5006

    <LispFunction("Lim-Duplicados")>
    Public Function Lim_EliminarDuplicados(args As Autodesk.AutoCAD.DatabaseServices.ResultBuffer) As Object
        Try
            Dim sa As New Lim_Duplicados
            Dim resultado As System.Windows.Forms.DialogResult
            ' In the AU_SCI interface the dialog is skipped and the parameters already held by
            ' BarraSuperior are used as if OK had been pressed.
            If sa.BarraSuperior.GetParametro(AU_TIPOINTERFAZ) = AU_SCI Then
                resultado = System.Windows.Forms.DialogResult.OK
            Else
                resultado = sa.ShowDialog
            End If

            Dim ResB As New ResultBuffer
            If resultado = System.Windows.Forms.DialogResult.OK Then
                ' With selec equal to 1, every type is included. Otherwise an entity is included
                ' when its type name appears anywhere inside tiposeleccion, so a list naming
                ' "Polyline" also admits "Line".
                Dim selec As Integer = CInt(sa.BarraSuperior.GetParametro(AU_SELEC))
                Dim tiposeleccion As String = sa.BarraSuperior.GetParametro(AU_TIPOSELECCION)

                Dim doc As Document = Application.DocumentManager.MdiActiveDocument
                Dim dic As New Dictionary(Of String, List(Of Entity))
                Dim ed As Editor = Application.DocumentManager.MdiActiveDocument.Editor
                Dim bd As Database = HostApplicationServices.WorkingDatabase
                ' A single transaction covers both passes, so the entities gathered in the lists
                ' stay open for reading until the commit.
                Dim trans As Transaction = bd.TransactionManager.StartTransaction()

                Dim acBlkTbl As BlockTable
                acBlkTbl = trans.GetObject(doc.Database.BlockTableId, OpenMode.ForRead)

                Dim acBlkTblRec As BlockTableRecord
                acBlkTblRec = trans.GetObject(acBlkTbl(BlockTableRecord.ModelSpace), OpenMode.ForRead)
                Dim objErasedId As ObjectId
                For Each objErasedId In acBlkTblRec
                    Dim objErased As Entity = trans.GetObject(objErasedId, OpenMode.ForRead)

                    ' Only geometry drawables are considered. GeometricExtents can throw for
                    ' entities without extents; those are skipped by the inner Catch.
                    If objErased.IsReadEnabled = True And objErased.DrawableType = Autodesk.AutoCAD.GraphicsInterface.DrawableType.Geometry Then
                        Dim Cub As Extents3d
                        Try
                            Cub = objErased.GeometricExtents
                            Dim str As String = Cub.ToString
                            ' First-pass key. For example, two identical lines give the same
                            ' extents text followed by "-Line".
                            Dim strapo As String = str & "-" & objErased.GetType.Name
                            '' Aquí se selecciona los seleccionados y/o los seleccinados por tipo
                            Dim ent As List(Of Entity)
                            If (selec = 1 Or tiposeleccion.Contains(objErased.GetType.Name)) Then
                                If dic.ContainsKey(strapo) Then
                                    ent = dic(strapo)
                                Else
                                    ent = New List(Of Entity)
                                    dic.Add(strapo, ent)
                                End If
                                ent.Add(objErased)
                                dic(strapo) = ent
                            End If

                            ' Se detecta los que tienen la misma extensión
                        Catch ex As Exception
                        End Try
                    End If
                Next

                For Each clavesEx In dic.Keys
                    Dim listaEx As List(Of Entity) = dic(clavesEx)
                    ' A group of one cannot contain a duplicate, so only larger groups get the
                    ' more detailed second comparison.
                    If (listaEx.Count > 1) Then
                        Dim dic1 As New Dictionary(Of String, List(Of Entity))
                        For Each objErased In listaEx
                            Dim strapo As String = Nothing
                            Dim stretchPts As New Point3dCollection
                            objErased.GetStretchPoints(stretchPts)
                            ' sobre las propiedades generales
                            Try
                                ' If any of these properties throws, for instance a non-planar
                                ' entity asked for its plane, the general part becomes empty and
                                ' the comparison rests on the grip points and type data.
                                strapo = objErased.Ecs.ToString & objErased.GetPlane.ToString & objErased.HasFields.ToString & objErased.IsAProxy.ToString
                            Catch ex As Exception
                                strapo = ""
                            End Try

                            ' Se consideran los grip points pero ordenados
                            Dim dic2 As New SortedDictionary(Of String, Point3d)(StringComparer.Ordinal)
                            Dim pto0 As New Point3d(0, 0, 0)
                            For Each pt As Point3d In stretchPts
                                Dim dist As String = pto0.DistanceTo(pt).ToString("R") & pt.ToString
                                If dic2.ContainsKey(dist) = False Then
                                    dic2.Add(dist, pt)
                                End If
                            Next
                            For Each dista In dic2.Keys
                                strapo &= dic2.Item(dista).ToString
                            Next
                            ' SOBRE EL TIPO DE OBJETOS ESPECIFICOS '
                            ' strapo depende del tipo de entidad
                            Dim EntType As String = objErased.GetType.Name
                            ' Chosen by runtime type name. Types not listed add nothing beyond the
                            ' general properties and grip points.
                            Select Case EntType
                                Case "Hatch"
                                    Dim ent As Hatch = objErased
                                    strapo &= ent.PatternAngle.ToString & ent.PatternName.ToString & ent.PatternScale.ToString & ent.PatternSpace.ToString & ent.PatternType.ToString
                                Case "BlockReference"
                                    Dim ent As BlockReference = objErased
                                    strapo &= ent.AttributeCollection.ToString & ent.GeometricExtents.ToString & ent.IsDynamicBlock.ToString & ent.Normal.ToString & ent.Position.ToString & ent.Rotation.ToString & ent.ScaleFactors.ToString

                                Case "Line", "Arc", "Polyline", "Circle"
                                    Dim ent As Curve = objErased
                                    ' Start and end parameters are added so that curves with
                                    ' matching grip points are still told apart when their
                                    ' parameter ranges differ.
                                    strapo &= ent.StartParam.ToString & ent.EndParam.ToString

                                Case "MText"
                                    Dim ent As MText = objErased
                                    strapo &= ent.Contents

                                Case "Mleader", "DBText"
                                    Dim ent As DBText = objErased
                                    strapo &= ent.TextString

                            End Select

                            If strapo IsNot Nothing Then
                                Dim ent As List(Of Entity)
                                If dic1.ContainsKey(strapo) Then
                                    ent = dic1(strapo)
                                Else
                                    ent = New List(Of Entity)
                                    dic1.Add(strapo, ent)
                                End If
                                ent.Add(objErased)
                                dic1(strapo) = ent
                            End If
                        Next

                        For Each clavesFinal In dic1.Keys
                            Dim listaFinal As List(Of Entity) = dic1(clavesFinal)
                            If listaFinal.Count > 1 Then
                                ' Starting at 1 keeps the first entity of each group, in model
                                ' space iteration order, and returns only the others. For example,
                                ' three identical circles return two entity names.
                                For x = 1 To listaFinal.Count - 1
                                    Dim obj As Entity = listaFinal(x)
                                    ResB.Add(New TypedValue(RTENAME, obj.ObjectId))
                                Next
                            End If
                        Next

                    End If
                Next
                ' Nothing was written, so committing only ends the transaction; Dispose then
                ' releases it.
                trans.Commit()
                trans.Dispose()

                ' An empty buffer prints as "( )". Returning T in that case lets the caller tell
                ' "no duplicates" apart from the nil returned on cancel.
                If ResB.ToString = "( )" Then
                    ResB.Add(New TypedValue(LispDataType.T_atom, False))
                End If
            Else
                ' The dialog was cancelled, so nil is returned and nothing is scanned.
                ResB.Add(New TypedValue(LispDataType.Nil, False))
            End If
            Return ResB
        Catch ex As Exception
            ' Any failure in either pass shows the message and returns nil, the same as a cancel.
            MsgBox(CaldatoMsg.msg0 & ex.Message, MsgBoxStyle.Critical)
            Dim rbBox(0) As TypedValue
            rbBox(0) = New TypedValue(LispDataType.Nil, False)
            Return New ResultBuffer(rbBox)
        End Try
    End Function


End Class
