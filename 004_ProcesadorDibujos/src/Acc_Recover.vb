Public Class Acc_Recover
    Public Sub refrescar()
        Text = "Recuperar dibujos dañados"
    End Sub
    ''' <summary>
    ''' Idiomas1 is created by InitializeComponent; assigning CaminoDialogo earlier would fail on
    ''' Nothing.
    ''' </summary>
    Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

        Idiomas1.CaminoDialogo = ProcesadorDibujos.Acc_DialogoArgumentos.sCadenaArgumentos.sRecuperarDialogo


    End Sub

End Class
