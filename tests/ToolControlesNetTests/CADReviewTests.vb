Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.Geometry
Imports Tool_ControlesNet
Imports Anf = AutoCADStandIn.Anfitrion

''' <summary>CAD-Review: after its dialog, the active drawing's view goes to the other open drawings.</summary>
Public Class CADReviewTests
    Implements IDisposable
    Private revision As New CAD_Review

    <Fact>
    Public Sub TrasElDialogo_CopiaLaVistaALosDemasDibujos()
        ReiniciarPrueba("CAD-Review")
        Dim otro = Abrir(Dibujo("Otro.dwg", "VIEW|center=0,0|height=200"), Dibujo("Activo.dwg", "VIEW|center=50,25|height=60"))
        Dim activo = Autodesk.AutoCAD.ApplicationServices.Application.DocumentManager.MdiActiveDocument
        otro = Autodesk.AutoCAD.ApplicationServices.Application.DocumentManager.Cast(Of Autodesk.AutoCAD.ApplicationServices.Document).First()
        Using u As New Usuario
            u.Cuando(Of EvteTro.MensajeRegistro)(AddressOf AceptarPrueba)
            u.Cuando(Of Form_CAD_Review)(Sub(f) Pulsar(f, True))
            Assert.Equal("5021 True", Valores(revision.Act_cad_backup(Nothing)))
        End Using
        Assert.StartsWith("""_formatoventanas"" ", Anf.Ordenes(activo).Single())

        Bombear(0.8)
        Dim v As ViewTableRecord = activo.Editor.GetCurrentView()
        v.CenterPoint = New Point2d(7, 8)
        v.Height = 33
        activo.Editor.SetCurrentView(v)
        Bombear(3, Function() otro.Editor.GetCurrentView().Height = 33)
        Assert.Equal(33, otro.Editor.GetCurrentView().Height)
        Assert.True(otro.Editor.GetCurrentView().CenterPoint.IsEqualTo(New Point2d(7, 8)))
        Assert.Same(activo, Autodesk.AutoCAD.ApplicationServices.Application.DocumentManager.MdiActiveDocument)
    End Sub

    <Fact>
    Public Sub ConUnSoloDibujo_DaNil()
        ReiniciarPrueba("CAD-Review")
        Abrir(Dibujo("Solo.dwg", "LINE|start=0,0,0|end=1,1,0"))
        Using u As New Usuario
            u.Cuando(Of EvteTro.MensajeRegistro)(AddressOf AceptarPrueba)
            u.CuandoMensaje()
            Assert.Equal("5019 False", Valores(revision.Act_cad_backup(Nothing)))
        End Using
    End Sub

    ''' <summary>With the trial runs spent (ten runs through the notice), it can only be closed, and the command gives nil.</summary>
    <Fact>
    Public Sub PruebaAgotada_DaNil()
        ReiniciarPrueba("CAD-Review")
        Abrir(Dibujo("Solo.dwg", "LINE|start=0,0,0|end=1,1,0"))
        For i As Integer = 1 To 10
            Using u As New Usuario
                u.Cuando(Of EvteTro.MensajeRegistro)(AddressOf AceptarPrueba)
                u.CuandoMensaje()
                revision.Act_cad_backup(Nothing)
            End Using
        Next
        Abrir(Dibujo("A.dwg", "LINE|start=0,0,0|end=1,1,0"), Dibujo("B.dwg", "LINE|start=0,0,0|end=1,1,0"))
        Using u As New Usuario
            u.Cuando(Of EvteTro.MensajeRegistro)(Sub(f)
                                                      Assert.False(f.Controls.Find("Demo", True)(0).Enabled)
                                                      f.Close()
                                                  End Sub)
            Assert.Equal("5019 False", Valores(revision.Act_cad_backup(Nothing)))
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dim reloj As System.Windows.Forms.Timer = Miembro(Of System.Windows.Forms.Timer)(revision, "RelojCAD_Review")
        If reloj IsNot Nothing Then reloj.Enabled = False
        ReiniciarPrueba("CAD-Review")
        Anf.CerrarDocumentos()
    End Sub
End Class
