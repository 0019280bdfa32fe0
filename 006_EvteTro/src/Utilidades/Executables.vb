Namespace Utilidades
Public Class Executables
    Function CallEXE(ByVal exe As String, ByVal argumentos As String, Optional ByVal Esperar As Boolean = True)

        Dim aOldProg As Process

        ' A missing file returns False without starting anything.
        If My.Computer.FileSystem.FileExists(exe) Then

            aOldProg = Process.Start(exe, argumentos)

            ' With Esperar True, the caller blocks until the started process ends.
            If (Esperar = True) Then aOldProg.WaitForExit() 'detiene la ejecución del programa que llama hasta que realmente llegue a terminar por completo otro programa 
            If aOldProg IsNot Nothing Then aOldProg.Dispose()

        Else
            'error
            Return False

        End If
        Return True


    End Function

End Class
End Namespace
