''' <summary>
''' Dialog form that keeps its duplicates panel enabled only while the drawing-name option is
''' unchecked; refrescar re-applies that state and the read-only title when the form is shown and on
''' each toggle.
''' </summary>
Public Class Acc_CatalogoBloques
    Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Idiomas1.CaminoDialogo = Application.StartupPath & "\Textos\Dialogos\Acc_CatalogoBloques.xml"
    End Sub

    Public Sub refrescar()
        PanelDuplicados.Enabled = Not añadirNombreDib.Checked
        Me.Text = "Catálogo de Bloques. Modelo sólo de lectura"

    End Sub

    ''' <summary>
    ''' Runs when the form is first displayed, so the checkbox's initial state is applied before any
    ''' toggle.
    ''' </summary>
    Private Sub Acc_Informe3D_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        refrescar()
    End Sub

    Private Sub añadirNombreDib_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles añadirNombreDib.CheckedChanged
        refrescar()
    End Sub
End Class
