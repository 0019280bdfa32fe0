Imports Autodesk.AutoCAD.Runtime
Imports Autodesk.AutoCAD.EditorInput
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.DatabaseServices
Imports System.Collections.Generic

Imports EvteTro

''' <summary>
''' Counts time per open drawing in 5-second ticks. When the configured minutes pass with the editor
''' idle, it sends a save-as into the backup folder.
''' </summary>
Public Class CAD_Backup

    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so the handler can use the document and
    ''' editor directly.
    ''' </summary>
    Private WithEvents RelojCAD_Backup As System.Windows.Forms.Timer

    'Tiempo en ejecución por documento
    Private ctrl_tiempos As Dictionary(Of String, Double)

    Private reg As RegWin
    Private regAutoCad As String

    ''' <summary>
    ''' Constructor de la classe
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        Inicializa_Constantes_Globales_Lisp()

        ' The timer is created only on the first activation. Deactivating before that finds
        ' Nothing and does nothing.
        RelojCAD_Backup = Nothing

        reg = New RegWin(True)

        ' Every setting below is read from this registry path.
        regAutoCad = mRegistro.worgroup_autocad

    End Sub

    ''' <summary>
    ''' Lecutra de datos del formulario de configuración
    ''' </summary>
    ''' <param name="args"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <LispFunction("CAD-Backup")>
    Public Function Inf_Tiempos(ByVal args As ResultBuffer) As Object

        Dim Tiempos As New ResultBuffer

        Try

            Using main_form As New Form_CAD_Backup

            Dim res As DialogResult

            ' The dialog result is not consulted. True is returned whether it was accepted or
            ' cancelled, and only an AutoCAD exception gives False.
            res = main_form.ShowDialog()

            End Using

        Catch ex As Autodesk.AutoCAD.Runtime.Exception

            '' Usado para controlar el aviso en el aviso de LISP
            Return New ResultBuffer({New TypedValue(LispDataType.Int16, False)})

        End Try


        '' Usado para controlar el aviso en el aviso de LISP
        Return New ResultBuffer({New TypedValue(LispDataType.Int16, True)})

    End Function

    ''' <summary>
    ''' Comando de copia de seguridad automático
    ''' Sin argumentos activa el reloj, con argumentos lo desactiva
    ''' </summary>
    ''' <param name="args"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <LispFunction("Activar-CAD-Backup")>
    Public Function Act_cad_backup(ByVal args As ResultBuffer) As Object

        Try

            If Not args Is Nothing Then

                '' Antes de querer desactivarlo hay que ver si se activo el reloj
                If Not RelojCAD_Backup Is Nothing Then
                    '' Hay que desactívarlo

                    RelojCAD_Backup.Enabled = False

                End If

            Else
                '' Es la primera entrada

                If RelojCAD_Backup Is Nothing Then RelojCAD_Backup = New System.Windows.Forms.Timer

                '' activarlo
                With RelojCAD_Backup

                    '' variable reloj cada 5 seg (5.000 msg)
                    .Interval = 5000

                    ' Each activation also replaces ctrl_tiempos, so every drawing's counted time
                    ' restarts from zero.
                    .Enabled = True

                End With

                '' Creamos el contro de Tiempo
                ctrl_tiempos = New Dictionary(Of String, Double)

            End If

        Catch ex As Autodesk.AutoCAD.Runtime.Exception

            '' Usado para controlar el aviso en el aviso de LISP
            Return New ResultBuffer({New TypedValue(LispDataType.Nil, False)})

        End Try

        '' Usado para controlar el aviso en el aviso de LISP
        Return New ResultBuffer({New TypedValue(LispDataType.T_atom, True)})

    End Function


    ''' <summary>
    ''' Realiza la copia de seguridad
    ''' </summary>
    ''' <param name="MyDoc"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Hacer_Copia_Backup(ByVal MyDoc As Document) As Boolean

        Dim NewIdioma = New Idiomas

        Try
            Dim Menaje As String
            Dim RutaCB_Personal, RutaCB_Backup, Extension As String

            '' Fuerzo una carga manual de Idioma para introduccion de cambios
            NewIdioma.FuerzoClaveIdioma("<pb_ibackup_form>", Nothing)

            Dim Idioma_Date As String

            Dim Key_Backup_Date As String

            ' The stamp is a 24-hour date and time, so 14:05:09 on 3 May 2024 gives "2024-05-03_14-05-09".
            Idioma_Date = "yyyy-MM-dd_HH-mm-ss"

            '' Fecha para archivo backup
            Key_Backup_Date = "<backup_date>"

            Dim Info As System.IO.FileInfo
            Dim InfModifFile As Integer
            Dim NomArchivo As String

            InfModifFile = CInt(Autodesk.AutoCAD.ApplicationServices.Application.GetSystemVariable(""))

            Info = My.Computer.FileSystem.GetFileInfo(MyDoc.Name)
            NomArchivo = Info.Name
            ' Replace removes every occurrence of the extension text, not only the ending.
            ' "Plano.dwg" gives "Plano".
            NomArchivo = (NomArchivo.Replace(Info.Extension, ""))

            Menaje = ""

            Dim VariableSistema_Dibujo As String

            '' Obtenemos si queremos la palabra mas el nombre del dibujo
            VariableSistema_Dibujo = reg.Leer_Valor(regAutoCad, "pb_inc_key_in_name_with_dwg", False, False)

            If VariableSistema_Dibujo = "1" Then
                Dim VariableSistema_Usuario As String

                VariableSistema_Usuario = reg.Leer_Valor(regAutoCad, "pb_key_in_name", False, False)

                ' The prefix and suffix wrap the name. Prefix "BK_" and suffix "_v" turn "Plano"
                ' into "BK_Plano_v".
                NomArchivo = VariableSistema_Usuario & NomArchivo & reg.Leer_Valor(regAutoCad, "pb_key_in_name_more", False, False)

            End If

            '' Vamos a ver si tengo que crear la copia en la ruta predeterminada del usuario o del programador
            Dim UsoRutaPredeterm As Boolean = False

            RutaCB_Personal = reg.Leer_Valor(regAutoCad, "pb_use_path_backup", False, False)


            ' Any mode other than the three listed leaves UsoRutaPredeterm False, and no copy is
            ' made.
            Select Case RutaCB_Personal

                Case "<ruta_personal>"

                    'sacar solo la ruta
                    RutaCB_Backup = Info.DirectoryName
                    UsoRutaPredeterm = True

                Case "<pcra_persoinic_>"

                    Dim RutaPers As String

                    RutaPers = reg.Leer_Valor(regAutoCad, "pb_project_path_backup", False, False)

                    If Not RutaPers Is Nothing Then
                        If RutaPers.Trim <> "" Then

                            ' The folder is relative to the drawing's folder. "C:\Obras" and
                            ' "copias" give "C:\Obras\copias".
                            RutaCB_Backup = Info.DirectoryName & "\" & RutaPers
                            UsoRutaPredeterm = True

                        End If

                    End If

                Case "<predetermina_>"

                    Dim ConsPredet As String

                    ConsPredet = reg.Leer_Valor(regAutoCad, "pb_directory_backup", False, False)

                    If Not ConsPredet Is Nothing AndAlso ConsPredet.Trim <> "" Then
                        RutaCB_Backup = ConsPredet
                        UsoRutaPredeterm = True
                    End If
            End Select

            If UsoRutaPredeterm = True Then

                Dim dir As System.IO.DirectoryInfo = My.Computer.FileSystem.GetDirectoryInfo(RutaCB_Backup)

                If Not dir.Exists Then
                    dir.Create()
                End If

                ' Refresh re-reads the folder state, so the second Exists check reflects the
                ' Create attempt. If the folder is still missing, the copy is abandoned.
                dir.Refresh()

                If Not dir.Exists Then
                    UsoRutaPredeterm = False
                End If

            End If

            '' Realmente carga esta ruta
            If UsoRutaPredeterm = False Then
                MyDoc.Editor.WriteMessage(vbCrLf & NewIdioma.msg(1, "* ERROR COPIA:") & "  No especificó una ruta válida para guardar las copias." + vbCrLf)
                ' Exit Try jumps past End Try, so the method returns False and the counter is kept
                ' for a retry.
                Exit Try
            Else

                ' A trailing backslash lets the file name be appended directly. "D:\Copias"
                ' becomes "D:\Copias\".
                If RutaCB_Backup.Substring(RutaCB_Backup.Length - 1, 1) <> "\" Then
                    RutaCB_Backup = RutaCB_Backup & "\"
                End If

            End If

            Dim copiar_comprimir As Boolean

            Dim REG_Ult_Tiempo_Backup As String

            copiar_comprimir = False

            Extension = reg.Leer_Valor(regAutoCad, "pb_interval_time", False, False)

            REG_Ult_Tiempo_Backup = reg.Leer_Valor(regAutoCad, "pb_time_backup", False, False)

            ' Pruning and the time stamp are applied only when pb_time_backup is empty. Otherwise
            ' the copy keeps the plain drawing name.
            If REG_Ult_Tiempo_Backup = "" Then

                Dim Archivos_Encontrados As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
                Dim Archivos_Backup As List(Of String)
                Dim Archivos_Fecha As List(Of String)

                Archivos_Encontrados = My.Computer.FileSystem.GetFiles(RutaCB_Backup, FileIO.SearchOption.SearchTopLevelOnly, NomArchivo & "" & Extension)

                Archivos_Backup = New List(Of String)
                Archivos_Fecha = New List(Of String)

                If Not Archivos_Encontrados Is Nothing Then

                    '' Separamos las copias con fecha de las demás
                    For Each Archivo As String In Archivos_Encontrados

                        Dim InfArchivo As System.IO.FileInfo

                        InfArchivo = My.Computer.FileSystem.GetFileInfo(Archivo)

                        If Not InfArchivo.ToString().Contains(Key_Backup_Date) Then
                            Archivos_Backup.Add(Archivo)
                        Else
                            Archivos_Fecha.Add(Archivo)
                        End If

                    Next

                    ' Index 0, the first name in sort order, is the one deleted below.
                    Archivos_Backup.Sort()

                    Dim Max_Copias As String

                    Max_Copias = reg.Leer_Valor(regAutoCad, "", False, False)

                    '' Si se llega al máximo de copias se borra la más antigua
                    If Not Max_Copias Is Nothing AndAlso Max_Copias.Trim <> "" AndAlso Archivos_Backup.Count >= CInt(Max_Copias) Then

                        Dim InfBorrar As System.IO.FileInfo

                        InfBorrar = My.Computer.FileSystem.GetFileInfo(Archivos_Backup(0))

                        ' The Exists check covers a file removed between the listing and the
                        ' deletion.
                        If InfBorrar.Exists Then
                            InfBorrar.Delete()
                        End If

                    End If

                    Dim Control_Dias As String

                    Control_Dias = reg.Leer_Valor(regAutoCad, "", False, False)

                    If Control_Dias = "" Then

                        Dim Dias_Copia As String

                        Dias_Copia = reg.Leer_Valor(regAutoCad, "", False, False)

                        If Archivos_Fecha.Count > 0 Then

                            Archivos_Fecha.Sort()

                            Dim Ultimo_Archivo As String
                            Dim InfUltimo As System.IO.FileInfo

                            ' The last name in sort order is taken as the latest stamped copy.
                            Ultimo_Archivo = Archivos_Fecha(Archivos_Fecha.Count - 1)

                            InfUltimo = My.Computer.FileSystem.GetFileInfo(Ultimo_Archivo)

                            If DateAdd(DateInterval.Day, CDbl(Dias_Copia), InfUltimo.CreationTime) < Now Then
                                copiar_comprimir = True
                            End If

                        Else
                            ' With no stamped copy yet, the first one is stamped.
                            copiar_comprimir = True
                        End If

                    End If

                End If

                Dim Fecha_Actual As String

                Fecha_Actual = Format(Now, Idioma_Date)

                NomArchivo = NomArchivo & "" & Fecha_Actual & ""

            End If

            Menaje = (RutaCB_Backup & NomArchivo & (IIf(copiar_comprimir, Key_Backup_Date, "")) & "." & Extension)

            Menaje = Menaje.Replace("<", "")

            Autodesk.AutoCAD.ApplicationServices.Application.SetSystemVariable("cmddia", 0)  ' esto para forzar que el dialgo del sistem define como inline (tranquilidad para evitar dialg)
            Autodesk.AutoCAD.ApplicationServices.Application.SetSystemVariable("cmdecho", 0)

            ' The copy is sent only to an idle editor. Returning False keeps the counter, so the
            ' next tick tries again.
            If MyDoc.Editor.IsQuiescent Then
                Dim template As String = reg.Leer_Valor(regAutoCad, "pb_template_backup", False, False)

                ' SendStringToExecute only queues the save-as; it runs after this method returns,
                ' so True means the command was queued, not that the file exists. The trailing
                ' space and vbCr end the path input and the command.
                MyDoc.SendStringToExecute("_saveas " & Menaje & " " & vbCr, False, True, False)
                Return True
            Else
                Return False
            End If

        Catch ex As Autodesk.AutoCAD.Runtime.Exception

            ' Only AutoCAD runtime exceptions are reported here. Any other exception leaves the
            ' method.
            MyDoc.Editor.WriteMessage(vbCrLf & NewIdioma.msg(3, "* ERROR COPIA:") & ex.Message & vbCrLf)

            Return False

        End Try
        Return False
    End Function


    ''' <summary>
    ''' Verificación c/5s de los tiempos por Doc de un editor activo
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>Realiza el control de los tiempos por doculento activo
    ''' comprueba el comando que se esta ejecutando</remarks>
    Private Sub RelojCAD_Backup_Tick(sender As Object, e As EventArgs) Handles RelojCAD_Backup.Tick

        Dim Intervalo As String
        Dim facin_tiempo As Double
        Dim fMyDoc As Document
        Dim fMyKey As String
        Dim fEditor As Editor


        '' Obtenemos el documento en curso
        fMyDoc = Autodesk.AutoCAD.ApplicationServices.Application.DocumentManager.MdiActiveDocument

        '' Si no hay documento salimos
        If fMyDoc Is Nothing Then Exit Sub

        '' Obtenemos el nombre del documento como key
        fMyKey = fMyDoc.Name

        '' Si no existe esta clave paso a 0
        If Not ctrl_tiempos.ContainsKey(fMyKey) Then
            ' Counters are keyed by full document name, so each drawing keeps its own elapsed
            ' time. Only the active document is counted on a tick.
            ctrl_tiempos.Add(fMyKey, 0)
        End If

        Intervalo = reg.Leer_Valor(regAutoCad, "pb_interval_actived", False, False)

        '' Obtenemos los segundos en curso para este documento
        facin_tiempo = ctrl_tiempos(fMyKey)

        fEditor = fMyDoc.Editor

        ''-------------------------------
        '' sumamos 5 segundos al contador del documento
        If Intervalo Is Nothing Or Intervalo = "" Or (Not fMyDoc.CommandInProgress = "" Or Not fEditor.IsQuiescent) Then
            ' With pb_interval_actived set, time is added only while a command runs or the editor
            ' is busy. With it empty, every tick adds 5 s.
            facin_tiempo = facin_tiempo + 5
        End If

        ctrl_tiempos(fMyKey) = facin_tiempo
        ''-------------------------------

        Dim Time_REG_minutos As String
        Dim nres_minutos As Integer

        Time_REG_minutos = reg.Leer_Valor(regAutoCad, "pb_interval_time", False, False)


        '' comprueba los segundos
        If Not Time_REG_minutos Is Nothing AndAlso IsNumeric(Time_REG_minutos) Then

            ' Fix truncates the minutes, so with a setting of 10, 595 s gives 9 and waits, while
            ' 600 s gives 10 and triggers. The counter goes back to zero only when
            ' Hacer_Copia_Backup returns True, so a skipped or refused copy is retried on the next
            ' tick.
            nres_minutos = CInt(Time_REG_minutos)

            '' Vamos a ver si se realiza el backup por el contador
            If Fix((facin_tiempo / 60)) >= nres_minutos Then

                '' Para hacer esto tengo que estar totralmete seguro que el Doc
                '' no se esta procesando por nada ni hay un comando lanzado
                If fMyDoc.CommandInProgress = "" AndAlso fMyDoc.Editor.IsQuiescent Then

                    '' Comprobariamos si ha guardado realmente ..
                    If Hacer_Copia_Backup(fMyDoc) Then

                        ' Si lo ha guardado ahora puedo reestablecer Tiempo
                        ctrl_tiempos(fMyKey) = 0
                    End If

                End If


            End If

        End If

    End Sub

End Class
