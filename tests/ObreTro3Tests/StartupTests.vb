Public Class StartupTests
    Implements IDisposable

    Private ReadOnly Carpeta As String = IO.Path.Combine(IO.Path.GetTempPath(), "ObreTro3Tests-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        IO.Directory.CreateDirectory(Carpeta)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        IO.Directory.Delete(Carpeta, True)
    End Sub

    <Theory>
    <InlineData("/Acotar", "TOP_Acotar")>
    <InlineData("/Traduce", "GEN_Traduce")>
    <InlineData("/Acapa", "BLO_Acapa")>
    <InlineData("/Rotular", "LAY_Rotular")>
    Public Sub CadaSwitchAbreSuDialogo(ByVal switch As String, ByVal dialogo As String)
        Assert.Equal("form " & dialogo & " .", Lanzo(Carpeta, "run", switch).Trim())
    End Sub

    <Fact>
    Public Sub UnSwitchDesconocidoNoAbreNadaYTermina()
        Assert.Equal("", Lanzo(Carpeta, "run", "/Nada").Trim())
    End Sub

    <Fact>
    Public Sub ElSeparadorDelUsuarioVuelveAlTerminar()
        Lanzo(Carpeta, "sep", ",")
        Assert.Equal("form TOP_Acotar .", Lanzo(Carpeta, "run", "/Acotar").Trim())
        Assert.Equal(",", Lanzo(Carpeta, "sep").Trim())
    End Sub
End Class
