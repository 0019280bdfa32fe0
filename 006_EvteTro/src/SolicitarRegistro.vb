''' <summary>
''' Shows a registration-request dialog that records the option picked in an options panel and lets
''' the window close on OK only once an option exists and at least one of name, surname or company
''' is filled. Other top-bar buttons go straight to closing.
''' </summary>
Public Class SolicitarRegistro

#Region " Properties y Variables "
    ''' <summary>
    ''' Stays Nothing until the panel raises OpcionMarcada, which the OK check depends on.
    ''' </summary>
    Public QuePrograma As String = Nothing
    Public barraSuperior As BarraSuperior
#End Region

    Public Sub New()
        InitializeComponent()
        ' The language component and the top bar are both given this same file name.
        Dim p As String = "SolicitarRegistro.xml"
        Idiomas1.CaminoDialogo = p
        barraSuperior = New BarraSuperior(Me, p, BarraSuperior.tipoForm.Emergente, Nothing, True, True, Nothing)
    End Sub

#Region " Eventos del Panel de opciones "

    Private Sub PanelOpciones1_OpcionMarcada(ByVal path As String) Handles PanelOpciones1.OpcionMarcada
        QuePrograma = path
    End Sub

    Private Sub SolicitarRegistro_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        With PanelOpciones1
            ' The path is set before refresh so the refresh uses it.
            ._ARK_Path = "Ixsatec-Autodesk\Client_Centers"
            .refresh()
        End With
    End Sub

#End Region

#Region " Eventos de la BarraSuperior "

    Private Sub BarraEstado1_BotonPinchado(ByVal boton As BarraSuperior.BotonMarcado) Handles BarraEstado1.BotonPinchado
        If boton = barraSuperior.BotonMarcado.Ok Then
            If QuePrograma Is Nothing Then
                MsgBox(Idiomas1.msg(1, "No se ha indicado el Client Center en el que se registrará que la petición es de correo."), MsgBoxStyle.Critical, "Finalizar asistente")
                Return
            Else
                ' Blocks only when all three are empty; for example, filling just Empresa lets OK
                ' pass.
                If Nombre.Text = "" And Apellidos.Text = "" And Empresa.Text = "" Then
                    MsgBox(Idiomas1.msg(2, "Debe personalizar al menos uno de los campos inferiores para que la empresa pueda ponerse en contacto con Ud."), MsgBoxStyle.Critical, "No puede enviarse el comentario al servicio de asistencia")
                    Return
                End If
            End If
        End If
        'Cross buttons event.
        barraSuperior.CerrarVentana(boton, False, "")
    End Sub

#End Region

End Class
