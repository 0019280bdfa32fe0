Imports System.Windows.Forms
Imports Tool_ControlesNet
Imports Anf = AutoCADStandIn.Anfitrion

''' <summary>CAD-Zoom: the modeless magnifier, its settings kept through BarraSuperior.</summary>
Public Class CADZoomTests
    Implements IDisposable
    Private Const Camino As String = "IniciarCAD.aplicacion.Generico"

    <Fact>
    Public Sub Lupa_TomaSuTransparenciaYLaGuardaAlCerrar()
        ReiniciarPrueba("CAD-Zoom")
        Using k As Microsoft.Win32.RegistryKey = Clave(Camino)
            k.SetValue("TRANSPARENCIA", "80")
            k.SetValue("CERRAR", "Flag2")
        End Using
        Abrir(Dibujo("Lupa.dwg", "LINE|start=0,0,0|end=1,1,0"))
        Using u As New Usuario
            u.Cuando(Of EvteTro.MensajeRegistro)(AddressOf AceptarPrueba)
            Assert.Equal("5021 True", Valores(New CAD_Zoom().cad_zoom(Nothing)))
            Dim lupa As Form_CAD_Zoom = Application.OpenForms.OfType(Of Form_CAD_Zoom)().Single()
            Assert.Equal(0.8, lupa.Opacity, 2)
            Miembro(Of TrackBar)(lupa, "Transparencia").Value = 60
            ' The user closes the magnifier with Escape (the form previews the keys).
            GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(lupa, {New KeyEventArgs(Keys.Escape)})
            Bombear(1, Function() lupa.IsDisposed)
        End Using
        Using k As Microsoft.Win32.RegistryKey = Clave(Camino)
            Assert.Equal("60", k.GetValue("TRANSPARENCIA"))
            Assert.Equal("Flag2", k.GetValue("CERRAR"))
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Borrar(Camino)
        ReiniciarPrueba("CAD-Zoom")
        Anf.CerrarDocumentos()
    End Sub
End Class
