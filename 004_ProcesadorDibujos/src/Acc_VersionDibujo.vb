''' <summary>
''' Form that keeps its panel enabling and title in step with the Destino choice and the HacerCopia
''' check, recomputing both in refrescar when first shown and whenever a Destino option is marked.
''' </summary>
Public Class Acc_VersionDibujo
    Public Sub refrescar()
        ' Contains matches "D" anywhere in the selection string.
        PanelDirectorio.Enabled = _
            Destino._ARK_Valor.Contains("D")
        Panelcopia.Enabled = HacerCopia.Checked
        ' Assigning Text resets the title, so repeated calls never stack suffixes.
        Text = "Dibujo " & Version._ARK_Valor
        If HacerCopia.Checked Then
            Text &= " - dxf"
        End If
        If Destino._ARK_Valor.Contains("D") Then
            Text &= " - Path (" & NombreDirectorio.Text & ")"
        Else
            Text &= " - Path (Por defecto)"
        End If
    End Sub
    Private Sub Acc_VersionDibujo_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        refrescar()
    End Sub

    Private Sub Destino_OpcionMarcada(ByVal Opciones_Seleccionadas As String) Handles Destino.OpcionMarcada
        refrescar()
    End Sub


    Public Sub New()

        ' Llamada necesaria para el Diseñador.
        InitializeComponent()
        ' Set after InitializeComponent, which creates Idiomas1.
        Idiomas1.CaminoDialogo = "ProcesadorDibujos.DibData.DialogoAccionesDibujo.xml"

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

End Class
