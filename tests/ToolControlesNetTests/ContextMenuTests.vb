Imports Anf = AutoCADStandIn.Anfitrion

''' <summary>The solid context menu: shown for a selected solid tagged CGS_SOLIDCOMP; a click queues its command.</summary>
Public Class ContextMenuTests
    Implements IDisposable
    Private ReadOnly menu As New Tool_ControlesNet.ContextMenuApplication.ContextMenu

    <Fact>
    Public Sub SolidoMarcado_MuestraLasOpcionesYElClicEncolaLaOrden()
        menu.Initialize()
        Dim doc = Abrir(Dibujo("Solidos.dwg", "SOLID3D|min=0,0,0|max=1,1,1|xdata=CGS_SOLIDCOMP", "SOLID3D|min=5,5,0|max=6,6,1"))
        Dim h As List(Of Long) = Anf.Entidades(doc)

        Anf.Preseleccionar(doc, {h(1)})
        Assert.Empty(Anf.MostrarMenu(doc))

        Anf.Preseleccionar(doc, {h(1), h(0)})
        Dim items = Anf.MostrarMenu(doc)
        Assert.Equal(4, items.Count)
        Anf.PulsarMenu(items(2))
        Assert.Equal({"_.AU_COGESTIPOSOLID "}, Anf.Ordenes(doc))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        menu.Terminate()
        Anf.CerrarDocumentos()
    End Sub
End Class
