Imports EvvaNix

''' <summary>
''' Each dialog keeps the values set in it when it is closed with OK: built again, it shows them.
''' (Top_LocParcelas and Blo_Listado keep none, their dialog path being ""; Top_Importar's OK is in
''' DialogosTests.)
''' </summary>
<Collection("Registro")>
Public Class ValoresTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Borro("Plano_Contorno_Urbanizacion#4", "ChapaPerforada", "DATOS.mdb", "Ninguno", "EvvaNix.Top_Alisar", "SOLSAFEN",
              "EvvaNix.Top_Vaciados", "Exportacion", "Exportar", "Capas", "Est_Contabilizar", "Informes", "listaDefiniciones",
              "#10770", "GENERAL_LAY_O")
    End Sub

    ''' <summary>
    ''' The first named text box of the form, outside the library's own composite controls.
    ''' </summary>
    Private Shared Function Casilla(ByVal padre As Control) As EvteTro.CasillaTexto
        For Each hijo As Control In padre.Controls
            If TypeOf hijo Is EvteTro.CasillaTexto AndAlso hijo.Name <> "" Then Return CType(hijo, EvteTro.CasillaTexto)
            If TypeOf hijo Is UserControl Then Continue For
            Dim r = Casilla(hijo)
            If r IsNot Nothing Then Return r
        Next
        Return Nothing
    End Function

    <Theory>
    <InlineData(GetType(Top_Urbaniza))>
    <InlineData(GetType(top_solido))>
    <InlineData(GetType(top_area))>
    <InlineData(GetType(Top_interpolar))>
    <InlineData(GetType(Top_Alisar))>
    <InlineData(GetType(Top_Distancia))>
    <InlineData(GetType(Top_Vaciados))>
    <InlineData(GetType(Top_Exportar))>
    <InlineData(GetType(Top_Ajustar))>
    <InlineData(GetType(Est_Contabilizar))>
    <InlineData(GetType(Lay_Ordenar))>
    Public Sub ElDialogoGuardaSusValoresAlAceptar(ByVal tipo As Type)
        Dim visto As String
        Using frm As Form = CType(Activator.CreateInstance(tipo), Form)
            Muestro(frm)
            Casilla(frm).Text = "7"
            visto = Casilla(frm).Text
            Pulso(frm, True)
        End Using
        Using otra As Form = CType(Activator.CreateInstance(tipo), Form)
            Muestro(otra)
            Assert.Equal(visto, Casilla(otra).Text)
            Assert.NotEqual("", visto)
        End Using
    End Sub
End Class
