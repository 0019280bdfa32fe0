' Event handlers for a form that ties registry values, an OleDb-backed DataTable and database
' files on disk to its list controls. A button click runs an AutoCAD command and starts
' StartupTimer, whose Tick handler keeps polling the registry until a value appears, then fills
' PropertiesPanel from the stored value list. PropertyEditor is built from _dataTable rows, and
' checked rows are removed by running one OleDb command per item, followed by ReloadData.
' WarehouseControl events delete or create entries, each backed by a file in a registry-stored
' folder and a registry key, and selecting an entry records its name and calls TryLoadDatabase.
Imports System.Data.OleDb
Imports System.IO
Imports EvteTro

Partial Public Class Txt_Almacen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Path of the database file that CopyDatabaseFile copies for each new entry, and the one
    ''' placed in the connection string in DeleteCheckedEntries.
    ''' </summary>
    Private _databasePath As String

#Region "Funciones comunes"
    ''' <summary>
    ''' Shared by two buttons, and only starts the work: results are collected later by
    ''' LoadStoredItems when the timer fires.
    ''' </summary>
    Private Sub RunAutoCadCommand(ByVal sender As Object, ByVal e As System.EventArgs) Handles SecondaryButton.Click, ThirdButton.Click

        Dim mode, previousValue As String
        'La clave
        Dim key As String = _registryPath & "_1"
        Dim enabled As Boolean
        Dim registry As New RegWin(True)
        previousValue = CStr(registry.Borro_valor(key, "", False))
        PropertiesPanel.Items.clear()
        enabled = True
        ' Reads a property of whichever button raised the event by late-bound name, so the same
        ' handler writes a different mode per button.
        If CallByName(sender, "", CallType.Get) = "" Then
            enabled = False
        End If
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        ThirdLabel.Text = LanguageSource.msg(17, "")
        Dim util As New UtilObreTro
        mode = CStr(IIf(enabled, "", ""))
        ' The mode is written before the AutoCAD command runs, so the command can read it from the
        ' registry.
        registry.Escribir_Valor(_registryPath, "", mode, False, False, True)
        util.EjecutoOrdenAutoCAD(Nothing, "", Me)
        ' Starting the timer last means polling begins only after the command has been sent; at
        ' 200 ms it checks five times a second.
        With StartupTimer
            .Interval = 200
            .Enabled = True
        End With
    End Sub

    ''' <summary>
    ''' Polls on every tick and does nothing until the registry value exists, so the timer keeps
    ''' running if the command never writes it.
    ''' </summary>
    Private Sub LoadStoredItems(ByVal sender As Object, ByVal e As System.EventArgs) Handles StartupTimer.Tick
        Dim value As String
        Dim key As String = _registryPath & ""
        Dim registry As New RegWin(True)
        Dim names As List(Of String)
        Dim values, entry As Object
        Dim valueName, itemText As String
        Dim item As Propiedades.CadaItem
        value = registry.Leer_Valor(key, "", False, False)
        If value IsNot Nothing Then
            ' The timer is stopped first so that a slow fill cannot be re-entered by another tick.
            StartupTimer.Enabled = False
            With PropertiesPanel
                .Columns.Clear()
                ' The single column is made 40 pixels narrower than the list; for a 300-pixel list
                ' it is 260 wide.
                .Columns.Add(LanguageSource.msg(23, ""), .Width - 40)
                .HeaderStyle = ColumnHeaderStyle.None
                .Items.clear()
            End With
            names = New List(Of String)
            values = registry.Leo_lista_valores(key, False, False, True, True)
            If values IsNot Nothing Then
                For Each entry In values
                    ' Each entry's name is read by late binding and then used to build the key
                    ' that holds the display text.
                    valueName = CStr(CallByName(entry, "", CallType.Get))
                    itemText = registry.Leer_Valor(key & "" & valueName, "", False, False)
                    If itemText IsNot Nothing Then itemText = itemText.Trim
                    ' Texts are trimmed before the duplicate check, so " A" and "A" give one item,
                    ' and the first value name seen is kept as the item key.
                    If Not itemText Is Nothing And Not itemText = "" And Not names.Contains(itemText) Then
                        names.Add(itemText)
                        item = PropertiesPanel.Items.add(itemText, valueName)
                    End If
                Next
            End If
            ThirdLabel.Text = CStr(PropertiesPanel.Items.Count) & LanguageSource.msg(18, "")
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End If
    End Sub

    Private Sub CloseAndExit(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.FormClosed
        BarraSuperior.CerrarVentana(EvteTro.BarraSuperior.BotonMarcado.Cerrar, False, "")
        End
    End Sub

    ''' <summary>
    ''' Each check box enables its own paired control. The list is filled lazily, only when the
    ''' named tab is selected and PropertyEditor is still empty.
    ''' </summary>
    Private Sub UpdateControlStates()
        panelFuentes.Enabled = FirstCheckBox.Checked
        SecondTextBox.Enabled = SixthCheckBox.Checked
        FourthTextBox.Enabled = FourthCheckBox.Checked
        ThirdTextBox.Enabled = FifthCheckBox.Checked
        ColorSelector.Enabled = SeventhCheckBox.Checked
        FirstTextBox.Enabled = ThirdCheckBox.Checked
        OptionsPanel.Enabled = SecondCheckBox.Checked
        If _Tabs_Almacenes_Forms.SelectedTab.Name.ToUpper = "" AndAlso PropertyEditor.Items.Count = 0 Then
            PopulateListView()
        End If
    End Sub

    Private Sub OnSettingChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FirstCheckBox.CheckedChanged, SecondCheckBox.CheckedChanged, ThirdCheckBox.CheckedChanged, FourthCheckBox.CheckedChanged, FifthCheckBox.CheckedChanged, SixthCheckBox.CheckedChanged, SeventhCheckBox.CheckedChanged
        UpdateControlStates()
    End Sub

    ''' <summary>
    ''' The combo drop-down is sized to the form: a 600-pixel-high form with the combo at Top 100
    ''' gives 600 - 250 = 350 pixels.
    ''' </summary>
    Private Sub ResizeListsAndStyleCombo(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Dim dialogs As New Utilidades.Dialogos
        dialogs.ResizeColumnas(PropertiesPanel, Nothing)
        ' _columnHeaders holds the narrow first column added in PopulateListView and is passed
        ' here along with the list.
        dialogs.ResizeColumnas(PropertyEditor, _columnHeaders)
        With ColorComboBox
            .DropDownHeight = Me.Height - (.Top + 150)
            .BackColor = Color.LightBlue
        End With
    End Sub

    Private Sub OnSelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SplitContainer11.SelectedIndexChanged
        UpdateControlStates()
    End Sub

    ''' <summary>
    ''' Items are only gathered during the loop and removed afterwards, because changing
    ''' PropertyEditor.Items while enumerating it would break the For Each.
    ''' </summary>
    Private Sub DeleteCheckedEntries(ByVal sender As Object, ByVal e As System.EventArgs) Handles StatusLabel.Click
        Dim toRemove As List(Of Propiedades.CadaItem)
        Dim anyChecked As Boolean
        Dim adapter As OleDbDataAdapter
        Dim searchText As String
        Dim result As DataSet
        Try
            anyChecked = False
            toRemove = New List(Of Propiedades.CadaItem)
            For Each item As Propiedades.CadaItem In PropertyEditor.Items
                If item.Checked Then
                    anyChecked = True
                    ' The item text is passed through EscapeSearchText before it is joined into
                    ' the command text.
                    searchText = EscapeSearchText(item.Text)
                    adapter = New OleDbDataAdapter("" & searchText & "", "" & _databasePath & "")
                    result = New DataSet
                    ' Fill runs the command; the DataSet is not read afterwards.
                    adapter.Fill(result, "")
                    toRemove.Add(item)
                    adapter.Dispose()
                End If
            Next
            ' With nothing checked, the user sees a message and neither the list nor the table
            ' changes.
            If Not anyChecked Then
                MsgBox(LanguageSource.msg(19, ""), MsgBoxStyle.Information, LanguageSource.msg(20, ""))
                Exit Sub
            End If
            For Each item As Propiedades.CadaItem In toRemove
                PropertyEditor.Items.Remove(item)
            Next
            ReloadData()
        Catch ex As Exception
            ' On any failure, pending edits in _dataTable are rolled back and the list is left as
            ' it was.
            _dataTable.RejectChanges()
        End Try
    End Sub

    ''' <summary>
    ''' Refills _dataTable from the adapter and empties both lists; PropertyEditor is rebuilt later
    ''' by UpdateControlStates or the refresh button, and the combo on its next drop-down.
    ''' </summary>
    Private Sub ReloadData()
        _dataTable.Clear()
        _dataAdapter.Fill(_dataTable)
        ' Turning off case sensitivity makes later Select filters match text regardless of case.
        _dataTable.CaseSensitive = False
        ColorComboBox.Items.Clear()
        PropertyEditor.Items.clear()
    End Sub

    Private Sub OnRefreshClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles FourthButton.Click
        PopulateListView()
    End Sub

    ''' <summary>
    ''' Rebuilds PropertyEditor from rows of _dataTable that match a filter built from FifthTextBox.
    ''' Errors, including a bad filter expression, are swallowed and leave the list partly built.
    ''' </summary>
    Private Sub PopulateListView()
        Dim unit As Single
        Dim header As ColumnHeader
        Dim rows As DataRow()
        Dim index As Integer
        Dim itemName As String
        Dim item As Propiedades.CadaItem
        Dim flag As String
        Dim subItem As Propiedades.CadaItem.CadaSubItem
        Try
            If _dataTable Is Nothing Then
                Exit Sub
            End If
            With PropertyEditor
                .Columns.Clear()
                ' Widths are percentages of the list: a 400-pixel list gives unit 4, so columns of
                ' 20, 260 and 100 pixels.
                unit = CSng(.Width / 100)
                header = .Columns.Add("", 20)
                ' Only the first header is kept, so the resize handler can treat it apart from the
                ' other columns.
                _columnHeaders.Clear()
                _columnHeaders.Add(header)
                .Columns.Add(LanguageSource.msg(21, ""), CInt(unit * 65), HorizontalAlignment.Left)
                .Columns.Add(LanguageSource.msg(22, ""), CInt(unit * 25), HorizontalAlignment.Center)
                .Items.clear()
                rows = _dataTable.Select("" & FifthTextBox.Text & "")
                If rows.Length > 0 Then
                    index = 0
                    For Each row As DataRow In rows
                        itemName = ToStringOrNull(row(""))
                        If itemName IsNot Nothing Then
                            item = .Items.add(itemName, CStr(index))
                            subItem = item.SubItems.add(itemName, Propiedades.CadaItem.CadaSubItem.TipoItem.Texto, Propiedades.CadaItem.CadaSubItem.Origen.Ninguno, Nothing, False, Nothing, Nothing)
                            ' index grows only for rows that have a name, so item keys stay
                            ' consecutive from 0.
                            index += 1
                            flag = ToStringOrNull(row(""))
                            ' The second sub-item is shown as a yes/no cell whose text depends
                            ' only on whether the column value is null.
                            flag = CStr(IIf(flag IsNot Nothing, "", ""))
                            subItem = item.SubItems.add(flag, Propiedades.CadaItem.CadaSubItem.TipoItem.SiNo, Propiedades.CadaItem.CadaSubItem.Origen.Ninguno, Nothing, False, Nothing, Nothing)
                        End If
                    Next
                End If
            End With
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OnFormHidden(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then
            BarraSuperior.CerrarVentana(EvteTro.BarraSuperior.BotonMarcado.Cerrar, False, "")
            End
        End If
    End Sub

    Private Sub OnTabChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlEventArgs) Handles _Tabs_Almacenes_Forms.Selected
        UpdateControlStates()
    End Sub

    ''' <summary>
    ''' Rebuilds the combo on every drop-down so it follows reloads. With no rows the old items stay
    ''' as they were.
    ''' </summary>
    Private Sub FillComboFromRows(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorComboBox.DropDown
        Dim index As Integer
        Dim value As String
        If _dataTable.Rows.Count > 0 Then
            ColorComboBox.Items.Clear()
            index = 0
            For Each row As DataRow In _dataTable.Rows
                value = ToStringOrNull(row(""))
                ColorComboBox.Items.Add(value)
            Next
        End If
    End Sub

    Private Sub SyncComboText(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorComboBox.SelectedIndexChanged
        _ctlTexto.Text = ColorComboBox.Text
    End Sub

    ''' <summary>
    ''' handled is set to True before any check, so the control's default delete is taken over in
    ''' every case, including refusals.
    ''' </summary>
    Private Sub DeleteEntry(ByVal entryName As String, ByRef handled As Boolean) Handles WarehouseControl.BeforeItemEliminado
        Dim storedName, folder As String
        Dim registry As New RegWin(True)
        Dim file As FileInfo
        storedName = registry.Leer_Valor(_registryPath & "", "", False, False)
        folder = registry.Leer_Valor("", "", False, False)
        handled = True
        If entryName = "" Then
            MsgBox(LanguageSource.msg(25, ""), MsgBoxStyle.Critical, LanguageSource.msg(28, ""))
        ElseIf entryName.ToUpper = storedName.ToUpper Then
            MsgBox(LanguageSource.msg(26, ""), MsgBoxStyle.Critical, LanguageSource.msg(28, ""))
        ElseIf entryName.ToUpper = "" Then
            MsgBox(LanguageSource.msg(27, ""), MsgBoxStyle.Critical, LanguageSource.msg(28, ""))
        Else
            ' Only after all checks pass are the entry's file and its registry keys removed; a
            ' missing file is skipped without error.
            file = My.Computer.FileSystem.GetFileInfo(folder & "" & entryName & "")
            If file.Exists Then
                file.Delete()
            End If
            registry.Borro_lista_claves("" & WarehouseControl._ARK_Almacen & "" & entryName, Nothing, False)
        End If
    End Sub

    ''' <summary>
    ''' Runs only for entries whose file does not yet exist; an existing file leaves the registry
    ''' and the loaded database unchanged.
    ''' </summary>
    Private Sub CopyDatabaseFile(ByVal entryName As String, ByRef handled As Boolean) Handles WarehouseControl.BeforeItemSalvado
        Dim folder, target As String
        Dim isNew As Boolean
        Dim existing As FileInfo
        Dim registry As New RegWin(True)
        Dim createKey As Boolean
        Dim copied As Object
        Dim source As FileInfo
        Dim values As Object
        Dim valueName As String
        Dim entry As Object
        folder = registry.Leer_Valor("", "", False, False)
        target = folder & "" & WarehouseControl.text & ""
        existing = My.Computer.FileSystem.GetFileInfo(target)
        isNew = True
        If existing.Exists Then
            isNew = False
        End If
        If isNew Then
            createKey = True
            values = registry.Leo_lista_valores("" & WarehouseControl._ARK_Almacen, False, False, True, True)
            ' Any matching value name means the registry key is already there, so it is not
            ' created again.
            For Each entry In values
                valueName = CStr(CallByName(entry, "", CallType.Get))
                If valueName.ToUpper = "" Then
                    createKey = False
                End If
            Next
            If createKey Then
                registry.Creo_clave_registro("" & WarehouseControl._ARK_Almacen & "", True, False)
            End If
            source = My.Computer.FileSystem.GetFileInfo(_databasePath)
            ' The existence check above means CopyTo does not meet an existing target, since it
            ' throws in that case.
            copied = source.CopyTo(target)
            ' The new entry becomes the current one before TryLoadDatabase runs, in the same way
            ' as SaveValueAndRefresh.
            registry.Escribir_Valor(_registryPath & "", "", WarehouseControl.text, False, False, True)
            TryLoadDatabase()
        End If
    End Sub

    ''' <summary>
    ''' Uses the control's current text, not the value argument, as the name to store before
    ''' reloading.
    ''' </summary>
    Private Sub SaveValueAndRefresh(ByVal value As String) Handles WarehouseControl.ItemSeleccionado
        Dim registry As New RegWin(True)
        registry.Escribir_Valor(_registryPath & "", "", WarehouseControl.text, False, False, True)
        TryLoadDatabase()
    End Sub

    ''' <summary>
    ''' Values 1, 2 and 3 match the Win32 GetAncestor flags GA_PARENT, GA_ROOT and GA_ROOTOWNER.
    ''' </summary>
    Public Enum GetAncestor_Flags As Integer
        GetParent = 1
        GetRoot = 2
        GetRootOwner = 3
    End Enum

#End Region
    End Class
