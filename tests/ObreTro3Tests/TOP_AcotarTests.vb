Imports ObreTro_3

Public Class TOP_AcotarTests
    Implements IDisposable

    ''' <summary>
    ''' BarraSuperior keeps the dialog's values under its dialog path, a key of HKEY_CURRENT_USER.
    ''' </summary>
    Private Const Camino As String = "MEC_ARQ_B1_DISTANCIAS"

    ''' <summary>
    ''' Also the FormaRotular panel's option list and the per-language copy the language selector makes of it.
    ''' </summary>
    Private ReadOnly Claves As String() = {Camino, "RECORTAR TEXTOS", "OPCIONES.es.RECORTAR TEXTOS"}

    Public Sub New()
        Dispose()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each clave In Claves
            Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree(clave, False)
        Next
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

    <Fact>
    Public Sub LaOpcionGuardadaSeVuelveAMarcarDesdeLaCopiaDelIdioma()
        Using lista = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("RECORTAR TEXTOS\Cuando_horizontal")
            lista.SetValue("Si", "")
            lista.SetValue("No", "")
        End Using
        Using f As New TOP_Acotar
            f.Show()
            Opcion(f, "Si").Checked = True
            Pulso(f, "TRUE")
        End Using
        ' The second open reads the per-language copy of the list.
        Using f As New TOP_Acotar
            f.Show()
            Assert.Equal({"No", "Si"}, Opciones(f).Select(Function(r) r.Text).OrderBy(Function(t) t))
            Assert.True(Opcion(f, "Si").Checked)
            Assert.True(f.Controls.Find("PanelFormarotular", True).Single().Enabled)
            Pulso(f, "TRUE")
        End Using
        Assert.Equal("Si", Microsoft.Win32.Registry.CurrentUser.OpenSubKey(Camino).GetValue("FORMAROTULAR"))
    End Sub

    Private Shared Function Opciones(ByVal f As Form) As IEnumerable(Of RadioButton)
        Return f.Controls.Find("FormaRotular", True).Single().Controls.OfType(Of RadioButton)()
    End Function

    Private Shared Function Opcion(ByVal f As Form, ByVal texto As String) As RadioButton
        Return Opciones(f).Single(Function(r) r.Text = texto)
    End Function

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
