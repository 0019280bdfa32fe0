' Stores and retrieves named "alzados" grouped by type, in a store whose location comes from a
' registry value plus a type-specific section path, and reads titles, column lists and
' descriptions from other registry keys through RegWin. Every store call rebuilds that location
' with NombreAlmacen and passes it to Archivos, where each alzado is a section of key/value pairs.
' LeoAlzadosAlmacen reads one named section or every section, turns each into a DatosAlzado
' through CreoDatosAlzado and collects them in a SortedDictionary keyed by name.
' GuardoAlzadoAlmacen writes a DatosAlzado back one key at a time.
Option Strict Off
Option Explicit On

Namespace Utilidades
Public Class Carpinterias

    Public IDAlzadoPrograma As Object = "IDAlzadoPrograma"

    Function NombreAlmacen(ByVal tipo As String) As String
        ' The result is the ModelosADO registry value, a "?", this path and a closing "?"; for
        ' tipo "Puerta" and a stored value M it gives "M?\Armario\Puerta\Alzados?".
        Dim ID As String = "\Armario\" & tipo & "\Alzados"
        Dim ModelosADO As String
        Dim WinRg As New RegWin(True)


        ModelosADO = WinRg.Leer_Valor("HKEY_CURRENT_USER\Caldato", "ModelosADO", False, False)

        Return ModelosADO & "?" & ID & "?"

    End Function

    Public Function GetTitulo(ByVal CodigoID As String) As String
        Dim WinRg As New RegWin(True)

        GetTitulo = WinRg.Leer_Valor("HKEY_CURRENT_USER\Caldato", CodigoID, False, False)
        ' Turns a missing value into "" so callers always get a String.
        If GetTitulo Is Nothing Then GetTitulo = ""
    End Function

    Sub EliminarAlzado(ByVal tipo As String, ByVal nombre As String)
        Dim ADO As New Archivos(False)
        ADO.Eliminar_propiedades(NombreAlmacen(tipo), nombre, Nothing)


    End Sub

    Function GetColumnasAlzados()
        Dim WinRg As New RegWin(True)

        GetColumnasAlzados = WinRg.Leo_lista_valores("HKEY_CURRENT_USER\Caldato_Alzados", False, False, True, False)

    End Function
    ''' <summary>
    ''' True exactly when reading the named section returns something other than Nothing.
    ''' </summary>
    Function ExisteAlzado(ByVal tipo As String, ByVal nombre As String)
        Dim ADO As New Archivos(False)
        Dim datos
        datos = ADO.Leer_propiedades(NombreAlmacen(tipo), nombre, Nothing, True)
        If datos IsNot Nothing Then
            ExisteAlzado = True
        Else
            ExisteAlzado = False
        End If

    End Function

    ''' <summary>
    ''' A structure, so copies are separate values, but every copy points to the same dictionary.
    ''' </summary>
    Public Structure DatosAlzado
        Public nombre As String
        Public datos As Dictionary(Of String, String)
    End Structure

    ''' <summary>
    ''' Returns True only after every pair has been written; any exception, including a Nothing
    ''' dictionary, gives False, and writes already made before it are not undone.
    ''' </summary>
    Public Function GuardoAlzadoAlmacen(ByVal tipo As String, ByVal dato As DatosAlzado)
        Try
            Dim ADO As New Archivos(False)

            Dim nombre = dato.nombre
            Dim claves = dato.datos.Keys

            For Each clave As String In claves
                Dim valor

                valor = dato.datos.Item(clave)
                ' NombreAlmacen reads the registry again for every key written.
                ADO.Escribir_propiedades(NombreAlmacen(tipo), nombre, clave, valor)
            Next
        Catch ex As Exception
            Debug.Print(ex.Message)
            Return False

        End Try
        Return True
    End Function
    ''' <summary>
    ''' Matches modelo against each entry's DeObjeto ignoring case; the first match wins, and "" is
    ''' returned when nothing matches or the list is Nothing.
    ''' </summary>
    Function GetDescripcionCarpinteria(ByVal tipo As String, ByVal modelo As String) As String
        Dim datos
        Dim fila
        GetDescripcionCarpinteria = ""
        Dim winrg As New RegWin(True)

        ' The type is appended straight after "Caldato_Data" with no separator.
        datos = winrg.Leo_lista_valores("HKEY_CURRENT_USER\Caldato_Data" & tipo & "", False, False, True, False)
        If datos IsNot Nothing Then
            For Each fila In datos
                If UCase(fila.DeObjeto) = UCase(modelo) Then
                    GetDescripcionCarpinteria = fila.DescripcionObjeto
                    Exit Function
                End If
            Next
        End If



    End Function

    Function LeoAlzadosAlmacen(ByVal tipo As String, Optional ByVal nombre As String = Nothing) As Object
        Dim i As Integer
        Dim datos
        Dim listaAlzados As SortedDictionary(Of String, DatosAlzado) = New SortedDictionary(Of String, DatosAlzado)
        Dim alzadosADO As RegWin = New RegWin(True)
        Dim almacen As Object = NombreAlmacen(tipo)
        Dim bd As New Archivos(False)

        If nombre IsNot Nothing Then
            'Para un nombre buscado
            datos = bd.Leer_propiedades(almacen, nombre, Nothing, True)
            If datos IsNot Nothing Then
                Dim alzado = CreoDatosAlzado(datos, nombre)
                listaAlzados.Add(nombre, alzado)
            End If

        Else
            'para todos
            datos = bd.Leer_propiedades(almacen, Nothing, Nothing, True)
            If datos IsNot Nothing Then
                For i = 0 To UBound(datos)
                    Dim datoNombre As String = datos(i).nombreSeccion
                    Dim data As Object = bd.Leer_propiedades(almacen, datoNombre, Nothing, True)
                    If data IsNot Nothing Then
                        Dim alzado = CreoDatosAlzado(data, datoNombre)
                        listaAlzados.Add(datoNombre, alzado)
                    End If
                Next
            End If
        End If

        ' An empty result comes back as Nothing, not as an empty dictionary, so callers must test
        ' for Nothing.
        If listaAlzados.Count = 0 Then
            Return Nothing
        End If
        Return listaAlzados
    End Function

    Private Function CreoDatosAlzado(ByVal datos As Object, ByVal nombre As String) As DatosAlzado
        Dim alzado As New DatosAlzado
        alzado.nombre = nombre
        alzado.datos = New Dictionary(Of String, String)
        For i = 0 To UBound(datos)
            ' Dictionary.Add throws on a repeated clave within one section.
            alzado.datos.Add(datos(i).clave, datos(i).valor)
        Next

        Return alzado
    End Function


End Class
End Namespace
