' Loads a catalogue from an OLE DB database found through registry values and, when the message
' label is clicked, writes the typed entry and the chosen row's column values to the registry. It
' then runs a UtilObreTro command and waits for a registry value to clear before returning focus.
' The constructor allows only one running instance and shares a single BarraSuperior with the
' language source and the warehouse control. Shown calls TryLoadDatabase, and only on success
' builds the hidden list box and startup timer. SaveRecord starts FocusTimer, whose ticks poll the
' registry. _registryPath, _dataTable, _dataAdapter and _ctlTexto are shared by these methods.
Imports System.Data.OleDb
Imports System.Math
Imports EvteTro
Imports EvvaNix.eventos

Partial Public Class Txt_Almacen
    Inherits System.Windows.Forms.Form

   Friend WithEvents MenuSeparator As System.Windows.Forms.ToolStripSeparator
   Friend WithEvents InvertirSeleccionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents CheckBoxSaveOnExit As EvteTro.CtlCheckBox
   Friend WithEvents CheckBoxCopyRecords As EvteTro.CtlCheckBox
   Friend WithEvents TitleLabel As System.Windows.Forms.Label
   Friend WithEvents ColorComboBox As System.Windows.Forms.ComboBox
   Friend WithEvents MenuDelete As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents LanguageSource As EvteTro.Idiomas
   Friend WithEvents WarehouseControl As EvteTro.Almacen
   Private WithEvents ValuesListBox As System.Windows.Forms.ListBox
   Private WithEvents RefreshTimer As System.Windows.Forms.Timer
   Private WithEvents StartupTimer As System.Windows.Forms.Timer
   Private WithEvents FocusTimer As System.Windows.Forms.Timer

   Private _selectedIndex As Integer = 10
   Private _bottomOffset As Integer = 50
   Private _rightOffset As Integer = 10
   Private _columnHeaders As New List(Of ColumnHeader)
   Private _isPlaced As Boolean = False
   ''' <summary>
   ''' Key root used by every registry read and write here, and passed to LanguageSource and
   ''' BarraSuperior in the constructor.
   ''' </summary>
   Private _registryPath As String = ""

   Public Sub New()
       InitializeComponent()
       ' The lookup also returns this process, so only the Id comparison finds another instance.
       ' When one is found, its main window is shown and focused, and End stops this process
       ' before BarraSuperior is built.
       Dim currentProcess As Process = Process.GetCurrentProcess()
       Dim processName As String = currentProcess.ProcessName
       processName = processName.Replace("", "")
       Dim processes As Process() = Process.GetProcessesByName(processName)
       If processes.Length > 0 Then
           Dim windowHandle As Long
           For Each otherProcess As Process In processes
               If otherProcess.Id <> currentProcess.Id Then
                   windowHandle = CLng(otherProcess.MainWindowHandle)
                   ShowWindow(CInt(windowHandle), 1)
                   SetFocus(CType(windowHandle, IntPtr))
                   End
               End If
           Next
       End If
       ' LanguageSource gets the key and tooltip, and WarehouseControl gets the same BarraSuperior
       ' instance this form holds.
       LanguageSource.CaminoDialogo = _registryPath
       BarraSuperior = New EvteTro.BarraSuperior(Me, _registryPath, EvteTro.BarraSuperior.tipoForm.Normal, Nothing, True, True, Nothing)
       WarehouseControl.BarraSuperior = BarraSuperior
       LanguageSource.ToolTipDialogo = HelpToolTip
   End Sub

   Private Sub OnShown(sender As Object, e As EventArgs) Handles Me.Shown
       ' When loading fails, TryLoadDatabase has already shown the error, and the list box and
       ' startup timer are not created.
       If TryLoadDatabase() Then
           ValuesListBox = New ListBox()
           With ValuesListBox
               .BackColor = Color.LightBlue
               .Visible = False
           End With
           Me.Controls.Add(ValuesListBox)
           StartupTimer = New Timer()
           InitializeStartup()
       End If
   End Sub

   ''' <summary>
   ''' Brings the enabled state of the option boxes in line with their check boxes once the
   ''' catalogue is loaded.
   ''' </summary>
   Private Sub InitializeStartup()
       UpdateControlStates()
   End Sub

   Private Sub SaveRecord(sender As Object, e As EventArgs) Handles MessageLabel.Click
       Dim rows As DataRow()
       Dim keyPath, registryPath As String
       Dim registry As EvteTro.RegWin
       Dim entryName As String
       Dim util As UtilObreTro
       Dim dialogs As EvteTro.Utilidades.Dialogos
       Dim row As DataRow
       Dim rowId As String
       Dim column As DataColumn
       Dim value As String
       Dim writeValue As Boolean
       Dim columnName As String
       Dim checkBox As CheckBox
       Dim valueControl As Control
       Dim selColor As EvteTro.SelColor
       Dim selectedPanel As EvteTro.PanelOpciones
       Try
           registryPath = _registryPath
           ' When save-on-exit is checked, the text is stored and pending table edits are sent
           ' through the adapter. AcceptChanges then marks them unchanged so a later click does
           ' not send them again.
           If CheckBoxSaveOnExit.Checked Then
               SaveEntry(_ctlTexto.Text, False)
               If _dataTable.GetChanges() IsNot Nothing Then
                   _dataAdapter.Update(_dataTable.GetChanges())
                   _dataTable.AcceptChanges()
               End If
           End If
           registry = New EvteTro.RegWin(True)
           keyPath = _registryPath & ""
           dialogs = New EvteTro.Utilidades.Dialogos()
           ' Old values under the key are removed first, so columns from an earlier record do not
           ' linger beside the new ones.
           registry.Borro_lista_valores(keyPath, False)
           entryName = _ctlTexto.Text
           ' Single quotes are doubled to keep the filter literal valid, so O'Neil becomes
           ' O''Neil.
           rows = _dataTable.Select("" & entryName.Replace("'", "''") & "")
           ' With no matching row, only the typed text is written and no column values follow.
           If rows.Length = 0 Then
               registry.Escribir_Valor(keyPath, "", entryName, False, False, True)
           Else
               row = rows(0)
               rowId = ToStringOrNull(row(""))
               registry.Escribir_Valor(keyPath, "", rowId, False, False, True)
               ' Null columns are skipped. A column is written as stored unless the form has a
               ' check box of the same name. An unchecked box suppresses the column. A checked box
               ' with a companion control replaces the row value with the control's current value.
               For Each column In _dataTable.Columns
                   writeValue = True
                   columnName = column.ColumnName
                   value = ToStringOrNull(row(columnName))
                   If value IsNot Nothing Then
                       checkBox = CType(dialogs.BuscoControlByName(columnName, Me), CheckBox)
                       If Not checkBox Is Nothing Or columnName = "" Then
                           If columnName = "" Then
                               checkBox = FirstCheckBox
                           End If
                           If checkBox.Checked Then
                               valueControl = dialogs.BuscoControlByName(columnName & "", Me)
                               If valueControl IsNot Nothing Then
                                   ' SelColor and PanelOpciones controls carry their value in
                                   ' _ARK_Valor, and any other control in its Text.
                                   Select Case columnName
                                       Case ""
                                           selColor = CType(valueControl, EvteTro.SelColor)
                                           value = selColor._ARK_Valor
                                       Case "", ""
                                           selectedPanel = CType(valueControl, EvteTro.PanelOpciones)
                                           value = selectedPanel._ARK_Valor
                                       Case Else
                                           value = valueControl.Text
                                   End Select
                               End If
                           Else
                               writeValue = False
                           End If
                       End If
                       If writeValue Then
                           registry.Escribir_Valor(keyPath, columnName, value, False, False, True)
                       End If
                   End If
               Next
           End If
           registry.Borro_valor(registryPath, "", False)
           ' The previous timer is disposed before a new one is made, so repeated clicks leave one
           ' poller ticking every 100 ms.
           If FocusTimer IsNot Nothing Then
               FocusTimer.Dispose()
           End If
           FocusTimer = New Timer()
           With FocusTimer
               .Interval = 100
               .Enabled = True
           End With
           util = New UtilObreTro()
           registry.Escribir_Valor(_registryPath, "", "", False, False, True)
           ' The value is written before the command runs, and FocusTimer keeps polling until that
           ' value reads empty again.
           util.EjecutoOrdenAutoCAD(Nothing, "", Me)
       Catch ex As Exception
           MsgBox(LanguageSource.msg(1, "" & ex.Message), MsgBoxStyle.OkOnly)
       End Try
       ' Runs even when the save failed, after the error has been shown. Selecting the
       ' whole text lets the next keystroke replace it.
       _ctlTexto.Select(0, _ctlTexto.TextLength)
       ' The text is selected and focused even after a failed save.
       _ctlTexto.Focus()
   End Sub

   Private Sub OnFocusTimerTick(sender As Object, e As EventArgs) Handles FocusTimer.Tick
       Dim registryPath As String = _registryPath
       Dim registry As New EvteTro.RegWin(True)
       Dim value As String
       Dim util As UtilObreTro
       ' Each tick reads the value. An empty read clears it, stops and disposes the timer, and
       ' hands focus back through MandoFocoAutoCAD. Any other value leaves the timer running.
       value = registry.Leer_Valor(registryPath, "", False)
       If value = "" Then
           registry.Borro_valor(registryPath, "", False)
           FocusTimer.Enabled = False
           FocusTimer.Dispose()
           util = New UtilObreTro()
           util.MandoFocoAutoCAD(Me, Nothing)
       End If
   End Sub

   ''' <summary>
   ''' Turns DBNull into Nothing so SaveRecord can tell missing column values apart. Every other
   ''' value goes through CStr.
   ''' </summary>
   Private Function ToStringOrNull(value As Object) As String
       If value IsNot DBNull.Value Then
           Return CStr(value)
       End If
       Return Nothing
   End Function

   Private Function TryLoadDatabase() As Boolean
       Dim databaseName, installPath As String
       Dim databaseFile As IO.FileInfo
       Dim registry As EvteTro.RegWin
       Dim customFile As IO.FileInfo
       Dim connectionString, selectCommand As String
       Try
           registry = New EvteTro.RegWin(True)
           ' A custom database name is used only when it is non-empty and its file exists.
           ' Otherwise _databasePath becomes Nothing and falls back to the default file under the
           ' install path.
           installPath = registry.Leer_Valor("", "", False)
           databaseName = registry.Leer_Valor(_registryPath & "", "", False)
           If Not databaseName Is Nothing And Not databaseName = "" Then
               _databasePath = installPath & "" & databaseName & ""
               customFile = My.Computer.FileSystem.GetFileInfo(_databasePath)
               If Not customFile.Exists Then
                   _databasePath = Nothing
               End If
           End If
           If _databasePath Is Nothing Then
               _databasePath = installPath & ""
           End If
           databaseFile = My.Computer.FileSystem.GetFileInfo(_databasePath)
           ' Only an existing file gets a new adapter and an empty table filled by ReloadData. A
           ' missing file shows message 24, and any exception shows message 1. Both cases return
           ' False.
           If databaseFile.Exists Then
               selectCommand = ""
               connectionString = "" & _databasePath & ""
               _dataAdapter = New OleDbDataAdapter(selectCommand, connectionString)
               _dataTable = New DataTable()
               ReloadData()
               Return True
           End If
           MsgBox(LanguageSource.msg(24, ""), MsgBoxStyle.Critical)
           Return False
       Catch ex As Exception
           MsgBox(LanguageSource.msg(1, "" & ex.Message), MsgBoxStyle.OkOnly)
           Return False
       End Try
   End Function

   Private Sub CloseWindow(button As EvteTro.BarraSuperior.BotonMarcado)
       ' Closing goes through the shared BarraSuperior, passing on the button that was pressed.
       BarraSuperior.CerrarVentana(button, False, "")
   End Sub

End Class
