Imports EvteTro

Public Class DialogosTests
    <Fact>
    Public Sub BuscoControlByNameEncuentraUnControlAnidado()
        Using f As New Form
            Dim grupo As New GroupBox With {.Name = "GroupBox1"}
            Dim altura As New TextBox With {.Name = "Altura"}
            grupo.Controls.Add(altura)
            Dim panel As New Panel
            panel.Controls.Add(grupo)
            f.Controls.Add(panel)
            Dim d As New Utilidades.Dialogos
            Assert.Same(altura, d.BuscoControlByName("ALTURA", f))
            Assert.Same(grupo, d.BuscoControlByName("GROUPBOX1", f))
            Assert.Null(d.BuscoControlByName("Anchura", f))
        End Using
    End Sub
End Class
