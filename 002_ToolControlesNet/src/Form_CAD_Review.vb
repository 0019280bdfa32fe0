''' <summary>
''' A dialog form that passes the parent of the application's startup folder to Idiomas1 and to a
''' new top bar. When the OK button is pressed, it copies formaVentanas._ARK_Valor into
''' FormatoVentanas and returns DialogResult.OK.
''' </summary>
Public Class Form_CAD_Review
    Public BarraSuperior As EvteTro.BarraSuperior
    ''' <summary>
    ''' Stays "HOR" unless OK is pressed.
    ''' </summary>
    Public FormatoVentanas As String = "HOR"

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Dim CaminoDialogo As String = System.IO.Directory.GetParent(Application.StartupPath).ToString()
        Me.Idiomas1.CaminoDialogo = CaminoDialogo

        BarraSuperior = New EvteTro.BarraSuperior(Me, CaminoDialogo, EvteTro.BarraSuperior.tipoForm.conjunto, Nothing, True, True, Nothing)
    End Sub

    Private Sub MakeForm()

    End Sub

    Private Sub BarraEstado1_BotonPinchado(ByVal e As EvteTro.BarraSuperior.BotonMarcado) Handles BarraEstado1.BotonPinchado
        ' Si hacemos clik en el boton OK retorna DialogResult = DialogResult.OK
        Me.BarraSuperior.CerrarVentana(e, False, "")
        If e = EvteTro.BarraSuperior.BotonMarcado.ok Then
            Me.FormatoVentanas = Me.formaVentanas._ARK_Valor
        End If
        If e = EvteTro.BarraSuperior.BotonMarcado.ok Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub Form_activa(ByVal e As Object, ByVal o As System.EventArgs) Handles MyBase.Shown
        Me.MakeForm()
    End Sub

End Class
