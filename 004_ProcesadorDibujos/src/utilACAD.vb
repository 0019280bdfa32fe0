' Drives a CAD application through late-bound COM. It maps version numbers through a dictionary
' filled by the constructor, reads the installed and current versions from the registry, reads a
' drawing's version signature from its first six characters, and starts or attaches to the
' application. OpenDocumento checks two lock conditions before it opens a drawing. SendComando can
' load startup LISP files before it sends a command, and it waits for the application to become
' idle after each send. Progress and errors go to an optional Informando report, so callers may
' pass Nothing.
Imports System.IO
Imports EvteTro
Public Class UtilACAD


#Region "Variables"
    ''' <summary>
    ''' Share mode passed to _lopen so that the open fails if any other process already holds the
    ''' file.
    ''' </summary>
    Const OF_SHARE_EXCLUSIVE As Integer = &H10

    ''' <summary>
    ''' Legacy kernel32 open, which returns -1 on failure; the error code is then read from
    ''' Err.LastDllError.
    ''' </summary>
    Private Declare Function _lopen Lib "kernel32" (ByVal p0 As String, ByVal p1 As Integer) As Integer

    Private Declare Function _lclose Lib "kernel32" (ByVal p0 As Integer) As Integer

    ''' <summary>
    ''' Maps a bare major version such as "17" to its tag "R17". The constructor fills it, and
    ''' ComprueboVersiones, AutoCADActual and ListaAutoCADInstalados read it; unknown keys are
    ''' handled separately by each of them.
    ''' </summary>
    Private _DicVersionExt As Dictionary(Of String, String)

#End Region


    Public Sub New()

        _DicVersionExt = New Dictionary(Of String, String)
        With _DicVersionExt
            .Add("14", "R14")
            .Add("15", "R15")
            .Add("16", "R16")
            .Add("17", "R17")
            .Add("18", "R18")
            .Add("19", "R19")
            .Add("20", "R20")
        End With
    End Sub


#Region "metodos para trabajar con versiones de AUTOCAD"


    ''' <summary>
    ''' True when the file version is not newer than the application version. Example: VersionAcad
    ''' "17" maps to "R17", Substring(1) gives "17", and versionArchivo "16" gives 16 &lt;= 17, so
    ''' True. "18" gives False. An unmapped VersionAcad such as "21" gives False, and a non-numeric
    ''' versionArchivo makes CInt throw, which also gives False.
    ''' </summary>
    Public Function ComprueboVersiones(ByVal versionArchivo As String, ByVal VersionAcad As String) As Boolean

        Try
            If _DicVersionExt.ContainsKey(VersionAcad) Then
                VersionAcad = _DicVersionExt(VersionAcad).Substring(1)
                If CInt(versionArchivo) <= CInt(VersionAcad) Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns a label for the drawing's six-character header signature. It returns "" when the
    ''' file can't be opened, when it is shorter than six characters (Substring throws) or when the
    ''' signature is not listed below.
    ''' </summary>
    Public Function GetVersionACAD(ByVal nombre As String) As String
        Try

            Dim archivo As New FileStream(nombre, FileMode.Open, FileAccess.Read)
            Dim dat As New StreamReader(archivo)
            Dim sr As String
            Try
                ' The whole file is read only to take its first six characters.
                sr = dat.ReadToEnd
                sr = sr.Substring(0, 6)
            Finally
                dat.Close()
            End Try

            Select Case sr
                Case "AC1004"
                    Return "VERSION_9"
                Case "AC1006"
                    Return "VERSION_10"
                Case "AC1009"
                    Return "VERSION_12"
                Case "AC1012"
                    Return "VERSION_13"
                Case "AC1014"
                    Return "VERSION_14"
                Case "AC1015"
                    Return "2000"
                Case "AC1018"
                    Return "2004"
                Case "AC1021"
                    Return "2007"
                Case "AC1023"
                    Return "2014"
                Case "AC1024"
                    Return "2010"
                Case "AC1027"
                    Return "2013"
            End Select
        Catch ex As Exception
        End Try

        Return ""
    End Function

    ''' <summary>
    ''' Late-bound call; exceptions from quit propagate, and otherwise the result is always True.
    ''' </summary>
    Public Function CerrarAutoCAD(ByVal acad As Object) As Boolean
        acad.quit()
        Return True
    End Function

    ''' <summary>
    ''' Works only when version starts with "v". For example, "v19" becomes the fixed ProgID prefix
    ''' followed by "19", with the marker token removed. Any other value returns Nothing without
    ''' touching COM. On total failure the function returns the Boolean False, not Nothing, so
    ''' callers must check for both.
    ''' </summary>
    Public Function GetAutoCADBricsCAD(ByVal SegundoPlano As Boolean, ByVal AbrirAcadSiempre As Boolean, ByVal version As String, Optional ByVal informe As Informando = Nothing) As Object
        Dim objApp As Object = Nothing
        If version.StartsWith("v") Then
            version = "AutoCAD.Application." + version.Substring(1)
            version = version.Replace("_BRICSCAD_", "")
            Dim nodoAyudas As ListViewItem
            Dim claveAyu As String = "Seleccion de BRICSCAD"
            nodoAyudas = Nothing
            If informe IsNot Nothing Then
                nodoAyudas = informe.AñadoLineaInfome(Nothing, Nothing, claveAyu, "Seleccion de CAD a utilizar version : " + version, Nothing)
            End If
            ' With AbrirAcadSiempre a new instance is always created; otherwise it attaches to a
            ' running instance, and if none exists the fallback below creates one.
            Try
                If AbrirAcadSiempre Then
                    objApp = CreateObject(version)
                Else
                    objApp = GetObject(, version)

                End If

            Catch ex2 As Exception
                'si no encuentro ninguna de las dos acaba el proeceso 
                Try
                    objApp = CreateObject(version)
                Catch ex3 As Exception
                    If informe IsNot Nothing Then
                        informe.AñadoLineaInfome(Nothing, Nothing, claveAyu, "ERROR al seleccionar la version de AutoCAD o BRICSCAD : Resultado de la seleccion : " + ex3.Message.ToString + " ", Nothing)
                    End If
                    Return False
                End Try
            End Try
            If objApp IsNot Nothing Then
                If informe IsNot Nothing Then
                    informe.AñadoLineaInfome(Nothing, Nothing, claveAyu, "Seleccion de CAD a utilizar version CARGADO CORRECTAMENTE", nodoAyudas)
                End If
                ' Visibility is set only when an object was obtained, and SegundoPlano hides the
                ' window for background processing.
                If SegundoPlano Then
                    objApp.Visible = False
                Else
                    objApp.Visible = True
                End If
            End If
        End If
        Return objApp
    End Function
    ''' <summary>
    ''' Reads CurVer and returns its tag, such as "R17" for "17". A value that is not an exact
    ''' dictionary key, or a missing value, gives Nothing.
    ''' </summary>
    Public Function AutoCADActual() As String

        Dim regiwin As RegWin
        AutoCADActual = Nothing
        regiwin = New RegWin(False)

        AutoCADActual = regiwin.Leer_Valor("Software\Autodesk\AutoCAD", "CurVer", True, False)

        If Not AutoCADActual Is Nothing Then
            If _DicVersionExt.ContainsKey(AutoCADActual) Then
                Return _DicVersionExt(AutoCADActual)
            End If
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Builds a map from each registry subkey name to a display label. The label is a fixed prefix
    ''' plus the mapped tag, or plain "R" for unknown versions. Duplicate keys are skipped, and any
    ''' exception returns Nothing instead of a partial map.
    ''' </summary>
    Public Function ListaAutoCADInstalados() As Dictionary(Of String, String)
        Dim htKeys As New Dictionary(Of String, String)
        Dim clave As String
        Try


            Dim regiwin As New RegWin(False)

            clave = "Software\Autodesk\AutoCAD"
            'recupera la cesta de claves de autodesk
            Dim lista As Object
            lista = regiwin.Leo_lista_valores(clave, True, False, True, True)

            If Not lista Is Nothing Then
                Dim itmver As Object
                Dim version, vcad As String
                For Each itmver In lista

                    version = itmver.Key
                    vcad = "R"
                    If _DicVersionExt.ContainsKey(version) Then
                        vcad = _DicVersionExt(version)
                    End If
                    vcad = "AutoCAD " + vcad

                    If Not htKeys.ContainsKey(version) Then
                        htKeys.Add(version, vcad)
                    End If

                Next

            End If
        Catch ex As Exception
            Return Nothing
        End Try
        Return htKeys
    End Function


