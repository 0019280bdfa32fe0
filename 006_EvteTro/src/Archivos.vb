' Wraps the Win32 profile (INI) functions from kernel32 to read, write and delete sections and
' keys of an INI file. Every public entry point first passes the file name through
' ObtengoNombrearchivo, which may append the ARC00 resource as an extension. It then hands off to
' a private helper that calls the matching API. Listings come back as flat string arrays, which
' ConviertoDatos can fold into R_Datos pairs and getVariable can search by name. The two listing
' helpers share the bufferIni field as scratch space, so each call overwrites the previous
' contents.
Imports System.IO
Imports System.Reflection

Public Class Archivos
    Private bufferIni As String
    ''' <summary>
    ''' One name/value pair produced by ConviertoDatos; for section-name listings both fields hold
    ''' the same name.
    ''' </summary>
    Public Structure R_Datos
        Public dato As String
        Public valor As String
    End Structure
    Private Declare Function GetPrivateProfileSectionNames Lib "kernel32" Alias "GetPrivateProfileSectionNamesA" (ByVal lpszReturnBuffer As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    Private Declare Function GetPrivateProfileSection Lib "kernel32" Alias "GetPrivateProfileSectionA" (ByVal lpAppName As String, ByVal lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    Private Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    ''' <summary>
    ''' Same API as GetPrivateProfileString, but the key is declared as an Integer so that 0 reaches
    ''' the function as a null pointer.
    ''' </summary>
    Private Declare Function GetPrivateProfileStringClaves Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpAppName As String, ByVal lpKeyName As Integer, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    Private Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
    ''' <summary>
    ''' Passing 0 as lpString sends a null pointer, which makes the API delete the key; the next
    ''' declaration also nulls the key, which deletes the whole section.
    ''' </summary>
    Private Declare Function WritePrivateProfileStringBorraClave Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpString As Integer, ByVal lpFileName As String) As Integer
    Private Declare Function WritePrivateProfileStringBorraSeccion Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal lpAppName As String, ByVal lpKeyName As Integer, ByVal lpString As Integer, ByVal lpFileName As String) As Integer
    Private sinExtensionAdicional As Boolean = False
    Public Sub New(Optional ByVal _noAdicionalExtension As Boolean = False)
        sinExtensionAdicional = _noAdicionalExtension
    End Sub
    ''' <summary>
    ''' Linear, case-insensitive search through R_Datos-like items using late binding; returns the
    ''' value of the first match, or Nothing when no item matches.
    ''' </summary>
    Public Function getVariable(ByVal datos As Object, ByVal nombre As String) As String
        For Each c As Object In datos
            If UCase(nombre) = UCase(c.dato) Then
                Return c.Valor
            End If
        Next
    End Function
    ''' <summary>
    ''' The arguments given choose the read: no propiedad lists section names, propiedad alone lists
    ''' that section's key/value pairs, and propiedad plus clave reads one value. Any exception is
    ''' printed to the debug output and becomes Nothing.
    ''' </summary>
    Public Function Leer_propiedades(ByVal archivo As String, Optional ByVal propiedad As String = Nothing, Optional ByVal clave As String = Nothing, Optional ByVal Devuelve_Datos As Boolean = False) As Object
        Try
            ' Step size later handed to ConviertoDatos: 2 for alternating key/value arrays, 1 for
            ' section-name arrays.
            Dim dt As Integer = 2
            If archivo Is Nothing Then Return Nothing
            Dim Datos = Nothing
            archivo = ObtengoNombrearchivo(archivo)
            If propiedad Is Nothing Then
                Datos = Genero_listado_Keys(archivo)
                dt = 1
            Else
                If clave Is Nothing Then
                    Datos = Genero_listado_Propiedades(archivo, propiedad)
                Else
                    Datos = Leer_valor_clave(archivo, propiedad, clave)
                End If
            End If
            If Datos Is Nothing Then Return Nothing
            If Devuelve_Datos Then Datos = ConviertoDatos(Datos, dt)
            Return Datos
        Catch ex As Exception
            Debug.Print(ex.Message)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Nothing for clave reaches the API as a null key, which deletes the whole section; Nothing
    ''' for valor deletes just that key.
    ''' </summary>
    Public Function Escribir_propiedades(ByVal archivo As String, ByVal propiedad As String, Optional ByVal clave As String = Nothing, Optional ByVal valor As String = Nothing) As Boolean
        archivo = ObtengoNombrearchivo(archivo)
        Return Escribir_valor_clave(archivo, propiedad, clave, valor)
    End Function
    Public Function Eliminar_propiedades(ByVal archivo As String, ByVal propiedad As String, Optional ByVal clave As String = Nothing) As Boolean
        archivo = ObtengoNombrearchivo(archivo)
        If clave IsNot Nothing Then
            Eliminar_clave(archivo, propiedad, clave)
        Else
            Eliminar_seccion(archivo, propiedad)
        End If
        ' Returns True whatever the API reports, since the delete helpers discard their return
        ' codes.
        Return True
    End Function
    Public Function ConviertoDatos(ByVal datos As Object, Optional ByVal cantidad As Integer = 2) As Object
        Dim Res_Propiedades() As R_Datos = Nothing
        Dim dato, valor As String
        Try
            If datos IsNot Nothing Then
                Dim cont As Integer = 0
                ' Walks the flat array in steps of cantidad. With cantidad 2, {"a","1","b","2"}
                ' gives (a,1) and (b,2); with cantidad 1, {"S1","S2"} gives (S1,S1) and (S2,S2).
                ' With cantidad 2 and an odd element count, datos(i + 1) throws and the catch
                ' returns Nothing.
                For i As Integer = 0 To datos.Count - 1 Step cantidad
                    dato = datos(i)
                    If cantidad = 2 Then
                        valor = datos(i + 1)
                    Else
                        valor = dato
                    End If
                    ' Grows the array by one slot per pair; the result stays Nothing when datos is
                    ' Nothing or empty.
                    ReDim Preserve Res_Propiedades(cont)
                    Res_Propiedades(cont).dato = dato
                    Res_Propiedades(cont).valor = valor
                    cont += 1
                Next
            End If
        Catch ex As Exception
            Debug.Print(ex.Message)
            Return Nothing
        End Try
        Return Res_Propiedades
    End Function
    Private Function ObtengoNombrearchivo(ByVal e As String) As String
        Dim ss As String = e
        ' Unless the constructor flag is set, ARC00 is appended only when the upper-cased tail
        ' differs from it, so a name already ending in it is not extended twice.
        If sinExtensionAdicional = False Then
            ' Right takes the last five characters, or the whole name when it is shorter.
            If UCase(Right(e, 5)) <> My.Resources.ARC00 Then ss = e & My.Resources.ARC00 Else ss = e
        End If
        Return ss
    End Function
    Private Sub Eliminar_clave(ByVal nombre_del_archivo_ini As String, ByVal propiedad As String, Optional ByVal clave As String = "")
        ' An empty clave removes the whole section instead of a single key.
        If Len(clave) = 0 Then
            Dim lngReturnCode As Integer
            lngReturnCode = WritePrivateProfileStringBorraSeccion(propiedad, 0&, 0&, nombre_del_archivo_ini)
        Else
            Dim lngReturnCode As Integer
            lngReturnCode = WritePrivateProfileStringBorraClave(propiedad, clave, 0&, nombre_del_archivo_ini)
        End If
    End Sub
    Private Sub Eliminar_seccion(ByVal nombre_del_archivo_ini As String, ByVal propiedad As String)
        Dim lngReturnCode As Integer
        lngReturnCode = WritePrivateProfileStringBorraSeccion(propiedad, 0&, 0&, nombre_del_archivo_ini)
    End Sub
    Private Function Leer_valor_clave(ByVal nombre_del_archivo_ini As String, ByVal propiedad As String, ByVal clave As String, Optional ByVal valorDefault As String = "") As String
        Dim lngReturnCode As Integer
        Dim strReturnValue As String
        ' The API fills this 255-character buffer; longer values come back truncated.
        strReturnValue = New String(Char.MinValue, 255)
        lngReturnCode = GetPrivateProfileString(propiedad, clave, valorDefault, strReturnValue, Len(strReturnValue), nombre_del_archivo_ini)
        ' A count of 0 means the value was empty or the key or file was missing, so the default is
        ' returned.
        If lngReturnCode = 0 Then
            Return valorDefault
        Else
            ' The count excludes the terminating null, so Left strips the unused padding.
            Return Left(strReturnValue, lngReturnCode)
        End If
    End Function
    Private Function Escribir_valor_clave(ByVal nombre_del_archivo_ini As String, ByVal propiedad As String, ByVal clave As String, ByVal valor As String) As Boolean
        Dim lngReturnCode As Integer
        lngReturnCode = WritePrivateProfileString(propiedad, clave, valor, nombre_del_archivo_ini)
        Return lngReturnCode <> 0
    End Function
    Private Function Genero_listado_Propiedades(ByVal nombre_del_archivo_ini As String, ByVal propiedad As String) As String()
        Dim _T(0) As String
        Dim lngReturnCode As Integer
        ' The buffer receives the section as key=value strings separated by null characters.
        bufferIni = New String(Char.MinValue, 32767)
        lngReturnCode = GetPrivateProfileSection(propiedad, bufferIni, bufferIni.Length, nombre_del_archivo_ini)
        If lngReturnCode > 0 Then
            ' Drops the last counted character and any trailing whitespace before splitting.
            bufferIni = bufferIni.Substring(0, lngReturnCode - 1).TrimEnd()
            ' Splitting on both null and '=' yields a flat alternating list. For example, "a=1",
            ' null, "b=2" becomes {"a","1","b","2"}, which matches step 2 in ConviertoDatos.
            _T = bufferIni.Split(New Char() {vbNullChar, "="c})
        Else
            ' A missing or empty section gives Nothing, which Leer_propiedades passes straight
            ' back.
            _T = Nothing
        End If
        Return _T
    End Function
    Private Function Genero_listado_Keys(ByVal nombre_del_archivo_ini As String) As String()
        Dim _T(0) As String
        Dim lngReturnCode As Integer
        bufferIni = New String(Char.MinValue, 32767)
        ' Fills the buffer with every section name, separated by null characters.
        lngReturnCode = GetPrivateProfileSectionNames(bufferIni, bufferIni.Length, nombre_del_archivo_ini)
        If lngReturnCode > 0 Then
            bufferIni = bufferIni.Substring(0, lngReturnCode - 1).TrimEnd()
            _T = bufferIni.Split(vbNullChar)
        Else
            _T = Nothing
        End If
        Return _T
    End Function
    Private Shared Function ObtengoRutaAplicacion(Optional ByVal agregarCarpeta As Boolean = False) As String
        ' Uses the directory of the assembly that called this method; ARC01 is appended only on
        ' request, with no separator inserted.
        Dim ss As String = Path.GetDirectoryName(Assembly.GetCallingAssembly().Location)
        If agregarCarpeta Then ss = ss & My.Resources.ARC01
        Return ss
    End Function
End Class
