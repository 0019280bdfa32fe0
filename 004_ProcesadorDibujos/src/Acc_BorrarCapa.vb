Public Class Acc_BorrarCapa
    ''' <summary>
    ''' Rebuilds the title on each call, so repeated calls never stack suffixes.
    ''' </summary>
    Public Sub refrescar()
        Me.Text = "Borrar capa " & Capas.Text
        If Purgar.Checked Then
            Me.Text = Me.Text + " y capa purga"
        End If
    End Sub

    Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Idiomas1.CaminoDialogo = "ARQUITECTURA>Acc_CapaBorrar"
    End Sub
End Class
