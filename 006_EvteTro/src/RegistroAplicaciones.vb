Imports EvteTro.Utilidades
''' <summary>
''' Registro de un programa: el usuario escribe el programa y su código de registro, que comprueba MachineProtect.
''' </summary>
Public Class RegistroAplicaciones

    Public barraSuperior As BarraSuperior

    Public Sub New()
        InitializeComponent()
        Dim p As String = "EvteTro\dialogos\RegistroAplicaciones"
        Idiomas1.CaminoDialogo = p
        barraSuperior = New BarraSuperior(Me, p, BarraSuperior.tipoForm.Emergente, Nothing, True, True, Nothing)
    End Sub

    Private Sub BarraEstado1_BotonPinchado(ByVal boton As BarraSuperior.BotonMarcado) Handles BarraEstado1.BotonPinchado
        If boton = BarraSuperior.BotonMarcado.Ok Then
            Dim protect As New MachineProtect
            Dim clave As String = protect.CalculateKeys(Programa.Text, My.Resources.keyword, Nothing)
            If Not protect.CheckProteccion(Codigo.Text, clave) Then
                MsgBox(Idiomas1.msg(1, "El código de registro no es válido para este programa."), MsgBoxStyle.Critical, Text)
                Return
            End If
            ' ProteccionPlus lee el código del valor "Comentario" de la clave del programa.
            Dim reg As New RegWin(True)
            reg.Escribir_Valor("SOFTWARE\Sie-arkitectura\Protect\" & Programa.Text, "Comentario", Codigo.Text, False, False, True)
        End If
        barraSuperior.CerrarVentana(boton, False, "")
    End Sub

End Class
