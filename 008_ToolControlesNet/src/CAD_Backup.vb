' Runs a timed backup of the active drawing from inside the CAD host. A Lisp function starts or
' stops a 5-second timer, and each tick adds to a per-drawing seconds counter. When that counter
' reaches the configured minutes, the backup routine builds a target path from registry settings
' and queues a save command for the drawing. The timer, the counter dictionary and the registry
' reader are instance state shared by the Lisp functions, the tick handler and the backup routine.
' Activar-CAD-Backup must be called with no arguments before any tick runs, because that call
' creates the dictionary the tick handler reads.
Imports Bricscad.ApplicationServices
Imports Bricscad.EditorInput
Imports Bricscad.Windows
Imports Teigha.DatabaseServices
Imports Teigha.Runtime

Public Class CAD_Backup

    ''' <summary>
    ''' Ticks of this Windows Forms timer run TimerSave_Tick on the UI thread; the timer stays
    ''' Nothing until Act_cad_backup creates it.
    ''' </summary>
    WithEvents RelojCAD_Backup As System.Windows.Forms.Timer
    ''' <summary>
    ''' Seconds counted per drawing, keyed by document name; the start call replaces it, and a
    ''' drawing's entry is reset to zero after a backup is queued.
    ''' </summary>
    Dim CAD_Backup_Tiempos As Dictionary(Of String, Double)
    ''' <summary>
    ''' Every setting is read through RegW.Leer_Valor under raizCU on each tick and each backup, so
    ''' nothing is cached here.
    ''' </summary>
    Dim RegW As EvteTro.RegWin = New EvteTro.RegWin(True)
    Dim raizCU As String = LocalizedStrings.texto(0)

    <LispFunction("CAD-Backup")> _
    Public Function Inf_Tiempos(ByVal args As ResultBuffer) As [Object]

        Dim args2 As New ResultBuffer
        Try
            ' Shows the settings form modally; the Lisp caller gets T whatever the dialog result.
            Dim flm = New Form_CAD_Backup
            Dim resp = flm.ShowDialog
            flm.Dispose()
            Return New ResultBuffer(New TypedValue(LispDataType.T_atom, False))
        Catch ex As Teigha.Runtime.Exception
            ' Only Teigha runtime exceptions become nil; other exceptions propagate to the host.
            Return New ResultBuffer(New TypedValue(LispDataType.Nil, False))
        End Try

    End Function

    <LispFunction("Activar-CAD-Backup")> _
    Public Function Act_cad_backup(ByVal args As ResultBuffer) As [Object]

        Try
            ' Any argument list only disables the timer without disposing it, so a later call with
            ' no arguments reuses the same timer.
            If args IsNot Nothing Then
                If RelojCAD_Backup IsNot Nothing Then
                    RelojCAD_Backup.Enabled = False
                End If
            Else
                If RelojCAD_Backup Is Nothing Then
                    RelojCAD_Backup = New System.Windows.Forms.Timer
                End If
                With RelojCAD_Backup
                    ' TimerSave_Tick adds 5 seconds per tick, so this interval and that increment
                    ' must change together.
                    .Interval = 5000
                    .Enabled = True
                End With
                ' Replacing the dictionary on every start drops all accumulated times, so each
                ' drawing counts from zero again.
                CAD_Backup_Tiempos = New Dictionary(Of String, Double)
            End If
        Catch ex As Teigha.Runtime.Exception
            Return New ResultBuffer(New TypedValue(LispDataType.Nil, False))
        End Try
        Return New ResultBuffer(New TypedValue(LispDataType.T_atom, True))

    End Function

    ''' <summary>
    ''' Returns True only when the save command was queued; False when the folder is unusable, the
    ''' editor is busy or a Teigha exception is caught.
    ''' </summary>
    Private Function ejecutar_CAD_Backup(ByVal doc As Document) As Boolean
        Dim rslt As Boolean
        Dim fa_bak As String
        Dim t As New EvteTro.Idiomas
        Try
            t.FuerzoClaveIdioma(LocalizedStrings.texto(84), Nothing)
            Dim formato_fecha As String = LocalizedStrings.texto(134)
            Dim formato_fecha_BAK As String = LocalizedStrings.texto(172)
            Dim conmuta_time As Integer = CInt(Application.GetSystemVariable(LocalizedStrings.texto(182)))
            Dim infoA1 = My.Computer.FileSystem.GetFileInfo(doc.Name)
            Dim nom_arch = infoA1.Name
            ' Strips the extension, e.g. Plano.dwg gives Plano; Replace removes every occurrence
            ' of the extension text, not only the trailing one.
            nom_arch = nom_arch.Replace(infoA1.Extension.ToString, "")
            Dim nom_m_Time = ""
            Dim Nom_entrada As String = RegW.Leer_Valor(raizCU, LocalizedStrings.texto(200), False, False)
            ' When the naming setting matches, a configured prefix and suffix are wrapped around
            ' the base name.
            If Nom_entrada = LocalizedStrings.texto(222) Then
                nom_arch = RegW.Leer_Valor(raizCU, LocalizedStrings.texto(228), False, False) & nom_arch & RegW.Leer_Valor(raizCU, LocalizedStrings.texto(246), False, False)
            End If
            Dim Carpeta_backup_allusr As Boolean = False
            Dim CarpetaBAK As String = RegW.Leer_Valor(raizCU, LocalizedStrings.texto(262), False, False)
            ' Three folder modes are recognised: the drawing's folder, a folder under it, or a
            ' configured folder; any other value or a blank folder setting leaves the flag False
            ' and aborts below.
            Select Case CarpetaBAK
                Case LocalizedStrings.texto(286)
                    CarpetaBAK = infoA1.DirectoryName
                    Carpeta_backup_allusr = True
                Case LocalizedStrings.texto(300)
                    Dim CarpetaPP = RegW.Leer_Valor(raizCU, LocalizedStrings.texto(310), False, False)
                    If Not CarpetaPP Is Nothing Then
                        If Not CarpetaPP.Trim = "" Then
                            CarpetaBAK = infoA1.DirectoryName & LocalizedStrings.texto(340) & CarpetaPP
                            Carpeta_backup_allusr = True
                        End If
                    End If
                Case LocalizedStrings.texto(346)
                    Dim CarpetaPP = RegW.Leer_Valor(raizCU, LocalizedStrings.texto(358), False, False)
                    If Not CarpetaPP Is Nothing Then
                        If Not CarpetaPP.Trim = "" Then
                            CarpetaBAK = CarpetaPP
                            Carpeta_backup_allusr = True
                        End If
                    End If
            End Select
            If Carpeta_backup_allusr Then
                Dim fi = My.Computer.FileSystem.GetDirectoryInfo(CarpetaBAK)
                If Not fi.Exists Then
                    fi.Create()
                End If
                ' Refresh is needed because DirectoryInfo caches Exists, so the second check sees
                ' whether the create took effect.
                fi.Refresh()
                If Not fi.Exists Then
                    Carpeta_backup_allusr = False
                End If
            End If

            If Not Carpeta_backup_allusr Then
                doc.Editor.WriteMessage(LocalizedStrings.texto(394) & t.msg(1, LocalizedStrings.texto(400)) & LocalizedStrings.texto(610))
                Return rslt
            End If
            ' Appends the configured terminator when the last character differs, so file names can
            ' be concatenated directly.
            If CarpetaBAK.Substring(CarpetaBAK.Length - 1, 1) <> LocalizedStrings.texto(616) Then CarpetaBAK &= LocalizedStrings.texto(622)
            Dim conmuta_backup As Boolean = False
            Dim Extension_bak As String = RegW.Leer_Valor(raizCU, LocalizedStrings.texto(628), False, False)
            Dim Nombre_bak As String = RegW.Leer_Valor(raizCU, LocalizedStrings.texto(654), False, False)
            ' In this naming mode, existing copies matching the pattern are split by whether their
            ' full path contains the dated-copy marker.
            If Nombre_bak = LocalizedStrings.texto(690) Then
                Dim filtro As String = nom_arch & LocalizedStrings.texto(696) & Extension_bak
                Dim backups_existentes = My.Computer.FileSystem.GetFiles(CarpetaBAK, FileIO.SearchOption.SearchTopLevelOnly, New String() {filtro})
                Dim lista_FABAK As New List(Of String)
                Dim lista_FABAK_TimeFecha As New List(Of String)
                If Not backups_existentes Is Nothing Then
                    For Each item In backups_existentes
                        Dim inf = My.Computer.FileSystem.GetFileInfo(item)
                        If Not inf.ToString.Contains(formato_fecha_BAK) Then
                            lista_FABAK.Add(item)
                        Else
                            lista_FABAK_TimeFecha.Add(item)
                        End If
                    Next
                    ' Sorting puts the lowest-comparing path first; with a limit of 3 and three
                    ' plain copies present, lista_FABAK(0) is deleted. Only one file is removed
                    ' per backup.
                    lista_FABAK.Sort()
                    Dim Conf_num_backups = RegW.Leer_Valor(raizCU, LocalizedStrings.texto(708), False, False)
                    If Not Conf_num_backups Is Nothing Then
                        If Not Conf_num_backups.Trim = "" Then
                            If lista_FABAK.Count >= CInt(Conf_num_backups) Then
                                Dim info_file = My.Computer.FileSystem.GetFileInfo(lista_FABAK(0))
                                If info_file.Exists Then info_file.Delete()
                            End If
                        End If
                    End If
                    Dim ConfClase_Time = RegW.Leer_Valor(raizCU, LocalizedStrings.texto(730), False, False)
                    ' Only the matching time class can mark this copy as dated; with no dated copy
                    ' yet, one is due at once.
                    Select Case ConfClase_Time
                        Case LocalizedStrings.texto(764)
                            Dim Num_days = RegW.Leer_Valor(raizCU, LocalizedStrings.texto(770), False, False)
                            If lista_FABAK_TimeFecha.Count > 0 Then
                                lista_FABAK_TimeFecha.Sort()
                                Dim info_file = My.Computer.FileSystem.GetFileInfo(lista_FABAK_TimeFecha(lista_FABAK_TimeFecha.Count - 1))
                                ' If the newest dated copy was made on day D and Num_days is
                                ' 7, a new dated copy is due once D+7 is past.
                                If DateAdd(DateInterval.Day, CDbl(Num_days), info_file.CreationTime) < Date.Now Then
                                    conmuta_backup = True
                                End If
                            Else
                                conmuta_backup = True
                            End If
                    End Select
                End If
                ' Appending the formatted current date gives one file name per distinct date
                ' string.
                fa_bak = Format(Date.Now, formato_fecha)
                nom_arch &= LocalizedStrings.texto(816) & fa_bak & LocalizedStrings.texto(824)
            End If

            ' When conmuta_backup is set, the marker is inserted so the Contains check later
            ' counts this copy as a dated one.
            nom_m_Time = CarpetaBAK & nom_arch & IIf(conmuta_backup, formato_fecha_BAK, "") & LocalizedStrings.texto(830) & Extension_bak
            nom_m_Time = nom_m_Time.Replace(LocalizedStrings.texto(836), LocalizedStrings.texto(842))
            Application.SetSystemVariable(LocalizedStrings.texto(848), 5)
            Application.SetSystemVariable(LocalizedStrings.texto(864), 0)
            ' SendStringToExecute runs the command after this handler returns, so True means
            ' queued, not written.
            If doc.Editor.IsQuiescent Then
                Dim Conmuta_auto As String = RegW.Leer_Valor(raizCU, LocalizedStrings.texto(882), False, False)
                doc.SendStringToExecute(LocalizedStrings.texto(906) & nom_m_Time & LocalizedStrings.texto(950), False, True, False)
                Return True
            Else
                Return False
            End If
        Catch ec As Teigha.Runtime.Exception
            doc.Editor.WriteMessage(LocalizedStrings.texto(972) & t.msg(3, LocalizedStrings.texto(978)) & ec.Message & LocalizedStrings.texto(1172))
        End Try
        Return rslt
    End Function

    ''' <summary>
    ''' Adds 5 seconds on the ticks where the condition holds and backs up when whole minutes reach
    ''' the setting: with 10, a counter of 595 gives Fix 9 and waits, 600 gives 10 and saves.
    ''' </summary>
    Private Sub TimerSave_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelojCAD_Backup.Tick

        Dim doc As Document = Application.DocumentManager.MdiActiveDocument
        If doc Is Nothing Then Exit Sub
        Dim d_name As String = doc.Name
        ' Drawings are keyed by name, so a drawing saved under a new name starts a new counter.
        If Not CAD_Backup_Tiempos.ContainsKey(d_name) Then CAD_Backup_Tiempos.Add(d_name, 0)
        Dim conmutador_BAK As String = RegW.Leer_Valor(raizCU, LocalizedStrings.texto(1178), False, False)
        Dim tiempoc As Double = CAD_Backup_Tiempos(d_name)
        Dim ed = doc.Editor
        ' Or evaluates every operand, even when the setting is Nothing.
        If conmutador_BAK Is Nothing Or conmutador_BAK = LocalizedStrings.texto(1202) Or doc.CommandInProgress <> "" Or Not ed.IsQuiescent Then tiempoc += 5
        CAD_Backup_Tiempos(d_name) = tiempoc
        Dim t_backup_min As String = RegW.Leer_Valor(raizCU, LocalizedStrings.texto(1208), False, False)
        ' A missing or non-numeric minutes setting prevents backups while the counter keeps its
        ' value.
        If Not t_backup_min Is Nothing AndAlso IsNumeric(t_backup_min) Then
            Dim t_backup As Integer = CInt(t_backup_min)
            If Fix(tiempoc / 60) >= t_backup Then
                If doc.CommandInProgress = "" Then
                    If doc.Editor.IsQuiescent Then
                        ' The counter resets only when the command was queued; otherwise it stays
                        ' at or above the limit and the next qualifying tick tries again.
                        If ejecutar_CAD_Backup(doc) Then CAD_Backup_Tiempos(d_name) = 0
                    End If
                End If
            End If
        End If

    End Sub

End Class
