Imports Autodesk.AutoCAD.EditorInput

Partial Public Class RepresentarDistancia2

    ''' <summary>
    ''' Reactor de punto: guarda el punto bajo el cursor, dibuja en él el cajetín (si el dibujo lo
    ''' tiene) y lleva la ventana de ayuda junto al cursor.
    ''' </summary>
    Private Sub OnPointMonito(ByVal sender As Object, ByVal e As PointMonitorEventArgs)
        ptColocacion = e.Context.ComputedPoint
        ultimopto = ptColocacion
        If Not blRef Is Nothing Then
            blRef.Position = ptColocacion
            e.Context.DrawContext.Geometry.Draw(blRef)
        End If
        If Not ElFormulario Is Nothing Then ElFormulario.MueveVentana()
    End Sub

End Class
