Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.Geometry
Imports Autodesk.AutoCAD.GraphicsSystem

''' <summary>
''' The view control that Form_CAD_Zoom hosts: a view (mpView) of the active drawing showing the zone between
''' EsqInfIzquierda and EsqSupDerecha. Drawing the picture is the renderer's part; the control paints its background.
''' </summary>
Public Class AcadView
    Inherits UserControl

    Public mpView As View
    Public doc As Document
    Public EsqInfIzquierda As Point3d
    Public EsqSupDerecha As Point3d

    ''' <summary>Takes the active drawing and makes its view.</summary>
    Public Sub Init()
        doc = Application.DocumentManager.MdiActiveDocument
        mpView = New View
    End Sub

    Public Sub ClearAll()
        If mpView IsNot Nothing Then mpView.EraseAll()
    End Sub

    Public Sub refreshView()
        mpView.Invalidate()
        mpView.Update()
        Me.Invalidate()
    End Sub

    ''' <summary>Marks the zone shown with a rectangle in the drawing.</summary>
    Public Sub MarcarZona()
        Dim inv As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
        doc.SendStringToExecute(String.Format(inv, "_.RECTANG {0},{1} {2},{3} ", EsqInfIzquierda.X, EsqInfIzquierda.Y, EsqSupDerecha.X, EsqSupDerecha.Y), True, False, False)
    End Sub

    ''' <summary>Takes a picture of the zone shown to the clipboard.</summary>
    Public Sub HacerFoto()
        Using foto As New Bitmap(Math.Max(1, Me.Width), Math.Max(1, Me.Height))
            Me.DrawToBitmap(foto, New Rectangle(0, 0, foto.Width, foto.Height))
            Clipboard.SetImage(foto)
        End Using
    End Sub
End Class