#End Region


    ''' <summary>
    ''' When CargaLSP is set and the registry path exists, it sends two LISP loads before the
    ''' command. A failure of either load is only reported, so the command is still sent. It returns
    ''' False only when reading the registry or sending the final command throws.
    ''' </summary>
    Public Function SendComando(ByVal comando As String, ByVal doc As Object, Optional ByVal CargaLSP As Boolean = True, Optional ByVal informe As Informando = Nothing) As Boolean


        Try

            Dim nombrelpath As String
            Dim regiwinActu As RegWin
            Dim rutaInicio As String
            Dim rutaReset As String

            'cargo la rutina lisp
            If (CargaLSP) Then
                regiwinActu = New RegWin(True)
                nombrelpath = regiwinActu.Leer_Valor("Software\DALVALIO", "TO_LISP", False, False)

                If Not nombrelpath Is Nothing Then


                    ' Example: "C:\X\TOOL" becomes "C:\X\TOLS\". Every occurrence of "TOOL" is
                    ' replaced, not only the last folder.
                    rutaInicio = nombrelpath.Replace("TOOL", "TOLS") + "\"

                    Try
                        'CAMBIO EL DIRECTORIO DE TRABAJO Y CARGO EL LISP DE INICIO
                        doc.SendCommand("(setvar ""dwgprefix"" """ + rutaInicio + """)" + vbCr + "(load """ + rutaInicio + "ARKIINI.LSP"")" + vbCr)
                        ' Busy-waits without pumping messages until the application reports it is
                        ' idle, so the reset load below starts only after this load finishes.
                        While Not doc.Application.GetAcadState.IsQuiescent
                        End While

                    Catch ex As Exception
                        If informe IsNot Nothing Then
                            informe.AñadoLineaInfome(Nothing, Nothing, "LS", "error al resetear la instalacion la instalacion " + ex.Message.ToString, Nothing)

                        End If
                    End Try

                    Try
                        rutaReset = nombrelpath.Replace("TOOL", "TOLS") + "\"
                        doc.SendCommand("(setvar ""dwgprefix"" """ + rutaReset + """)" + vbCr + "(load """ + rutaReset + "ARKIRESETMIPATH.LSP"")" + vbCr)
                        While Not doc.Application.GetAcadState.IsQuiescent
                        End While

                    Catch ex As Exception
                        If informe IsNot Nothing Then
                            informe.AñadoLineaInfome(Nothing, Nothing, "LSPS", "error al resetear la instalacion la instalacion " + ex.Message.ToString, Nothing)

                        End If
                    End Try
                End If


            End If


            doc.SendCommand(comando)
            ' This wait pumps Windows messages, so the caller's UI keeps repainting while the
            ' command runs.
            While Not doc.Application.GetAcadState.IsQuiescent
                Application.DoEvents()
            End While

            Return True
        Catch ex As Exception
            If informe IsNot Nothing Then

                informe.AñadoLineaInfome(Nothing, Nothing, "LSPS", "error al cargar las rutinas LISP :" + ex.Message.ToString, Nothing)
            End If
            Return False
        End Try


    End Function


    ''' <summary>
    ''' Opens the drawing read-write only when neither lock check fires. If either fires, the reason
    ''' is logged and Nothing is returned, as it is on an exception.
    ''' </summary>
    Public Function OpenDocumento(ByVal acad As Object, ByVal archivo As String, Optional ByVal informe As Informando = Nothing) As Object

        Dim objDoc As Object = Nothing
        Dim objinfo As System.IO.FileInfo
        Dim clave As String
        objinfo = My.Computer.FileSystem.GetFileInfo(archivo)

        clave = "Cargando : " + objinfo.Name

        Dim ayudas As ListViewItem = Nothing
        If informe IsNot Nothing Then
            ayudas = informe.AñadoLineaInfome(Nothing, Nothing, clave, "Cargo el archivo de dibujo", Nothing)
        End If
        Try
            ' The folder check runs first; the exclusive-open probe runs only when no lock marker
            ' file is found.
            If Not ArchivoCorporativoLocked(archivo) Then
                If Not ArchivoCorporativoUnlocker(archivo) Then
                    objDoc = acad.documents.Open(archivo, False)
                Else
                    If informe IsNot Nothing Then
                        informe.AñadoLineaInfome(Nothing, Nothing, clave, "El archivo dibujo ya esta abierto y con PASSWORD", Nothing)

                    End If
                End If
            Else
                If informe IsNot Nothing Then
                    informe.AñadoLineaInfome(Nothing, Nothing, clave, "El archivo dibujo esta abierto SIN PASSWORD, lo tengo que cerrar y abrir", Nothing)

                End If

            End If
        Catch ex As Exception
            If informe IsNot Nothing Then
                informe.AñadoLineaInfome(Nothing, Nothing, clave, "ERROR al cargar el archivo dibujo", Nothing)

            End If
            Return Nothing
        End Try
        ' The And operator evaluates both operands; neither has side effects, so the result
        ' matches AndAlso.
        If objDoc IsNot Nothing And informe IsNot Nothing Then
            informe.AñadoLineaInfome(Nothing, Nothing, clave, "Dibujo correctamente cargado", ayudas)
        End If

        Return objDoc


    End Function


    ''' <summary>
    ''' True only when the exclusive open fails with error 32, the Windows sharing violation. A
    ''' missing file or any other error gives False, so OpenDocumento still attempts the open.
    ''' </summary>
    Private Function ArchivoCorporativoUnlocker(ByVal e As String) As Boolean
        Dim ss As Integer = -1

        ss = _lopen(e, OF_SHARE_EXCLUSIVE)

        Dim codError As Long
        If ss = -1 Then
            codError = Err.LastDllError
        Else
            ' A successful probe must release its handle at once, or the probe itself would lock
            ' the file against the open that follows.
            _lclose(ss)
        End If

        Return (ss = -1) And (codError = 32)

    End Function

    ''' <summary>
    ''' True when a hidden file matching "~~WRL*.BAK" exists in the drawing's folder. Any such file
    ''' blocks every drawing in that folder, not only this one.
    ''' </summary>
    Private Function ArchivoCorporativoLocked(ByVal e As String) As Boolean
        Dim NomarcSP As Integer
        Dim caracter As String
        Dim q As String
        Dim i As Integer
        Dim file_num As Integer
        Dim Longitud As Integer
        Dim ufi As String = Nothing
        Dim resto(2) As String


        Longitud = Len(e)
        ' Scans backwards to the last backslash and keeps the folder including it. Example:
        ' "C:\a\b.dwg" gives "C:\a\".
        For i = Longitud To 1 Step -1
            caracter = Mid(e, i, 1)
            If caracter = "\" Then
                NomarcSP = i
                ufi = Left(e, NomarcSP)
                Exit For
            End If
        Next i

        ' With no backslash, ufi is still Nothing and concatenation yields just the pattern, so
        ' Dir searches the current directory.
        ufi = ufi + "~~WRL*.BAK"

        q = Dir(ufi, FileAttribute.Hidden)

        If q > "" Then
            file_num = FreeFile()
            Return True
        Else
            Return False

        End If

    End Function

    Public Function GetAutoCADInstalados() As Object

    End Function
End Class
