Imports System.Data.OleDb
Imports EvteTro

Partial Public Class Txt_Almacen
    Inherits Form

    Dim _rutaDGV As String
    Dim RutaSugerencias, Sufijo_Iconos, Sufijo_Extra As String


#Region "Sugeridor ARK"


    ''' <summary>
    ''' Añade el nombre a la lista de sugerencias
    ''' </summary>
    Private Function SaveEntry(ByVal strNombre As String, Optional PorValor As Boolean = False) As Boolean
        Try
            Dim strSQLSugerencias As String
            Dim filasSuger As DataRow()
            Dim ValorSelect As String
            Dim reg As New RegWin(True)
            Dim ValClaveSugerencia As String = strNombre


            strSQLSugerencias = _rutaDGV & RutaSugerencias

            ' With PorValor, strNombre is the registry "Valor" under the suggestion key.
            ' ValClaveSugerencia keeps the name that was passed in, because the control, icon and
            ' extra lists below are read under that original key.
            If PorValor Then strNombre = reg.Leer_Valor(strSQLSugerencias & strNombre, "Valor", False, False)

            ValorSelect = Replace(strNombre, "'", "''")
            ' This is an exact match on the stored key. If a row already has this key, nothing is
            ' added and the function returns False.
            filasSuger = _dataTable.Select("Clave_Sugerencia = '" & ValorSelect & "'")
            If filasSuger.Length = 0 Then
                Dim commandBuilder As New OleDb.OleDbCommandBuilder(_dataAdapter)
                Dim filaNueva As DataRow

                ''añadimos la fila
                filaNueva = _dataTable.NewRow()
                filaNueva("Clave_Sugerencia") = strNombre
                Dim claveMostrar As String = strNombre
                ' Only the display name is cut to 254 characters. Clave_Sugerencia keeps the full
                ' text, so a 300-character name is stored whole but shown as its first 254
                ' characters.
                If claveMostrar.Length > 254 Then
                    claveMostrar = claveMostrar.Substring(0, 254)
                End If
                filaNueva("Nombre_Mostrar_Sugerencia") = claveMostrar


                ''Para cada uno de los EvteTro, añadimos el valor a la tabla con el
                ''mismo nombre, para poder recuperarlos.

                If PorValor Then
                    Dim listaNombresControles As Object = reg.Leo_lista_valores(strSQLSugerencias & ValClaveSugerencia, False, False, True, False)
                    For Each infoControl In listaNombresControles
                        Dim nombreControl As String = infoControl.FN_IZQUIERDA
                        Dim valorControl As String = infoControl.FN_DERECHA
                        ' An empty NOMBRE entry is stored as the literal text "Clave_Sugerencia".
                        ' A non-null Ctr_NOMBRE is what later makes LoadRecordIntoControls fill
                        ' the controls.
                        If nombreControl = "NOMBRE" And valorControl = "" Then
                            valorControl = "Clave_Sugerencia"
                        End If
                        filaNueva("Ctr_" & nombreControl) = valorControl
                    Next

                    Dim listaRefIconos As Object = reg.Leo_lista_valores(strSQLSugerencias & ValClaveSugerencia & Sufijo_Iconos, False, False, True, False)
                    ValorSelect = ""
                    For Each fila In listaRefIconos
                        Dim nombreIcono As String = fila.FN_IZQUIERDA
                        Dim valorIcono As String = fila.FN_DERECHA
                        'Añadimos porque es único para la sugerencia, y existe tabla para guardar la Ruta del icono y la ruta de la imagen (con formato)
                        ValorSelect = ValorSelect & "~" & nombreIcono & "#" & valorIcono
                    Next
                    ' Each registry pair is appended as "~name#value". For pairs a=1 and b=2 this
                    ' gives "~a#1~b#2", and an empty list gives "".
                    filaNueva("Referencia_Icono") = ValorSelect

                    Dim listaDatosExtra As Object = reg.Leo_lista_valores(strSQLSugerencias & ValClaveSugerencia & Sufijo_Extra, False, False, True, False)
                    ValorSelect = ""
                    For Each fila In listaDatosExtra
                        Dim NombreCtrlGetExtra As String = fila.FN_IZQUIERDA
                        Dim ValorCtrlGetExtra As String = fila.FN_DERECHA
                        'Añadimos porque es único para la sugerencia, y existe tabla para guardar la Ruta del icono y la ruta de la imagen (con formato)
                        ValorSelect = ValorSelect & "~" & NombreCtrlGetExtra & "#" & ValorCtrlGetExtra
                    Next
                    filaNueva("Extra_Datos") = ValorSelect
                End If


                ' Once added, the row is matched by later Select calls in UpdateSuggestions and
                ' LoadRecordIntoControls.
                _dataTable.Rows.Add(filaNueva)
                Return True
            End If
            Return False
        Catch ex As Exception
            ' A failure also returns False, so callers cannot tell it apart from a duplicate.
            MsgBox(LanguageSource.msg(2, "Error al annadir a la lista " & ex.Message))
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Escapa los caracteres especiales para las querys
    ''' </summary>
    Private Function EscapeSearchText(ByVal strClave As String) As String
        Try
            Dim cadSelect As String

            Dim cadFinal As String = ""
            Dim lista As List(Of String) = New List(Of String)(New String() {"'", "<", ">", "(", ")", "'", "#", ";"})
            ' An apostrophe is doubled, each other listed character is wrapped in brackets and "%"
            ' is doubled. For example "A(1)%"
            ' becomes "A[(]1[)]%%". Empty input gives "", and Nothing input ends in the Catch and
            ' returns Nothing.
            For Each car As String In strClave
                If car = "'" Then
                    car = "''"
                ElseIf lista.Contains(car) Then
                    car = "[" & car & "]"
                End If
                If car = "%" Then
                    car = "%%"
                End If
                cadFinal = cadFinal & car
            Next

            cadSelect = cadFinal

            Return cadSelect
        Catch ex As Exception
            Return Nothing
        End Try
    End Function


    Private Sub UpdateSuggestions(sender As Object, e As EventArgs) Handles _ctlTexto.TextChanged
        Dim filasEncontradas As DataRow()
        Dim longitudEncontrada As Integer
        Dim elMax As Integer = 0
        Dim cont As Integer = 0

        Dim valorProc As String
        Dim elControl As String
        Dim longitud As Integer

        Dim posicion As Point

        Try
            FirstCheckBox.Checked = False
            ValuesListBox.Visible = False
            ValuesListBox.Items.Clear()

            ' After Backspace removes a selected tail, OnSearchKeyDown sets _isPlaced, so no list
            ' or auto-fill is offered until another key is pressed.
            If _isPlaced Then Exit Sub

            If _ctlTexto.Text = "" Then Exit Sub


            ''Cojo los elementos que cumplen la primera parte de la clave
            valorProc = EscapeSearchText(_ctlTexto.Text)
            ' This is a prefix match and only decides CheckBoxSaveOnExit: it is checked when no
            ' stored key starts with the typed text.
            filasEncontradas = _dataTable.Select("Clave_Sugerencia Like '" & valorProc & "%'")
            If filasEncontradas.Length = 0 Then
                CheckBoxSaveOnExit.Checked = True
            Else
                CheckBoxSaveOnExit.Checked = False
            End If

            ''AÑADO LOS ITEMS A LA LISTA DESPLEGABLE
            filasEncontradas = _dataTable.Select("Clave_Sugerencia Like '%" & valorProc & "%'")
            For Each fila As DataRow In filasEncontradas
                elControl = fila.Item("Clave_Sugerencia")
                longitudEncontrada = elControl.Length()
                If longitudEncontrada > elMax Then
                    elMax = longitudEncontrada
                End If
                ValuesListBox.Items.Add(elControl)
                cont += 1
            Next

            ' With a single match that starts with the typed text, the record is loaded and the
            ' text after what was typed is
            ' selected. For example, typing "Tor" loads "Tornillo" and selects "nillo", so the
            ' next keystroke overwrites it.
            If filasEncontradas.Length = 1 AndAlso CheckBoxCopyRecords.Checked AndAlso CStr(filasEncontradas(0).Item("Clave_Sugerencia")).StartsWith(_ctlTexto.Text, StringComparison.CurrentCultureIgnoreCase) Then
                longitud = _ctlTexto.TextLength
                LoadRecordIntoControls(filasEncontradas(0).Item("Clave_Sugerencia"))
                ''seleccionamos hasta la parte oculta (para seguir escribiendo la siguiente
                _ctlTexto.Select(longitud, _ctlTexto.TextLength)
                _ctlTexto.Focus()
                Exit Sub
            End If

            If filasEncontradas.Length > 0 Then
                posicion = _ctlTexto.GetPositionFromCharIndex(_ctlTexto.TextLength)
                'transformamos a coordenadas de pantalla
                posicion = _ctlTexto.PointToScreen(posicion)
                'transformamos a coordenadas de cliente
                posicion = Me.PointToClient(posicion)
                ' The list opens 15 pixels below the caret.
                posicion.Y = posicion.Y + 15
                With ValuesListBox
                    .Refresh()
                    .Location = posicion
                    ' The size comes from a rough 10 pixels per character and 20 pixels per row.
                    ' Three matches with a longest key of 12 characters give 120 by 60, which is
                    ' then clipped to the form height and to _ctlTexto's width.
                    .Width = elMax * 10
                    .Height = cont * 20

                    Dim rect As Rectangle = .Bounds
                    'ajustamos en los límites del formulario
                    If rect.Height > Me.Height - posicion.Y Then
                        .Height = Me.Height - posicion.Y - _bottomOffset
                    End If
                    If rect.Width > _ctlTexto.Width - posicion.X Then
                        .Width = _ctlTexto.Width - posicion.X - _rightOffset
                    End If
                    .BringToFront()
                    .Visible = CheckBoxCopyRecords.Checked

                End With
                Me.Focus()
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub LoadRecordIntoControls(ByVal valor As String)
        Dim ValorSelect As String

        Dim filasEncontradas() As DataRow
        Dim filaBD As DataRow
        Dim NombreCtrl As String
        Dim ValorCtrl As String

        Try
            CheckBoxSaveOnExit.Checked = False
            FirstCheckBox.Checked = False

            ' Quotes are doubled here for the exact-match expression rather than using
            ' EscapeSearchText.
            ValorSelect = Replace(valor, "'", "''")
            filasEncontradas = _dataTable.Select("Clave_Sugerencia = '" & ValorSelect & "'")
            If filasEncontradas.Length > 0 Then
                filaBD = filasEncontradas(0)
                NombreCtrl = filaBD.Item("Nombre_Mostrar_Sugerencia")
                _ctlTexto.Text = NombreCtrl

                ValuesListBox.Visible = False

                ''Los ponemos a chequeado cuando ya modificamos
                If filasEncontradas(0).Item("Ctr_NOMBRE") IsNot DBNull.Value Then
                    FirstCheckBox.Checked = True
                    Dim dialogos As New Utilidades.Dialogos

                    ''Para ir en orden hay que ponerlos al revés ya que se van colocando
                    ''delante, pero me fastidia. Asi que los he puesto en el orden criterio
                    Dim listaNombres() As String = {"WEB", "FALTANTE", "REFERENCIA", "FECHA", "LOTE", "CODIGO", "NOMBRE"}
                    ' NOMBRE is handled last, so its Text assignment runs after the other controls
                    ' are set.
                    For Each Nombre As String In listaNombres
                        Dim valorCelda As Object = filasEncontradas(0).Item("Ctr_" & Nombre)
                        If valorCelda IsNot DBNull.Value Then
                            ValorCtrl = CStr(valorCelda)
                            ''Si no existe el control, es por tanto era un chk
                            Dim elControl As Control = dialogos.BuscoControlByName("txt" & Nombre, Me)
                            Dim elchk As CheckBox = dialogos.BuscoControlByName("chk" & Nombre, Me)

                            ' FALTANTE is processed without a checkbox. For the other names, the
                            ' txt and chk controls must both exist.
                            If (elchk IsNot Nothing And elControl IsNot Nothing) Or Nombre = "FALTANTE" Then
                                If Nombre <> "FALTANTE" Then
                                    ' A non-empty stored value ticks the checkbox, and the
                                    ' checkbox state enables or disables the matching control.
                                    elchk.Checked = IIf(ValorCtrl <> "", True, False)
                                    elControl.Enabled = elchk.Checked
                                End If

                                Select Case Nombre
                                    Case "CODIGO"
                                        ' CODIGO and WEB are set through _ARK_Valor, because their
                                        ' controls are SelColor and PanelOpciones rather than
                                        ' plain text boxes.
                                        Dim elcontrol2 As SelColor = elControl
                                        elcontrol2._ARK_Valor = ValorCtrl
                                    Case "WEB", "USUARIO"
                                        Dim elcontrol2 As PanelOpciones = elControl
                                        elcontrol2._ARK_Valor = ValorCtrl
                                        elcontrol2.refresh()
                                    Case Else
                                        elControl.Text = ValorCtrl
                                End Select
                            End If

                        End If

                    Next

                Else
                    ''Si lo dejamos sin marcar daría error. Sale si no tiene extramarcado
                    ''los datos del control deselccionables
                    FirstCheckBox.Checked = False
                End If


            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub OnSearchKeyDown(sender As Object, e As KeyEventArgs) Handles _ctlTexto.KeyDown
        ' Every key other than Backspace-with-selection clears _isPlaced, so suggestions resume on
        ' the next text change.
        _isPlaced = False
        If (e.KeyData = Keys.Down Or e.KeyData = Keys.Up) AndAlso ValuesListBox.Items.Count > 0 Then
            ' Up and Down always load the first listed suggestion, not the one under the cursor.
            Dim valorProc As String = ValuesListBox.Items(0)
            LoadRecordIntoControls(valorProc)
        End If
        If e.KeyData = Keys.Back Then
            If _ctlTexto.SelectedText <> "" Then
                Dim texto As String = _ctlTexto.Text
                Try
                    _isPlaced = True
                    ValuesListBox.Hide()
                Catch ex As Exception

                End Try

            End If
        End If

    End Sub

    Private Sub StartSuggestionTimer(sender As Object, e As EventArgs) Handles _ctlTexto.Leave
        If ValuesListBox.Visible Then
            RefreshTimer = New Timer
            Dim elTimer As Timer = RefreshTimer
            ' The timer is created only while the suggestion list is visible, and it ticks every
            ' 300 ms.
            elTimer.Interval = 300
            elTimer.Enabled = True
            elTimer = Nothing
        End If
    End Sub

#End Region


#Region "sugeridor web"

    Private Function SplitUniqueLines(ByVal ValorArray As String) As List(Of String)
        Try
            Dim ListaFinal As New List(Of String)
            Dim NombreAMeter As String = ""

            ValorArray = Trim(ValorArray)
            ' Splitting on LF and then trimming also removes a trailing CR, so CRLF text works
            ' too. For example " a\r\nb\n\na" gives ["a", "b"]: blanks and repeats are dropped and
            ' first-seen order is kept.
            Dim strSplit As Object = ValorArray.Split(vbLf)
            Dim ValorBrute As String
            For Each linea As String In strSplit
                ValorBrute = linea
                ValorBrute = ValorBrute.Trim
                If ValorBrute <> "" Then
                    If Not ListaFinal.Contains(ValorBrute) Then
                        ListaFinal.Add(ValorBrute)
                    End If
                End If
            Next

            Return ListaFinal
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Private Sub OnAddressKeyDown(sender As Object, e As KeyEventArgs) Handles pro_TxtDestino.KeyDown
        If e.KeyData = Keys.Enter Then
            FifthLabel.Text = LanguageSource.msg(3, "")
            Cursor.Current = Cursors.WaitCursor
            pro_ClonarEstructura.Navigate(pro_TxtDestino.Text)
        End If
    End Sub

    Private Sub OnGoButtonClick(sender As Object, e As EventArgs) Handles PrimaryButton.Click
        FifthLabel.Text = LanguageSource.msg(4, "")
        Cursor.Current = Cursors.WaitCursor
        pro_ClonarEstructura.Navigate(pro_TxtDestino.Text)
    End Sub

    Private Sub OnDocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles pro_ClonarEstructura.DocumentCompleted
        Cursor.Current = Cursors.Default

        Try
            pro_ArchivosDestino.Items.Clear()
            ' A parent element's innertext includes its children's text, so the same lines recur
            ' across elements. The Contains check keeps pro_ArchivosDestino free of repeats.
            For Each linea In pro_ClonarEstructura.Document.DomDocument.all

                Dim ValorWeb As String = linea.innertext
                If ValorWeb Is Nothing Then Continue For
                Dim ListaElementos As List(Of String) = SplitUniqueLines(ValorWeb)

                For Each valorBruto As String In ListaElementos
                    valorBruto = valorBruto.Trim()
                    If valorBruto <> "" Then
                        If Not pro_ArchivosDestino.Items.Contains(valorBruto) Then
                            pro_ArchivosDestino.Items.Add(valorBruto)
                        End If
                    End If
                Next

            Next
            ' The label shows the number of distinct lines found.
            FifthLabel.Text = pro_ArchivosDestino.Items.Count & LanguageSource.msg(5, " - Informacion en el sitio web")
        Catch ex As Exception

        End Try

    End Sub
#End Region

End Class
