' AutoCAD plug-in class that exposes several LISP functions and one command to drawings. A LISP
' caller can drive a single shared progress meter, delete a registry key under the current user,
' and launch an external program with AutoCAD's main window handle recorded in the registry
' beforehand. The Sombreados command builds a palette set around a Tramas control on first use and
' keeps both in fields. Convertir_Degradado relies on that control, so it only works after
' Sombreados has run in the same class instance.
Imports Autodesk.AutoCAD.BoundaryRepresentation
Imports acadApp = Autodesk.AutoCAD.ApplicationServices.Application
Imports Autodesk.AutoCAD.Runtime
Imports Autodesk.AutoCAD.EditorInput
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.Geometry
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports System.IO
Imports System.Math
Imports System.Diagnostics


Public Class ARClass

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '**************************************************************************************
    '** Paletas cargadas **********************************************************************
    '**************************************************************************************
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    Private Declare Function SetForegroundWindow Lib "USER32" (ByVal p0 As Long) As Long

    Private Declare Function SetFocus Lib "USER32" (ByVal p0 As IntPtr) As Object

    ''' <summary>
    ''' Created lazily by Sombreados and kept afterwards, so later calls only make the same palette
    ''' set visible again.
    ''' </summary>
    Public myPaletteTramas As Autodesk.AutoCAD.Windows.PaletteSet
    ''' <summary>
    ''' Stays Nothing until Sombreados builds the palette, which is why Convertir_Degradado checks
    ''' it first.
    ''' </summary>
    Private TRAMA As Tramas
    Private ID As EvteTro.Idiomas = New EvteTro.Idiomas

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Dim meter_prueba As Autodesk.AutoCAD.Runtime.ProgressMeter = Nothing

    ''' <summary>
    ''' The argument count selects the action. No arguments advances the current meter one step. Two
    ''' arguments, a label and a limit, start a new meter. One argument of any value stops and
    ''' discards the meter. Any other count does nothing, for example three arguments.
    ''' </summary>
    <LispFunction("BarraProgresoAcad")>
    Public Function BarraProgresoAcad(ByVal args As ResultBuffer) As Object
        Try
            If Not args Is Nothing Then
                Select Case args.AsArray.Length
                    Case 2
                        ' An earlier meter is stopped and disposed before the new one replaces it,
                        ' so only one meter is held at a time.
                        If Not meter_prueba Is Nothing Then
                            meter_prueba.Stop()
                            meter_prueba.Dispose()
                        End If
                        meter_prueba = New Autodesk.AutoCAD.Runtime.ProgressMeter()
                        meter_prueba.Start(args.AsArray(0).Value)
                        meter_prueba.SetLimit(args.AsArray(1).Value)
                    Case 1
                        If Not meter_prueba Is Nothing Then
                            meter_prueba.Stop()
                            meter_prueba.Dispose()
                            meter_prueba = Nothing
                        End If
                End Select
            Else
                If Not meter_prueba Is Nothing Then
                    meter_prueba.MeterProgress()
                End If
            End If
        Catch ex As Autodesk.AutoCAD.Runtime.Exception
            ' On an AutoCAD error the meter is dropped, so the next two-argument call starts from
            ' a clean state.
            If Not meter_prueba Is Nothing Then
                meter_prueba.Dispose()
                meter_prueba = Nothing
            End If
        Finally

        End Try
    End Function

    ''' <summary>
    ''' Deletes the key named by the first argument, relative to HKEY_CURRENT_USER, together with
    ''' all its subkeys; returns T when the key existed and nil when it did not.
    ''' </summary>
    <LispFunction("BorrarClaveRegistro")>
    Public Function BorrarClaveRegistro(ByVal args As ResultBuffer) As Object

        Dim rkSoftware As RegistryKey
        Dim rkPrueba As RegistryKey
        Try
            Dim subkey As String = args.AsArray()(0).Value.ToString
            rkSoftware = Microsoft.Win32.Registry.CurrentUser

            ' Opening the key first tests whether it exists, because DeleteSubKeyTree throws when
            ' the subkey is missing.
            rkPrueba = rkSoftware.OpenSubKey(subkey)
            If rkPrueba IsNot Nothing Then
                rkSoftware.DeleteSubKeyTree(subkey)
                rkSoftware.Close()
                rkPrueba.Close()
            Else
                Return New ResultBuffer(New TypedValue(LispDataType.Nil, False))
            End If

            Return New ResultBuffer(New TypedValue(LispDataType.T_atom, True))
        Catch ex As Autodesk.AutoCAD.Runtime.Exception
            Return New ResultBuffer(New TypedValue(LispDataType.Nil, False))
        End Try
    End Function

    ''' <summary>
    ''' Takes the executable path and a single argument string. Returns nil with a message box when
    ''' the file is missing, and T once the process has been started.
    ''' </summary>
    <LispFunction("ShowDialogo")>
    Public Function StartDialogo(ByVal args As ResultBuffer) As Object


        ' The language key is forced before any localized message below can be shown.
        ID.FuerzoClaveIdioma(arKIdiomas, Nothing)

        Dim esperar As Boolean = False
        Try
            Dim rutaDialogo As String = args.AsArray()(0).Value
            Dim argumentos As String = args.AsArray()(1).Value

            ' This is a plain substring test, so any argument string that contains the token sets
            ' esperar, for example "/a Exe_Lisp_Esperar". That skips the waiting loop below.
            If argumentos.Contains("Exe_Lisp_Esperar") Then
                esperar = True
            End If

            Dim infoDialogo As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(rutaDialogo)

            If infoDialogo.Exists Then
                Dim ventanaAcad = acadApp.MainWindow


                Dim _regwin As New EvteTro.RegWin(True)
                ' Stores the main window handle as decimal text under StartDialog/ventanaPadre. It
                ' is written before Start, so the value is already in place when the process
                ' begins.
                _regwin.Escribir_Valor("StartDialog", "ventanaPadre", ventanaAcad.Handle.ToInt32().ToString(), False, False, True)


                Dim Dialogo As New Process

                Dim infoProceso As New ProcessStartInfo(rutaDialogo, argumentos)
                Dialogo.StartInfo = infoProceso
                Dialogo.Start()
                ' When esperar is False, this loop keeps pumping Windows messages so AutoCAD's
                ' interface still repaints while it polls for the process to end.
                If esperar = False Then
                    'Si no esperamos (bloqueamos AutoCAD hacemos esto)
                    Do
                        Application.DoEvents()
                    Loop While Not Dialogo.HasExited
                End If
                ' The process object is disposed on both paths; disposing does not end a running
                ' process. Both paths still return T.
                If Dialogo.HasExited Then
                    Dialogo.Dispose()
                    GoTo salida
                End If
                Dialogo.Dispose()
            Else
                ' A missing file gets a localized error box that embeds the path between two
                ' message parts.
                MsgBox(ID.msg(1, "Error#83") + rutaDialogo + ID.msg(2, "Error#160"),
                            vbCritical + vbOKOnly,
                            ID.msg(3, "Error#352"))

                Return New ResultBuffer(New TypedValue(LispDataType.Nil, False))
            End If
        Catch ex As Autodesk.AutoCAD.Runtime.Exception
            MsgBox(ID.msg(4, "Error#419") +
            ex.Message +
            ID.msg(5, "Error#525"),
                vbCritical + vbOKOnly,
                ID.msg(6, "Error#606"))
            Return New ResultBuffer(New TypedValue(LispDataType.Nil, False))

        End Try
' Reached whether the process has already exited or is still running, so the caller gets T in both
' cases.
salida:
        Return New ResultBuffer(New TypedValue(LispDataType.T_atom, True))

    End Function

    ''' <summary>
    ''' The first call builds the palette set and its Tramas control, and every call makes the
    ''' palette visible.
    ''' </summary>
    <CommandMethod("Sombreados")>
    Public Sub Sombreados()

        Dim _regWin As New EvteTro.RegWin(True)

        If Me.myPaletteTramas Is Nothing Then


            Me.myPaletteTramas = New Autodesk.AutoCAD.Windows.PaletteSet("Panel " + _regWin.NombrePrograma)


            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            With Me.myPaletteTramas
                ' The style flags are added together, which combines them because each enumeration
                ' value is a separate bit.
                .Style = Autodesk.AutoCAD.Windows.PaletteSetStyles.NameEditable + _
                         Autodesk.AutoCAD.Windows.PaletteSetStyles.ShowCloseButton + _
                         Autodesk.AutoCAD.Windows.PaletteSetStyles.ShowAutoHideButton + _
                         Autodesk.AutoCAD.Windows.PaletteSetStyles.ShowPropertiesMenu

                Me.TRAMA = New Tramas
                ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                'Control opciones
                ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                Try
                    ' A failure while adding the control is swallowed, and the palette is still
                    ' configured and shown.
                    .Add("Sombreado", Me.TRAMA)
                Catch ex As Autodesk.AutoCAD.Runtime.Exception

                End Try

                ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                'Para obligar a que esta paleta devuelve el foco al AutoCAD
                .KeepFocus = True

                ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                'Tamaño minimo
                ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                .MinimumSize = Me.TRAMA.MinimumSize
                ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

                ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            End With
        End If
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'Abre la paleta
        Me.myPaletteTramas.Visible = True
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    End Sub

    ''' <summary>
    ''' Passes the first LISP argument, expected to be a selection set, to the Tramas control for
    ''' conversion. Returns nil if the palette was never opened or an AutoCAD error occurs, and T
    ''' otherwise, including when the argument value is Nothing and nothing is converted.
    ''' </summary>
    <LispFunction("Convertir_Degradado")>
    Public Function Convertir_Degradado(ByVal args As ResultBuffer) As Object
        Try


            If Me.TRAMA Is Nothing Then
                Return New ResultBuffer(New TypedValue(LispDataType.Nil, False))
            End If
            Dim sset As Object = args.AsArray()(0).Value

            If sset Is Nothing = False Then
                Me.TRAMA.TransformoSombreadosToDegradados(sset)
            End If


        Catch ex As Autodesk.AutoCAD.Runtime.Exception
            Return New ResultBuffer(New TypedValue(LispDataType.Nil, False))

        End Try
        Return New ResultBuffer(New TypedValue(LispDataType.T_atom, True))

    End Function



End Class
