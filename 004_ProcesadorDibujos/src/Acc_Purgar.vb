Public Class Acc_Purgar
    Public Sub refrescar()
        Text = "Purgar bloques y capas no utilizados"
    End Sub

    ''' <summary>
    ''' Idiomas1 exists only after InitializeComponent, so CaminoDialogo is assigned afterwards.
    ''' </summary>
    Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

        Idiomas1.CaminoDialogo = ProcesadorDibujos.Acc_DialogoArgumentos.sCadenaArgumentos.sCalcularDialogo
    End Sub
End Class
