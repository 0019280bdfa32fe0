Imports ObreTro_3

Public Class TOP_AcotarTests
    Implements IDisposable

    ''' <summary>
    ''' BarraSuperior keeps the dialog's values under its dialog path, a key of HKEY_CURRENT_USER.
    ''' </summary>
    Private Const Camino As String = "MEC_ARQ_B1_DISTANCIAS"

    Public Sub New()
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree(Camino, False)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree(Camino, False)
    End Sub

    <Fact>
    Public Sub GuardaLosValoresAlAceptarYNoAlCancelar()
        Using f As New TOP_Acotar
            f.Show()
            Altura(f).Text = "0.35"
            Pulso(f, "TRUE")
        End Using
        Using f As New TOP_Acotar
            f.Show()
            Assert.Equal("0.35", Altura(f).Text)
            Altura(f).Text = "0.50"
            Pulso(f, "FALSE")
        End Using
        Using f As New TOP_Acotar
            Assert.Equal("0.35", Altura(f).Text)
        End Using
    End Sub

    Private Shared Function Altura(ByVal f As Form) As Control
        Return f.Controls.Find("Altura", True).Single()
    End Function

    ''' <summary>
    ''' Clicks the status bar's button with that Tag ("TRUE" Ok, "FALSE" Cancel).
    ''' </summary>
    Private Shared Sub Pulso(ByVal f As Form, ByVal tag As String)
        Dim barra As StatusStrip = f.Controls.OfType(Of EvteTro.BarraEstado)().Single().Controls.OfType(Of StatusStrip)().Single()
        barra.Items.Cast(Of ToolStripItem)().Single(Function(i) UCase(CStr(i.Tag)) = tag).PerformClick()
    End Sub
End Class
