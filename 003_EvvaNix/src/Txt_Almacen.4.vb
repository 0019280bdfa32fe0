Imports EvteTro.Propiedades
Imports System.Data.OleDb

Partial Public Class Txt_Almacen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles every item of the shared selection menu and acts on the control that was last
    ''' right-clicked, which SetRightClickTag stores in the menu's Tag. Each action branches on
    ''' whether that control is an EvteTro.Propiedades list whose rows are CadaItem, or is treated
    ''' as a CheckedListBox.
    ''' </summary>
    Private Sub ContextMenuItemClicked(ByVal e As Object, ByVal o As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles Menu_Seleccion.ItemClicked

        Try

            ' Kept as a late-bound Object so that the same calls (Items, setitemchecked,
            ' getitemchecked) work on either control type. If Tag is Nothing, the first member
            ' access throws and the outer Catch ends the handler quietly.
            Dim oContenido As Object = e.Tag
            Select Case o.ClickedItem.Name

                Case "LVMenuSeleccionar", "LVMenuDeseleccionar"

                    For i As Integer = 0 To oContenido.Items.count - 1
                        If (TypeOf (oContenido) Is EvteTro.Propiedades) Then
                            Dim Fila As CadaItem = oContenido.Items.Item(i)
                            ' Seleccionar checks every row and Deseleccionar unchecks every row.
                            ' The CheckedListBox branch below tests the opposite name but gives
                            ' the same result.
                            Fila.Checked = IIf(o.ClickedItem.Name = "LVMenuSeleccionar", True, False)
                        Else
                            oContenido.setitemchecked(i, IIf(o.ClickedItem.Name = "LVMenuDeseleccionar", False, True))
                        End If
                    Next

                Case "LVMenuInvertir"

                    For i As Integer = 0 To oContenido.Items.count - 1
                        If (TypeOf (oContenido) Is EvteTro.Propiedades) Then
                            Dim Fila As CadaItem = oContenido.Items.Item(i)
                            ' Flips each row independently, so checked states T,F,F become F,T,T.
                            Fila.Checked = Not Fila.Checked
                        Else
                            'marcar todos los que estan marcados como desmarcado 
                            'y viceversa
                            oContenido.setitemchecked(i, Not (oContenido.getitemchecked(i)))
                        End If
                    Next

                ' Only checked rows or items are changed, and only their first character is
                ' upper-cased.
                Case "LVMenuMayuscula"

                    If (TypeOf (oContenido) Is EvteTro.Propiedades) Then
                        For Each Fila As CadaItem In oContenido.Items
                            If (Fila.Checked) Then
                                ' The second assignment overwrites this one, rebuilding the first
                                ' subitem from the row's Text with its first character
                                ' upper-cased, so "abc" becomes "Abc". An empty Text makes
                                ' Substring throw, and the outer Catch stops the whole handler.
                                Fila.SubItems(0).Text = Fila.SubItems(0).Text.ToLower
                                Fila.SubItems(0).Text = Fila.Text.Substring(0, 1).ToUpper & Fila.Text.Substring(1)
                            End If
                        Next
                    Else
                        Dim d As CheckedListBox = oContenido
                        For i As Integer = 0 To d.Items.Count - 1
                            If (d.CheckedItems.Contains(d.Items(i))) Then
                                Dim descr As String = d.Items(i)
                                ' The rest of the string is kept as it is, so "aBC" becomes "ABC".
                                ' An empty item makes Substring throw.
                                descr = descr.Substring(0, 1).ToUpper & descr.Substring(1)
                                d.Items(i) = descr
                            End If
                        Next
                    End If

                ' Only LVMenuMinuscula lowercases; LVMenuMayusculasPrimeraLetra upper-cases the
                ' whole text. IIf evaluates both ToLower and ToUpper before it picks one.
                Case "LVMenuMinuscula", "LVMenuMayusculasPrimeraLetra"

                    If (TypeOf (oContenido) Is EvteTro.Propiedades) Then
                        For Each Fila As CadaItem In oContenido.Items
                            If (Fila.Checked) Then
                                Fila.SubItems(0).Text = IIf(o.ClickedItem.Name = "LVMenuMinuscula", Fila.Text.ToLower, Fila.Text.ToUpper)
                            End If
                        Next
                    Else
                        Dim d As CheckedListBox = oContenido
                        For i As Integer = 0 To d.Items.Count - 1
                            If (d.CheckedItems.Contains(d.Items(i))) Then
                                Dim descr As String = d.Items(i)
                                descr = IIf(o.ClickedItem.Name = "LVMenuMinuscula", descr.ToLower, descr.ToUpper)
                                d.Items(i) = descr
                            End If
                        Next

                    End If

                ' Removes every entry, checked or not.
                Case "LVMenuListaASeleccionar"

                    If (TypeOf (oContenido) Is EvteTro.Propiedades) Then
                        oContenido.Items.Clear()
                    Else
                        Dim d As CheckedListBox = oContenido
                        d.Items.Clear()
                    End If

            End Select

            ' A reference comparison: the database actions run only when the menu was opened over
            ' PropertyEditor. ReloadData then runs after any menu item on that control, including
            ' the list actions above.
            If (oContenido Is PropertyEditor) Then
                Select Case o.ClickedItem.Name

                    Case "LVMenuLimpiarDatos", "LVMenuInvertirModo", "LVMenuLimpiarSeleccion"

                        ' The menu is hidden before the per-row reload loop so that it doesn't
                        ' stay on screen during the wait.
                        Cursor.Current = Cursors.WaitCursor
                        Menu_Seleccion.Hide()

                        Dim oBuilder As OleDbCommandBuilder = New OleDbCommandBuilder(_dataAdapter)
                        _dataAdapter.AcceptChangesDuringFill = True
                        ' Each checked row is reloaded with recargar False, so ReloadData runs
                        ' once after the loop instead of once per row.
                        For Each Fila As CadaItem In PropertyEditor.Items
                            If (Fila.Checked) Then LoadItemData(Fila, False)
                        Next
                        Cursor.Current = Cursors.Default

                End Select
                ReloadData()
            End If

        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Runs the query held in the row's Text, wrapped as a derived table aliased frKey, selecting
    ''' the column list held in its first subitem, against the Jet database at _databasePath. For
    ''' example, Text "SELECT * FROM T" and subitem "Campo" give SELECT Campo FROM (escaped text)
    ''' frKey. The row's Text is replaced by the subitem text only if every step succeeds.
    ''' </summary>
    Private Sub LoadItemData(ByVal e As CadaItem, Optional ByVal recargar As Boolean = True)

        Try
            With e
                Dim dGe As OleDb.OleDbDataAdapter
                Dim cDato As String = .Text
                Dim cRef As String = .SubItems(0).Text
                ' The row text goes through EscapeSearchText before it is placed inside the
                ' parentheses.
                Dim cCmd As String = EscapeSearchText(cDato)

                dGe = New OleDb.OleDbDataAdapter("SELECT " & cRef & _
                " FROM" & vbCrLf & "(" & cCmd & _
                ") frKey",
                                 "Provider= Microsoft.Jet.OLEDB.4.0; Data Source=" & _databasePath & "")

                Dim dTablaAlmacen As New DataSet
                ' The DataSet is local and isn't read afterwards; if the fill throws, the Catch
                ' skips the reload and the Text update.
                dGe.Fill(dTablaAlmacen, "tAlmacen")
                dGe.Dispose()
                ' recargar defaults to True, so a single edit reloads at once, while the menu loop
                ' passes False.
                If recargar Then ReloadData()
                .Text = cRef
            End With
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Raised when a subitem in PropertyEditor is edited; reloads its parent row with the default
    ''' recargar True.
    ''' </summary>
    Private Sub OnSubItemRefresh(ByVal e As Object, ByVal o As EvteTro.Propiedades.CadaItem.CadaSubItem) Handles PropertyEditor.ElementoEditado

        Try
            LoadItemData(o._CadaItem)
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Only right clicks update the Tag, so a left click keeps the previous menu target.
    ''' </summary>
    Private Sub SetRightClickTag(ByVal e As Object, ByVal o As MouseEventArgs) Handles PropertiesPanel.MouseDown, pro_Lista.MouseDown, pro_ArchivosDestino.MouseDown, pro_ArchivosOrigen.MouseDown, PropertyEditor.MouseDown

        If o.Button = Windows.Forms.MouseButtons.Right Then
            Menu_Seleccion.Tag = e
        End If

    End Sub

    ''' <summary>
    ''' Saves according to the selected tab, counts the entries for which SaveEntry returns True,
    ''' then writes pending _dataTable changes through _dataAdapter and reloads.
    ''' </summary>
    Private Sub SalvarAlmacen(ByVal e As Object, ByVal o As EventArgs) Handles pro_Cargar.Click

        Cursor.Current = Cursors.WaitCursor

        Try

            Dim LCambios As Boolean = False
            Dim cont As Integer = 0
            Dim LEliminado As Boolean = False

            Select Case SplitContainer11.SelectedTab.Name

                Case "TPDatos"

                    For Each oItem As CadaItem In PropertiesPanel.Items

                        If oItem.Checked Then
                            ' Only this tab passes True as SaveEntry's second argument, and it
                            ' passes the item's Name rather than its text.
                            LEliminado = SaveEntry(oItem.Name, True)
                            LCambios = True
                        End If
                        If (LEliminado) Then cont += 1

                    Next

                Case "TPDatosUnicoRegistro"

                    ' On the single-record tab, LCambios is set only when SaveEntry returns True,
                    ' unlike the other tabs.
                    LEliminado = SaveEntry(TextBox9.Text, False)
                    If LEliminado Then
                        LCambios = True
                        cont = 1
                    End If

                Case Else

                    ' Maps the tab to its list. Any other tab name leaves G5 as Nothing, so the
                    ' For Each throws into the Catch, which rejects changes and shows the error
                    ' message.
                    Dim G5 As CheckedListBox
                    Select Case SplitContainer11.SelectedTab.Name
                        Case "TPDatosDGV"
                            G5 = pro_ArchivosOrigen
                        Case "TPDatosSeleccion"
                            G5 = pro_ArchivosDestino
                        Case "TPDatosTablas"
                            G5 = pro_Lista
                    End Select

                    For Each cod As String In G5.CheckedItems

                        LEliminado = SaveEntry(cod, False)
                        ' LCambios becomes True for every checked string, whatever SaveEntry
                        ' returns.
                        LCambios = True
                        If (LEliminado) Then cont += 1
                    Next

            End Select

            If LCambios Then

                ' GetChanges returns Nothing when no rows changed. Otherwise Update writes them
                ' and AcceptChanges marks them as committed locally.
                If Not (_dataTable.GetChanges Is Nothing) Then
                    _dataAdapter.Update(_dataTable.GetChanges())
                    _dataTable.AcceptChanges()
                End If

                ReloadData()

                Cursor.Current = Cursors.Default

                ' The count is placed in front of the localized text, for example "3" followed by
                ' the message.
                MsgBox(cont & LanguageSource.msg(6, "Se han eliminado en total XX registros"), _
                                vbInformation, LanguageSource.msg(7, "Aviso"))
            Else
                Cursor.Current = Cursors.Default
                MsgBox(LanguageSource.msg(8, "No existen cambios, por lo que no se guarda ningún cambio"), _
                             vbExclamation, LanguageSource.msg(9, "Aviso:"))
            End If

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            ' Discards uncommitted edits so the table returns to its last accepted state.
            _dataTable.RejectChanges()
            MsgBox(LanguageSource.msg(10, "Error salvando"), MsgBoxStyle.Critical, LanguageSource.msg(11, "Error:"))
        End Try

    End Sub

    ''' <summary>
    ''' Clicking the label opens a picker filtered to .mdb and passes the chosen path to
    ''' LoadFileLines through TextBox8. Because CheckFileExists is False, a typed name that doesn't
    ''' exist is accepted and only leaves the list cleared.
    ''' </summary>
    Private Sub BrowseFile(ByVal e As Object, ByVal o As EventArgs) Handles ListMessageLabel.Click

        Try
            FourthLabel.Text = ""

            Dim dlg As OpenFileDialog = New OpenFileDialog()
            With dlg
                .Title = LanguageSource.msg(12, "Seleccione el fichero a abrir")
                .Filter = LanguageSource.msg(13, "Ficheros de Access (*.mdb)|*.mdb")
                .InitialDirectory = Application.StartupPath
                .AddExtension = True
                .CheckFileExists = False
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    TextBox8.Text = .FileName
                    LoadFileLines()
                End If
            End With
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Reads the file named in TextBox8 as text lines into pro_Lista, trimming each line and
    ''' skipping blank ones. It uses the legacy file number 12.
    ''' </summary>
    Private Sub LoadFileLines()

        Cursor.Current = Cursors.WaitCursor
        Try

            Dim nombre As String
            pro_Lista.Items.Clear()
            Dim infoFich As System.IO.FileInfo

            infoFich = My.Computer.FileSystem.GetFileInfo(TextBox8.Text)

            If infoFich.Exists Then
                FileOpen(12, infoFich.FullName, OpenMode.Input)
                Do While (Not EOF(12))
                    nombre = LineInput(12)
                    nombre = nombre.Trim
                    If nombre <> "" Then pro_Lista.Items.Add(nombre)
                Loop
                FileClose(12)
                FourthLabel.Text = pro_Lista.Items.Count & LanguageSource.msg(14, " datos recuperados")
            End If

        Catch ex As Exception
            ' Closes file number 12 after an error so that the next call can open it again.
            FileClose(12)
        End Try
        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Replaces the contents of pro_ArchivosOrigen with the clipboard text, split by
    ''' SplitUniqueLines, and shows the count in SixthLabel.
    ''' </summary>
    Private Sub PasteFromClipboard(ByVal e As Object, ByVal o As System.EventArgs) Handles Btn_AbrirArchivosDestino.Click

        Cursor.Current = Cursors.WaitCursor
        SixthLabel.Text = LanguageSource.msg(15, "Reading data")

        Try
            pro_ArchivosOrigen.Items.Clear()
            Dim cadena As String = Clipboard.GetText
            Dim lista As List(Of String) = SplitUniqueLines(cadena)
            For Each i As String In lista : pro_ArchivosOrigen.Items.Add(i) : Next
            SixthLabel.Text = pro_ArchivosOrigen.Items.Count & LanguageSource.msg(16, " datos recuperados")
        Catch ex As Exception
        End Try

        Cursor.Current = Cursors.Default

    End Sub

    Private Sub OnSelectedItemChanged(ByVal e As Object, ByVal o As EventArgs) Handles ValuesListBox.SelectedIndexChanged

        Dim nombre As String = ValuesListBox.SelectedItem
        ' SelectedItem is Nothing when the selection is cleared, for example after Items.Clear.
        If nombre Is Nothing Then Exit Sub
        LoadRecordIntoControls(nombre)

    End Sub

    ''' <summary>
    ''' Runs on each timer tick. While _ctlTexto or ValuesListBox has focus the timer keeps running;
    ''' otherwise the list is hidden and the timer stops.
    ''' </summary>
    Private Sub OnFocusLeave(ByVal e As Object, ByVal o As EventArgs) Handles RefreshTimer.Tick

        If _ctlTexto.Focused Or ValuesListBox.Focused Then Exit Sub

        ValuesListBox.Visible = False

        RefreshTimer.Enabled = False

    End Sub

End Class
