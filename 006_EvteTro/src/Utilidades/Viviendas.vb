' Copies a list of names between the registry key Ctes_ConstructorV and the "Dir" section of
' SoldanorCtes.ini in the given folder; Escribir True copies registry to INI, False copies INI to
' registry. Either way the target is cleared first, then each name is written as both key and
' value.
Namespace Utilidades
Public Class Viviendas

    Sub Leo_Escribo_Ini(ByVal direct As String, Optional ByVal Escribir As Boolean = False)
        Dim claveConceptos As String = "Ctes_ConstructorV"
        Dim ContextoV As String


        ' Only a path ending in "OBRA" gets a backslash added, so "C:\X\OBRA" gives
        ' "C:\X\OBRA\SoldanorCtes.ini"; any other path is joined to the file name as given.
        If direct.EndsWith("OBRA") Then direct = direct & "\"
        ContextoV = direct & "SoldanorCtes.ini"

        Dim ini As New Archivos(False)
        Dim objRegistro As New RegWin(True)

        Dim conceptos
        Dim elemento
        Dim concepto As String

        If Escribir Then
            conceptos = objRegistro.Leo_lista_valores(claveConceptos, False, False, True, True)


            ini.Eliminar_propiedades(ContextoV, "Dir", Nothing)

            If conceptos IsNot Nothing Then

                For Each elemento In conceptos

                    concepto = elemento.NombreClave
                    ini.Escribir_propiedades(ContextoV, "Dir", concepto, concepto)
                Next

            End If
        Else
            conceptos = ini.Leer_propiedades(ContextoV, "Dir", Nothing, True)

            objRegistro.Borro_lista_claves(claveConceptos, Nothing, False)
            If conceptos IsNot Nothing Then

                For Each elemento In conceptos
                    concepto = elemento.nombreClave
                    objRegistro.Escribir_Valor(claveConceptos & "\" & concepto, concepto, concepto, False, False, True)
                Next

            End If

        End If


    End Sub
End Class
End Namespace
