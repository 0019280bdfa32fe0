' Decides whether a program may run. It first looks for the program's entry under a fixed registry
' key and checks its stored comment against a key computed from the program name and an embedded
' keyword. If that fails, it counts demo runs and shows a dialog that can lead to registration,
' after which the whole check repeats.
Imports EvteTro.Utilidades
Public Class ProteccionPlus

    Private protect As New MachineProtect

    Private __keyword As String = My.Resources.keyword  'keyword para calcular el identificador

    Public IdentificadorVersionDemo As String = Nothing

    ''' <summary>
    ''' Set to False on every check, so it stays False when the registered check passes, and only
    ''' the demo path can make it True.
    ''' </summary>
    Public isDemostracion As Boolean = True
    '------------------------------------------------------------------------------------------------------
    Public Function ChequeoProteccion(ByVal programa As String, ByVal idioma As String, Optional ByVal numEjecuciones As Integer = 15) As Boolean

        Dim protegido As Boolean = False
        Dim numEjec As Integer

        Try
            Dim clavep, identificador, TAG As String
            Dim reg As New RegWin(True)
            Dim valores As Object
            Dim item As Object

            TAG = Nothing

            clavep = "SOFTWARE\Sie-arkitectura\Protect\"

            valores = reg.Leo_lista_valores(clavep, False, False, True, True)
            For Each item In valores

                ' Matching is by substring, and the loop does not stop, so when several entries
                ' contain the name, the last one's TAG wins.
                If item.ToString.Contains(programa) Then
                    TAG = item.TAG
                End If

            Next

            If TAG IsNot Nothing Then
                identificador = reg.Leer_Valor(clavep & "\" & TAG, "Comentario", False, False)
                Dim clave As String
                clave = protect.CalculateKeys(programa, __keyword, Nothing)
                protegido = protect.CheckProteccion(identificador, clave)
            End If

        Catch ex As Exception
            ' Any registry or key failure counts as unregistered, so the demo path runs.
            protegido = False
        End Try

        '*************************************************************************
        ' El chequeo de la versión de demostración siempre lo ejecuto 
        ' a menos que la versión ya esté definitivamente registrada
        '*************************************************************************
        isDemostracion = False

        If protegido = False Then

            numEjec = protect.CheckVersionDemostracion(programa, numEjecuciones)
            IdentificadorVersionDemo = protect.IdentificadorVersionDemo

            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            'Mensaje de demostración
            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            Dim MensajeDemostracion As New MensajeRegistro
            Dim EstaDemoPermitida As Boolean = False

            With MensajeDemostracion
                .NumeroDisponible = numEjecuciones
                .NumeroEjecuciones = numEjec
                .Programa = programa.ToUpper

                ' With the default of 15 allowed runs, a count of 15 is still permitted but 16 is
                ' not.
                If numEjecuciones < numEjec Then
                    EstaDemoPermitida = False
                Else
                    EstaDemoPermitida = True
                End If

                .ShowDialog()
                isDemostracion = EstaDemoPermitida

                If .BarraSuperior.ElUltimoBotonMarcado = BarraSuperior.BotonMarcado.Ok Then
                    If .Registrar Then
                        Dim RegAplica = New RegistroAplicaciones
                        RegAplica.ShowDialog()
                        ' Re-checks after registration; if it is still unregistered, the demo
                        ' dialog appears again.
                        protegido = ChequeoProteccion(programa, idioma, numEjecuciones)
                    ElseIf EstaDemoPermitida Then
                        protegido = True
                    ElseIf .demostracion Then
                        protegido = True
                    Else
                        protegido = False
                    End If
                Else
                    ' Any button other than Ok refuses the run, even if demo runs remain.
                    protegido = False
                End If
            End With
        End If
        Return protegido
    End Function
End Class
