' Stand-in for the AutoCAD .NET API: the drawing file. A real .dwg cannot be read here, so a drawing is a small
' UTF-8 text file that this stand-in defines (any extension, .dwg as usual). One record per line, fields separated
' by tabs, each field "name=value"; lines starting with "#" are comments. Points are "x,y,z", 2D points "x,y",
' point lists "x,y;x,y;...", angles in radians. Records:
'   PROPERTY name=<custom property> value=<text>
'   VIEW     center=x,y height= width= target=x,y,z direction=x,y,z twist= lens=      (the current view)
'   LAYER    name=<layer> [color=<aci>]
'   BLOCK    name=<block definition>                      (entities with block=<name> belong to it)
'   LINE     start= end=          CIRCLE center= radius=          ARC center= radius= startangle= endangle=
'   POLYLINE vertices= [closed=1]                          TEXT position= [height=] text=
'   MTEXT    location= [height=] contents=                 HATCH boundary= [pattern=] [angle=] [scale=] [space=]
'   INSERT   name=<block> position= [rotation=] [scale=x,y,z]                SOLID3D min= max=
' Every entity may have layer=, color=<aci>, xdata=<application name> and block=<definition>.
' In values, "\t", "\n" and "\\" stand for a tab, a new line and a backslash.
Imports System.Globalization
Imports Autodesk.AutoCAD.Geometry

