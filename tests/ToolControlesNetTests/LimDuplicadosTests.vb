Imports Autodesk.AutoCAD.DatabaseServices
Imports Anf = AutoCADStandIn.Anfitrion

''' <summary>Lim-Duplicados: the duplicate entities of model space, all but the first of each group.</summary>
Public Class LimDuplicadosTests
    Implements IDisposable
    Private Const Camino As String = "Software\CALDATO_Soft\LimpiezaDatos\Duplicados"

    Private Shared Function Parametros(interfaz As String, todas As String, tipos As String) As Object
        Using k As Microsoft.Win32.RegistryKey = Clave(Camino)
            k.SetValue("TIPOINTERFAZ", interfaz)
            k.SetValue("TODAS", todas)
            k.SetValue("TIPOENTIDADES", tipos)
        End Using
        Return Nothing
    End Function

    Private Shared Function Repetidas(r As Object) As Long()
        Return CType(r, ResultBuffer).AsArray().Where(Function(v) v.TypeCode = 5006).Select(Function(v) CType(v.Value, ObjectId).Handle).ToArray()
    End Function

    <Fact>
    Public Sub SinDialogo_DaLasRepetidasMenosLaPrimeraDeCadaGrupo()
        Parametros("SCI", "1", "")
        Dim doc = Abrir(Dibujo("Duplicados.dwg", "LINE|start=0,0,0|end=100,0,0", "LINE|start=0,0,0|end=100,0,0", "LINE|start=0,0,0|end=0,50,0",
                               "CIRCLE|center=5,5,0|radius=2", "CIRCLE|center=5,5,0|radius=2", "CIRCLE|center=5,5,0|radius=2|layer=Otra"))
        Dim h As List(Of Long) = Anf.Entidades(doc)
        Dim r As Object = New Tool_ControlesNet.Generales().Lim_EliminarDuplicados(Nothing)
        Assert.Equal({h(1), h(4), h(5)}, Repetidas(r))
    End Sub

    ''' <summary>Only the chosen types are compared, and texts over the same box differ by their text.</summary>
    <Fact>
    Public Sub SoloLosTiposElegidos_YTextosPorSuContenido()
        Parametros("SCI", "0", "DBText")
        Dim doc = Abrir(Dibujo("Tipos.dwg", "LINE|start=0,0,0|end=1,0,0", "LINE|start=0,0,0|end=1,0,0",
                               "TEXT|position=0,0,0|text=AB", "TEXT|position=0,0,0|text=CD", "TEXT|position=0,0,0|text=AB"))
        Dim h As List(Of Long) = Anf.Entidades(doc)
        Assert.Equal({h(4)}, Repetidas(New Tool_ControlesNet.Generales().Lim_EliminarDuplicados(Nothing)))
    End Sub

    <Fact>
    Public Sub SinRepetidas_DaT()
        Parametros("SCI", "1", "")
        Abrir(Dibujo("Unicas.dwg", "LINE|start=0,0,0|end=1,0,0", "CIRCLE|center=5,5,0|radius=2"))
        Assert.Equal("5021 False", Valores(New Tool_ControlesNet.Generales().Lim_EliminarDuplicados(Nothing)))
    End Sub

    ''' <summary>Two polylines over the same box whose vertices lie at equal distances from the origin, (3,4) and (5,0), differ.</summary>
    <Fact>
    Public Sub PolilineasDistintas_ConVerticesAIgualDistancia_NoSeRepiten()
        Parametros("SCI", "1", "")
        Abrir(Dibujo("Polilineas.dwg", "POLYLINE|vertices=0,0;3,4;4,3;5,5", "POLYLINE|vertices=0,0;3,4;5,0;5,5"))
        Assert.Equal("5021 False", Valores(New Tool_ControlesNet.Generales().Lim_EliminarDuplicados(Nothing)))
    End Sub

    ''' <summary>With its dialog: Aceptar takes the values shown; Cancelar gives nil.</summary>
    <Fact>
    Public Sub ConDialogo_AceptarBuscaYCancelarDaNil()
        Parametros("", "1", "")
        Dim doc = Abrir(Dibujo("Dialogo.dwg", "CIRCLE|center=5,5,0|radius=2", "CIRCLE|center=5,5,0|radius=2"))
        Dim h As List(Of Long) = Anf.Entidades(doc)
        Using u As New Usuario
            u.Cuando(Of Tool_ControlesNet.Lim_Duplicados)(Sub(f) Pulsar(f, True))
            Assert.Equal({h(1)}, Repetidas(New Tool_ControlesNet.Generales().Lim_EliminarDuplicados(Nothing)))
            u.Cuando(Of Tool_ControlesNet.Lim_Duplicados)(Sub(f) Pulsar(f, False))
            Assert.Equal("5019 False", Valores(New Tool_ControlesNet.Generales().Lim_EliminarDuplicados(Nothing)))
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Borrar(Camino)
        Anf.CerrarDocumentos()
    End Sub
End Class
