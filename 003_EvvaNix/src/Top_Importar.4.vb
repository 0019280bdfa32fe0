' Drives an import form that reads a text file into a content list, guesses its field separator,
' checks the data and then reloads two registry views. Choosing a file fills the list and sets the
' options panel's _ARK_Valor from the first line. Confirming from the top bar then checks that
' value and the first line before loading. The separator in _ARK_Valor is shared between loading
' and checking, and "¦" is stored as "\¦" there. Option changes and the Shown event re-run
' ActLook. Shown also refreshes both views and reloads the file. Selecting or saving in the store
' control passes its value into both view refreshes.
Partial Public Class Top_Importar
    Inherits Form


    Private Sub HandleMarkedButton(ByVal e As EvteTro.BarraSuperior.BotonMarcado) Handles StatusBar.BotonPinchado
        ' Only button value 1 runs the checks and the load; any other value goes straight to
        ' closing. A failed check exits before CerrarVentana, so the window stays open.
        If e = 1 Then
            '==========================================================
            'Control de Valores obligatorios
            '==========================================================
            Select Case GetOptionsPanel()._ARK_Valor
                ' An empty separator means no file was loaded or none of the known separators
                ' appeared in its first line.
                Case ""
                    '---------------------------------------------
                    'Indicamos que se debe informar el campo principal
                    '---------------------------------------------
                    MsgBox(GetLanguageSelector().msg(12, "Debe informar el campo principal"), MsgBoxStyle.Critical, GetLanguageSelector().msg(13, "Control de datos"))
                    Exit Sub
            End Select

            If GetContentList().Items.Count = 0 Then
                MsgBox(GetLanguageSelector().msg(14, "Error en el nombre de campos a importar, no se puede reconocer la formación del texto, mínimo debe existir 3 campos: menú, submenú y valor"), MsgBoxStyle.Critical, GetLanguageSelector().msg(15, "Formato de datos"))
                Exit Sub
            End If
            ' Only the first line is checked for its field count.
            Dim f As String = GetContentList().Items(0)
            Dim _ARK_Valor As String = GetOptionsPanel()._ARK_Valor
            ' Undoes the escaping LoadFileLines applies when it stores "¦" as "\¦".
            If _ARK_Valor = "\¦" Then
                _ARK_Valor = "¦"
            End If
            Dim x = f.Split(_ARK_Valor)

            ' UBound below 2 means fewer than three fields: "a;b;c" split on ";" gives UBound 2
            ' and passes, while "a;b" gives 1 and is rejected.
            If UBound(x) < 2 Then
                MsgBox(GetLanguageSelector().msg(14, "Error en el nombre de campos a importar, no se puede reconocer la formación del texto, mínimo debe existir 3 campos: menú, submenú y valor"), MsgBoxStyle.Critical, GetLanguageSelector().msg(15, "Formato de datos"))
                Exit Sub
            End If

            '==========================================================
            'Carga de datos
            '==========================================================
            ActLV_REGEDIT(False, Nothing)
            ActLV_REGEDIT_Table(False, Nothing)
        End If
        ' Reached after a successful load or for any non-confirm button.
        BarraSuperior.CerrarVentana(e, False, "")
    End Sub

    Private Sub OnBrowseClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ActionButton.Click
        Dim OpenFileDialog1 As New OpenFileDialog()

        '-------------------------------------------
        'Definimos los parámtros con STRING de OBRETRO_NET
        '-------------------------------------------
        With OpenFileDialog1
            .Title = GetLanguageSelector().msg(16, "Selecionar fichero de importación")
            .Filter = GetLanguageSelector().msg(17, "Ficheros importados(*.arkimp)|*.arkimp|Ficheros(*.txt)|*.txt|Todos los ficheros|*.*")
            .InitialDirectory = Application.StartupPath
            .AddExtension = True
            ' A name that does not exist is accepted here, and LoadFileLines then skips reading
            ' because fi.Exists is false.
            .CheckFileExists = False
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                GetFileNameBox().Text = .FileName
                LoadFileLines()
            End If
        End With
    End Sub

    Private Sub LoadFileLines()
        Dim Datos As String
        Try
            ' The list is hidden and a wait cursor shown while it fills, and visibility is
            ' restored on every exit path, including the exception path.
            GetContentList().Items.Clear()
            GetContentList().Visible = False
            Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Dim f As New EvteTro.RegWin(True)
            If GetFileNameBox().Text = "" Then
                Cursor.Current = System.Windows.Forms.Cursors.Default
                GetContentList().Visible = True
                Exit Sub
            End If
            Dim fi As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(GetFileNameBox().Text)
            Dim i As Int32 = 0
            If fi.Exists Then
                ' File number 12 is fixed, which is why the Catch block also closes 12.
                FileOpen(12, fi.FullName, OpenMode.Input)
                Do Until EOF(12)
                    Datos = LineInput(12)
                    If i = 0 Then
                        ' Separator detection runs on the first line only. Each candidate from the
                        ' "Variables" list that the line contains overwrites _ARK_Valor, so the
                        ' last match wins. "¦" is stored as "\¦" and "\" as "\\".
                        For Each c In f.Leo_lista_valores("Variables", False, False, True, False)
                            Dim cCampo As String = c.Texto
                            If cCampo = "¦" Then cCampo = "\¦"
                            If Datos.Contains(c.Texto) Then
                                If cCampo = "\" Then cCampo = "\\"
                                GetOptionsPanel()._ARK_Valor = cCampo
                            End If
                        Next
                    End If
                    If Not Datos Is Nothing Then
                        GetContentList().Items.Add(Datos)
                    End If
                    i = i + 1
                Loop
                FileClose(12)
                ' Shows how many lines were read, since i grows once per line.
                GetLineCountBox().Text = CStr(i)
            End If
            Cursor.Current = System.Windows.Forms.Cursors.Default
            GetContentList().Visible = True
        Catch ex As Exception
            FileClose(12)
            GetContentList().Visible = True
        End Try
    End Sub

    Private Sub OnFieldChangedReload(ByVal _Campo As String) Handles SeptenaryOptionsPanel.OpcionMarcada
        ActLook()
    End Sub

    Private Sub OnReloadRequested(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ActLook()
    End Sub

    Private Sub OnNameChangedReload(ByVal Texto As String) Handles OptionsPanel.OpcionMarcada
        ActLook()
    End Sub

    Private Sub OnValueChangedReload(ByVal Texto As String) Handles OctonaryOptionsPanel.OpcionMarcada
        ActLook()
    End Sub

    ''' <summary>
    ''' When the form is first shown, both views load with True and no value, then the file named in
    ''' the box is read again.
    ''' </summary>
    Private Sub OnRefreshClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ActLV_REGEDIT(True, Nothing)
        ActLV_REGEDIT_Table(True, Nothing)
        LoadFileLines()
    End Sub

    Private Sub AddNewItem(ByVal _Texto As Object) Handles PropertiesStore.CrearNuevoRegistro
        ' The new number is the current count plus one, so with three items the new one gets "4",
        ' and its default name is "Carpeta".
        Dim Numero As String = GetPropertiesStore().Items.Count + 1
        Dim Nombre As String = "Carpeta"

        CargarNuevoCampo(Numero, Nombre)
    End Sub


    Private Sub RemoveItem(ByVal sender As Object, ByVal ITEM As EvteTro.Propiedades.CadaItem) Handles PropertiesStore.EliminoUnRegistro
        If Not ITEM Is Nothing Then
            GetPropertiesStore().Items.Remove(ITEM)
        End If
    End Sub

    ''' <summary>
    ''' Saving refreshes both views with False. Selection below passes True and also re-runs
    ''' ActLook.
    ''' </summary>
    Private Sub ApplyValueFilter(ByVal Valor As String) Handles StoreControl.ItemSalvado
        ActLV_REGEDIT(False, Valor)
        ActLV_REGEDIT_Table(False, Valor)
    End Sub

    Private Sub ApplyValueAndReload(ByVal Valor As String) Handles StoreControl.ItemSeleccionado
        ActLV_REGEDIT(True, Valor)
        ActLV_REGEDIT_Table(True, Valor)
        ActLook()
    End Sub

End Class
