Imports VB = Microsoft.VisualBasic
Namespace Utilidades
Public Class Chequeo

    Dim Reg As New RegWin(True)
    Dim NombreProg = Reg.NombrePrograma
    Dim Path As String = "Perfil_"
    Dim VersionOC As Boolean = True

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Sets Path and VersionOC, which CreoClaveAutoCad reads later. A direct call to
    ''' CreoPerfilAutoCAD without this uses "Perfil_" and the Default profile.
    ''' </summary>
    Public Sub CreoPerfilEnTodosAutoCAD(Optional ByVal comprobar As Boolean = False)

        Dim ACad As New AutoCAD()
        Dim strAux As String = Nothing
        Dim Bricscad = ACad.GetAutoCADBricsCAD(strAux)

        Select Case Bricscad
            Case "BricsCAD"
                VersionOC = False
                Me.Path = "ModuloIC_PerfilBricsCAD_"
            Case "Nebocad"
                VersionOC = False
                Me.Path = "ModuloIC_PerfilNebocad_"
            Case Else
                VersionOC = True
        End Select

        Dim RegComun = New RegWin(False)

        Dim listAutoCAD = RegComun.Leo_lista_valores(Me.Path, True, False, False, True)
        If Not listAutoCAD Is Nothing Then
            For Each AutoCADReg As String In listAutoCAD
                Me.CreoPerfilAutoCAD(AutoCADReg, comprobar, Bricscad)
            Next
        End If

    End Sub

    Public Sub CreoPerfilAutoCAD(ByVal Version As String, ByVal comprobar As Boolean, ByVal programa As String)
        Dim Reg As New RegWin(False)
        Dim VersionPrograma = Reg.NombrePrograma
        Dim Perfil As String = ""

        Dim program = Me.Path & "\" & Version
        Dim VerReal As String
        Dim VerAC As String
        Dim exec As String
        Dim ExisteAutoCAD As String
        Dim ch As String

        Dim listado As Object = Reg.Leo_lista_valores(program, True, False, False, True)
        If IsNothing(listado) Then
            Exit Sub
        End If

        For Each ch In listado
            VerReal = Nothing

            ' For AutoCAD, every entry reads the same key. Other programs read a command subkey
            ' per entry.
            If programa = "AutoCAD" Then
                VerReal = program & "\shell\Abrir con"
            Else
                VerReal = program & "\shell\Abrir con\" & ch & "\command"
            End If

            ' The outer For Each keeps its original enumerator, so reassigning listado does not
            ' change which entries it visits.
            listado = Reg.Leo_lista_valores(VerReal, True, False, True, True)
            If Not listado Is Nothing Then
                VerAC = CStr(listado(0).Clave_nombre)
                exec = Reg.Leer_Valor(VerReal, "", True, False)

                ' Picks the entry whose name matches the default value, ignoring case. Without a
                ' default value it takes the first entry.
                For Each jsvar As Object In listado
                    ch = CStr(jsvar.Clave_nombre)
                    ExisteAutoCAD = CStr(jsvar.Valor)
                    If Not exec Is Nothing Then
                        If ch.ToUpper() = exec.ToUpper() Then
                            VerAC = ch
                        End If
                    Else
                        VerAC = ch
                        Exit For
                    End If
                Next

                ' An entry named DESCONOCIDO falls back to the second entry when one exists.
                If VerAC.ToUpper() = "DESCONOCIDO" And UBound(listado) >= 1 Then
                    VerAC = CStr(listado(1).Clave_nombre)
                End If

                Dim ok = Me.ChequeoSiExisteAutocad(VerReal, VerAC, CStr(NombreProg))

                ' With comprobar False the key is written even if the copy failed or already
                ' existed.
                If ok Or comprobar = False Then
                    Me.CreoClaveAutoCad(VerReal & "\HardareID" & NombreProg, VersionPrograma)
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' There is no Return, so this always yields False.
    ''' </summary>
    Private Function CreoClaveAutoCad(ByVal clave As String, ByVal entrada_actual As String) As Boolean
        Dim eValor As String
        Dim myReg As New RegWin(False)

        'primer nivel
        eValor = myReg.Leer_Valor("CLAVE_PROGRAMA", "NOMBRE_VALOR", False, False)

        Dim res As String = Nothing
        Dim newvalor As String

        If VersionOC Then
            res = myReg.Leer_Valor(clave & "\Default", "", True, False)
        Else
            res = myReg.Leer_Valor(clave & "\Nebocad", "", True, False)
        End If

        If Not res Is Nothing Then
            ' The Contains test stops repeated runs from prefixing again. Example: eValor "A"
            ' gives "A|A|A|A|".
            newvalor = eValor & "|" & eValor & "|" & eValor & "|" & eValor & "|"
            If Not res.Contains(newvalor) Then
                newvalor = newvalor & res

                If VersionOC Then
                    myReg.Escribir_Valor(clave & "\Default", "", newvalor, True, False, True)
                Else
                    myReg.Escribir_Valor(clave & "\Nebocad", "", newvalor, True, False, True)
                End If
            End If

        End If
    End Function

    ''' <summary>
    ''' Returns False when the target key already exists. Otherwise it returns the result of the
    ''' copy.
    ''' </summary>
    Private Function ChequeoSiExisteAutocad(ByVal clave_programa As String, ByVal autocad As String, ByVal Version_Prog As String) As Boolean
        Dim Reg As New RegWin(False)
        Dim repetido As Object = Reg.Leo_lista_valores(clave_programa & "\" & Version_Prog, True, False, False, True)
        If Not repetido Is Nothing Then Return False

        Return Reg.Copiar_clave(clave_programa & "\shell\Abrir con\" & autocad, clave_programa & "\" & Version_Prog, True, True)

    End Function

End Class
End Namespace
