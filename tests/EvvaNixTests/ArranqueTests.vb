''' <summary>
''' The program's start: its strings come from the decoder, which decodes nothing here, so the
''' start stops at its first CreateObject and must end cleanly through its own handler.
''' </summary>
Public Class ArranqueTests
    Implements IDisposable

    Private ReadOnly Carpeta As String = IO.Path.Combine(IO.Path.GetTempPath(), "EvvaNixTests-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Programa As String = GetType(EvvaNix.Top_Alisar).Assembly.Location
    Private ReadOnly Pruebas As String = GetType(ArranqueTests).Assembly.Location

    Public Sub New()
        IO.Directory.CreateDirectory(Carpeta)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        IO.Directory.Delete(Carpeta, True)
    End Sub

    <Fact>
    Public Sub ElArranqueTerminaLimpioYDejaElSeparador()
        Lanzo(Pruebas, Carpeta, "sep", ",")
        Dim fin = Lanzo(Programa, Carpeta, "/Top_Urbaniza")
        Assert.True(fin.Item1 = 0, fin.Item2)
        Assert.Equal(",", Lanzo(Pruebas, Carpeta, "sep").Item2.Trim())
    End Sub
End Class
