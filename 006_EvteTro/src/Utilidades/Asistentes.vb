Namespace Utilidades
''' <summary>
''' Esta clase crea funciones para mostrar los asistentes de Arkitectura 3D
''' </summary>
Public Class Asistentes

    ''' <summary>
    ''' ShowAsistente : Llamado al Asistente indicado
    ''' </summary>
    ''' <param name="Id">Identificador del ID que deseamos lanzar</param>
    Public Sub ShowAsistente(ByVal Id As String)
        Dim ficheroejecutable As String
        Dim myReg As New RegWin(True)
        ficheroejecutable = myReg.Leer_Valor("SOFTWARE\Arquitectura 3D", "Directorio", False, False) 'miro donde está el directorio de instalación del asistente
        Dim comandoEjecutable As String
        ' The wizard only runs when this per-Id "Asistente" value is "1".
        comandoEjecutable = myReg.Leer_Valor("SOFTWARE\Arquitectura 3D\parametros\SiempreA1" + Id, "Asistente", False, False)

        If comandoEjecutable = "1" Then
            ' Example: Id "5" sends "$ ShowModalView5$". The call blocks until Asistente.exe
            ' exits.
            Dim proceso As Process = System.Diagnostics.Process.Start(ficheroejecutable + "\Asistente.exe", "$ ShowModalView" + Id + "$")
            proceso.WaitForExit()
            proceso.Dispose()
        End If
    End Sub

End Class
End Namespace
