Option Strict On
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb


Namespace Utilidades
Public Class ArchivosRegistro
    ''' <summary>
    ''' Rewrites archivoReg in place without the Profiles key. Returns False if the file is missing
    ''' or a read fails.
    ''' </summary>
    Public Function QuitoClavesRegistro(ByVal archivoReg As String) As Boolean
        Dim existe = My.Computer.FileSystem.GetFileInfo(archivoReg)
        If existe.Exists = False Then
            Return False
        End If

        ' The copy is read while the original is truncated and rewritten. The fixed name means a
        ' leftover copy from an earlier run is overwritten.
        Dim NewFichero = existe.CopyTo(existe.DirectoryName & "\~estaEsUnaCopia.reg", True)

        Dim Remover = False
        Dim encod = System.Text.Encoding.Default
        'lee archivo original
        Dim sr As System.IO.StreamReader = Nothing
        Dim sw As System.IO.StreamWriter = Nothing
        Try
        sr = New System.IO.StreamReader(NewFichero.FullName, encod)
        'Write archivo Final
        sw = New System.IO.StreamWriter(archivoReg, False, encod)

        Do While Not sr.EndOfStream
            Dim registro As String = Nothing
            Try
                registro = sr.ReadLine
            Catch ex As Exception
                Debug.Print(ex.Message)
                sr.Close()
                sw.Close()
                Return False
            End Try
            registro = registro.Trim
            ' This runs before the Profiles test, so the Profiles header itself is dropped. Any
            ' later line with "[" ends the skip, including its own subkeys, so only the Profiles
            ' key's own values are removed.
            If Remover And registro.Contains("[") Then Remover = False

            'la guid y el tracknum son iguales en todos los AutoCAD y causan problemas, se quitan
            If registro = "[HKEY_CURRENT_USER\SOFTWARE\Autodesk\AutoCAD\R19.0\ACAD-1:409\Profiles]" Then
                Remover = True
            End If
            If Not Remover Then sw.WriteLine(registro)
        Loop
        sr.Close()
        sw.Close()
        NewFichero.Delete
        Return True
        Finally
            If sr IsNot Nothing Then sr.Close()
            ' Once the original is being rewritten, the copy is all that is left of it, so it stays.
            If sw Is Nothing Then NewFichero.Delete Else sw.Close()
        End Try
    End Function


End Class
End Namespace
