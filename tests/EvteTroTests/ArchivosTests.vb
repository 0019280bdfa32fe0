Public Class ArchivosTests
    <Fact>
    Public Sub EscribeLeeListaYBorraEnUnIni()
        Dim ini As String = IO.Path.Combine(IO.Path.GetTempPath(), "ArchivosTests-" & Guid.NewGuid().ToString("N") & ".ini")
        Dim archivos As New EvteTro.Archivos(True)
        Try
            archivos.Escribir_propiedades(ini, "Capas", "Color", "7")
            archivos.Escribir_propiedades(ini, "Capas", "Tipo", "Continua")
            archivos.Escribir_propiedades(ini, "Textos", "Altura", "0.2")
            Assert.Equal("7", archivos.Leer_propiedades(ini, "Capas", "Color"))
            Assert.Equal({"Capas", "Textos"}, CType(archivos.Leer_propiedades(ini), String()))
            Assert.Equal({"Color", "7", "Tipo", "Continua"}, CType(archivos.Leer_propiedades(ini, "Capas"), String()))

            archivos.Eliminar_propiedades(ini, "Capas", "Color")
            Assert.Equal("", archivos.Leer_propiedades(ini, "Capas", "Color"))
            archivos.Eliminar_propiedades(ini, "Textos")
            Assert.Equal({"Capas"}, CType(archivos.Leer_propiedades(ini), String()))
        Finally
            IO.File.Delete(ini)
        End Try
    End Sub

    <Fact>
    Public Sub ViviendasEscribeSoldanorCtesDentroDeLaCarpetaOBRA()
        Dim obra As String = IO.Path.Combine(IO.Path.GetTempPath(), "ArchivosTests-" & Guid.NewGuid().ToString("N"), "OBRA")
        IO.Directory.CreateDirectory(obra)
        Dim reg As New EvteTro.RegWin(True)
        Try
            reg.Creo_clave_registro("Ctes_ConstructorV\muro")
            Call (New EvteTro.Utilidades.Viviendas).Leo_Escribo_Ini(obra, True)
            Assert.Equal("muro", (New EvteTro.Archivos(False)).Leer_propiedades(IO.Path.Combine(obra, "SoldanorCtes.ini"), "Dir", "muro"))
        Finally
            reg.Borro_lista_claves("Ctes_ConstructorV", Nothing, False)
            IO.Directory.Delete(IO.Path.GetDirectoryName(obra), True)
        End Try
    End Sub
End Class