Namespace Autodesk.AutoCAD.DatabaseServices

    Friend Module Dibujo

        Private ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture

        Private Function D(s As String) As Double
            Return Double.Parse(s, Inv)
        End Function
        Private Function P3(s As String) As Point3d
            Dim c As String() = s.Split(","c)
            Return New Point3d(D(c(0)), D(c(1)), If(c.Length > 2, D(c(2)), 0))
        End Function
        Private Function P2(s As String) As Point2d
            Dim c As String() = s.Split(","c)
            Return New Point2d(D(c(0)), D(c(1)))
        End Function
        Private Function N(v As Double) As String
            Return v.ToString("R", Inv)
        End Function
        Private Function T3(p As Point3d) As String
            Return N(p.X) & "," & N(p.Y) & "," & N(p.Z)
        End Function
        Private Function T3(p As Vector3d) As String
            Return N(p.X) & "," & N(p.Y) & "," & N(p.Z)
        End Function
        Private Function Desescapar(s As String) As String
            Return s.Replace("\\", ChrW(1)).Replace("\t", vbTab).Replace("\n", vbLf).Replace(ChrW(1), "\")
        End Function
        Private Function Escapar(s As String) As String
            Return s.Replace("\", "\\").Replace(vbTab, "\t").Replace(vbCrLf, "\n").Replace(vbLf, "\n")
        End Function

        Public Sub Leer(db As Database, ruta As String)
            Dim bt As BlockTable = CType(db.BlockTableId.Objeto, BlockTable)
            Dim lt As LayerTable = CType(db.LayerTableId.Objeto, LayerTable)
            Dim props As New Specialized.OrderedDictionary
            Dim numero As Integer = 0
            For Each linea As String In IO.File.ReadAllLines(ruta)
                numero += 1
                If linea.Trim = "" OrElse linea.TrimStart.StartsWith("#") Then Continue For
                Dim partes As String() = linea.Split(ControlChars.Tab)
                Dim f As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                For i As Integer = 1 To partes.Length - 1
                    Dim k As Integer = partes(i).IndexOf("="c)
                    If k > 0 Then f(partes(i).Substring(0, k).Trim) = Desescapar(partes(i).Substring(k + 1))
                Next
                Dim campo = Function(nombre As String, defecto As String) If(f.ContainsKey(nombre), f(nombre), defecto)
                Try
                    Dim ent As Entity = Nothing
                    Select Case partes(0).Trim.ToUpperInvariant
                        Case "PROPERTY"
                            props(f("name")) = campo("value", "")
                        Case "VIEW"
                            Dim v As ViewportTableRecord = db.VentanaActiva
                            v.CenterPoint = P2(campo("center", "0,0"))
                            v.Height = D(campo("height", "100"))
                            v.Width = D(campo("width", N(v.Height * 1.6)))
                            v.Target = P3(campo("target", "0,0,0"))
                            v.ViewDirection = P3(campo("direction", "0,0,1")).GetAsVector
                            v.ViewTwist = D(campo("twist", "0"))
                            v.LensLength = D(campo("lens", "50"))
                        Case "LAYER"
                            If Not lt.Has(f("name")) Then lt.Add(New LayerTableRecord With {.Name = f("name"), .Color = Colors.Color.FromColorIndex(Colors.ColorMethod.ByAci, CShort(campo("color", "7")))})
                        Case "BLOCK"
                            If Not bt.Has(f("name")) Then bt.Add(New BlockTableRecord With {.Name = f("name")})
                        Case "LINE"
                            ent = New Line(P3(f("start")), P3(f("end")))
                        Case "CIRCLE"
                            ent = New Circle With {.Center = P3(f("center")), .Radius = D(f("radius"))}
                        Case "ARC"
                            ent = New Arc With {.Center = P3(f("center")), .Radius = D(f("radius")), .StartAngle = D(f("startangle")), .EndAngle = D(f("endangle"))}
                        Case "POLYLINE"
                            Dim pl As New Polyline With {.Closed = campo("closed", "0") = "1"}
                            For Each v As String In f("vertices").Split(";"c)
                                pl.AddVertexAt(pl.NumberOfVertices, P2(v), 0, 0, 0)
                            Next
                            ent = pl
                        Case "TEXT"
                            ent = New DBText With {.Position = P3(f("position")), .Height = D(campo("height", "2.5")), .TextString = campo("text", "")}
                        Case "MTEXT"
                            ent = New MText With {.Location = P3(f("location")), .TextHeight = D(campo("height", "2.5")), .Contents = campo("contents", "")}
                        Case "HATCH"
                            Dim h As New Hatch With {.PatternName = campo("pattern", "SOLID"), .PatternAngle = D(campo("angle", "0")), .PatternScale = D(campo("scale", "1")), .PatternSpace = D(campo("space", "1"))}
                            For Each v As String In f("boundary").Split(";"c)
                                h.Contorno.Add(P3(v))
                            Next
                            ent = h
                        Case "INSERT"
                            Dim s As Point3d = P3(campo("scale", "1,1,1"))
                            ent = New BlockReference(P3(f("position")), bt(f("name"))) With {.Rotation = D(campo("rotation", "0")), .ScaleFactors = New Scale3d(s.X, s.Y, s.Z)}
                        Case "SOLID3D"
                            ent = New Solid3d With {.MinPoint = P3(f("min")), .MaxPoint = P3(f("max"))}
                        Case Else
                            Throw New FormatException("record " & partes(0))
                    End Select
                    If ent IsNot Nothing Then
                        ent.Layer = campo("layer", "0")
                        If f.ContainsKey("color") Then ent.Color = Colors.Color.FromColorIndex(Colors.ColorMethod.ByAci, CShort(f("color")))
                        If f.ContainsKey("xdata") Then ent.Xdatos(f("xdata")) = New ResultBuffer(New TypedValue(1001, f("xdata")))
                        CType(bt(campo("block", BlockTableRecord.ModelSpace)).Objeto, BlockTableRecord).AppendEntity(ent)
                    End If
                Catch ex As Exception When Not TypeOf ex Is Runtime.Exception
                    Throw New Runtime.Exception("eBadDwgFile: " & ruta & " line " & numero & ": " & ex.Message)
                End Try
            Next
            db.SummaryInfo = New DatabaseSummaryInfo With {.Propiedades = props}
        End Sub

        Public Sub Escribir(db As Database, ruta As String)
            Dim l As New List(Of String) From {"# drawing of the AutoCAD stand-in (stubs/AutoCAD/Dibujo.vb)"}
            Dim e As IDictionaryEnumerator = db.SummaryInfo.CustomProperties
            While e.MoveNext
                l.Add("PROPERTY" & vbTab & "name=" & Escapar(CStr(e.Key)) & vbTab & "value=" & Escapar(CStr(e.Value)))
            End While
            Dim v As ViewportTableRecord = db.VentanaActiva
            l.Add("VIEW" & vbTab & "center=" & N(v.CenterPoint.X) & "," & N(v.CenterPoint.Y) & vbTab & "height=" & N(v.Height) & vbTab & "width=" & N(v.Width) &
                  vbTab & "target=" & T3(v.Target) & vbTab & "direction=" & T3(v.ViewDirection) & vbTab & "twist=" & N(v.ViewTwist) & vbTab & "lens=" & N(v.LensLength))
            For Each id As ObjectId In CType(db.LayerTableId.Objeto, LayerTable)
                Dim c As LayerTableRecord = CType(id.Objeto, LayerTableRecord)
                If c.Name <> "0" Then l.Add("LAYER" & vbTab & "name=" & Escapar(c.Name) & vbTab & "color=" & c.Color.ColorIndex)
            Next
            Dim bloques As New List(Of BlockTableRecord)
            For Each id As ObjectId In CType(db.BlockTableId.Objeto, BlockTable)
                Dim b As BlockTableRecord = CType(id.Objeto, BlockTableRecord)
                If Not b.Name.StartsWith("*") Then l.Add("BLOCK" & vbTab & "name=" & Escapar(b.Name))
                If b.Name <> BlockTableRecord.PaperSpace Then bloques.Add(b)
            Next
            ' Definitions first, model space last, so that an insert meets its block already read.
            bloques.Sort(Function(a, b) If(a.Name = BlockTableRecord.ModelSpace, 1, 0) - If(b.Name = BlockTableRecord.ModelSpace, 1, 0))
            For Each b As BlockTableRecord In bloques
                For Each id As ObjectId In b
                    Dim r As String = Registro(CType(id.Objeto, Entity))
                    If r Is Nothing Then Continue For
                    Dim ent As Entity = CType(id.Objeto, Entity)
                    If ent.Layer <> "0" Then r &= vbTab & "layer=" & Escapar(ent.Layer)
                    If ent.Color.ColorMethod = Colors.ColorMethod.ByAci Then r &= vbTab & "color=" & ent.Color.ColorIndex
                    For Each app As String In ent.Xdatos.Keys
                        r &= vbTab & "xdata=" & Escapar(app)
                    Next
                    If b.Name <> BlockTableRecord.ModelSpace Then r &= vbTab & "block=" & Escapar(b.Name)
                    l.Add(r)
                Next
            Next
            IO.File.WriteAllLines(ruta, l)
        End Sub

        Private Function Registro(ent As Entity) As String
            Dim t As String = vbTab
            Select Case True
                Case TypeOf ent Is Line
                    Dim x As Line = CType(ent, Line)
                    Return "LINE" & t & "start=" & T3(x.StartPoint) & t & "end=" & T3(x.EndPoint)
                Case TypeOf ent Is Circle
                    Dim x As Circle = CType(ent, Circle)
                    Return "CIRCLE" & t & "center=" & T3(x.Center) & t & "radius=" & N(x.Radius)
                Case TypeOf ent Is Arc
                    Dim x As Arc = CType(ent, Arc)
                    Return "ARC" & t & "center=" & T3(x.Center) & t & "radius=" & N(x.Radius) & t & "startangle=" & N(x.StartAngle) & t & "endangle=" & N(x.EndAngle)
                Case TypeOf ent Is Polyline
                    Dim x As Polyline = CType(ent, Polyline)
                    Dim v As New List(Of String)
                    For Each p As Point2d In x.Vertices
                        v.Add(N(p.X) & "," & N(p.Y))
                    Next
                    Return "POLYLINE" & t & "vertices=" & String.Join(";", v) & If(x.Closed, t & "closed=1", "")
                Case TypeOf ent Is DBText
                    Dim x As DBText = CType(ent, DBText)
                    Return "TEXT" & t & "position=" & T3(x.Position) & t & "height=" & N(x.Height) & t & "text=" & Escapar(x.TextString)
                Case TypeOf ent Is MText
                    Dim x As MText = CType(ent, MText)
                    Return "MTEXT" & t & "location=" & T3(x.Location) & t & "height=" & N(x.TextHeight) & t & "contents=" & Escapar(x.Contents)
                Case TypeOf ent Is Hatch
                    Dim x As Hatch = CType(ent, Hatch)
                    Dim v As New List(Of String)
                    For Each p As Point3d In x.Contorno
                        v.Add(T3(p))
                    Next
                    Return "HATCH" & t & "boundary=" & String.Join(";", v) & t & "pattern=" & Escapar(x.PatternName) & t & "angle=" & N(x.PatternAngle) & t & "scale=" & N(x.PatternScale) & t & "space=" & N(x.PatternSpace)
                Case TypeOf ent Is BlockReference
                    Dim x As BlockReference = CType(ent, BlockReference)
                    Return "INSERT" & t & "name=" & Escapar(x.Name) & t & "position=" & T3(x.Position) & t & "rotation=" & N(x.Rotation) & t & "scale=" & N(x.ScaleFactors.X) & "," & N(x.ScaleFactors.Y) & "," & N(x.ScaleFactors.Z)
                Case TypeOf ent Is Solid3d
                    Dim x As Solid3d = CType(ent, Solid3d)
                    Return "SOLID3D" & t & "min=" & T3(x.MinPoint) & t & "max=" & T3(x.MaxPoint)
            End Select
            Return Nothing
        End Function
    End Module

End Namespace
