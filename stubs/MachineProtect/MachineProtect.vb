' Stand-in for the machine-licence library MachineProtect, which ProteccionPlus (006 EvteTro) calls.
' The library that computed and checked registration keys is not in the sources, so here no key is ever
' accepted: CheckProteccion always answers "not registered". The trial count is real: each call of
' CheckVersionDemostracion adds one run of that program, kept per user in the registry
' (HKEY_CURRENT_USER\Software\MachineProtect\<IdentificadorVersionDemo>, value Ejecuciones).
Imports Microsoft.Win32
Imports System.Security.Cryptography
Imports System.Text

Namespace EvteTro.Utilidades
    Public Class MachineProtect

        Private Const RaizDemo As String = "Software\MachineProtect\"

        ''' <summary>Identifies the record of the last program whose trial runs were counted.</summary>
        Public IdentificadorVersionDemo As String = Nothing

        ''' <summary>A value computed from the arguments (hash of program, keyword and machine).</summary>
        Public Function CalculateKeys(ByVal programa As String, ByVal keyword As String, ByVal x As Object) As String
            Return Resumen(programa & "|" & keyword & "|" & Environment.MachineName)
        End Function

        ''' <summary>No key is accepted by this stand-in: the program is never registered.</summary>
        Public Function CheckProteccion(ByVal identificador As String, ByVal clave As String) As Boolean
            Return False
        End Function

        ''' <summary>Adds one trial run of the program for this user and returns the count so far.</summary>
        Public Function CheckVersionDemostracion(ByVal programa As String, ByVal maxEjecuciones As Integer) As Integer
            IdentificadorVersionDemo = Resumen(programa.ToUpper & "|" & Environment.UserName).Substring(0, 16)
            Using clave As RegistryKey = Registry.CurrentUser.CreateSubKey(RaizDemo & IdentificadorVersionDemo)
                Dim ejecuciones As Integer = CInt(clave.GetValue("Ejecuciones", 0)) + 1
                clave.SetValue("Ejecuciones", ejecuciones, RegistryValueKind.DWord)
                clave.SetValue("Programa", programa)
                Return ejecuciones
            End Using
        End Function

        Private Shared Function Resumen(ByVal texto As String) As String
            Using sha As SHA1 = SHA1.Create()
                Return BitConverter.ToString(sha.ComputeHash(Encoding.UTF8.GetBytes(texto))).Replace("-", "")
            End Using
        End Function

    End Class
End Namespace
