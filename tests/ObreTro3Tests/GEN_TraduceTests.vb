Imports ObreTro_3

''' <summary>
''' The web step cannot run here (no browser engine under Mono, no network): Traducir queues the
''' texts and waits, and Cancelar gives the button back. Languages of their own ("zz", "yy").
''' </summary>
Public Class GEN_TraduceTests
    Implements IDisposable

    Public Sub New()
        Call New EvteTro.RegWin(True).Escribir_Valor("FORMULA.zz.PruebaTraduce", "Label1", "Hola¬")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("FORMULA.zz.PruebaTraduce", False)
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("FORMULA.yy.PruebaTraduce", False)
    End Sub

    <Fact>
    Public Sub TraducirEsperaLaRespuestaYCancelarDevuelveElBoton()
        Using f As New GEN_Traduce
            f.Show()
            Dim origen = CType(f.Controls.Find("IdiomaOrigen", True).Single(), ComboBox)
            Assert.Contains("zz", origen.Items.Cast(Of String)())
            origen.Text = "zz"
            f.Controls.Find("IdiomaDestino", True).Single().Text = "yy"
            Dim traducir = CType(f.Controls.Find("Traducir", True).Single(), Button)
            Dim cancelar = CType(f.Controls.Find("Cancelar", True).Single(), Button)

            traducir.PerformClick()
            Application.DoEvents()
            Assert.False(traducir.Visible)
            Assert.True(cancelar.Visible)
            Assert.Null(New EvteTro.RegWin(True).Leer_Valor("FORMULA.yy.PruebaTraduce", "Label1"))

            cancelar.PerformClick()
            Assert.True(traducir.Visible)
        End Using
    End Sub
End Class
