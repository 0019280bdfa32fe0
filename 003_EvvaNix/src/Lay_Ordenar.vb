' Lets the user view, search and reorder a list of named entries, then store that order. When the
' form is shown, the list is built from the names stored under GENERAL_LAY_O in an EvteTro.RegWin
' store. Each row's type and icon come from that name's entry under LAY_O, and any names picked
' through Store's ItemSeleccionado event are placed ahead of them. The four move buttons share one
' handler that rebuilds the whole list around a target row, while the search box and the action
' button select matching rows. Saving through the status bar writes the order back to
' GENERAL_LAY_O, and Store's ItemSalvado event writes it under the given name plus _LAY_O.
Partial Class Lay_Ordenar
    Public BarraSuperior As EvteTro.BarraSuperior
    ''' <summary>
    ''' Holds names read from a chosen "&lt;name&gt;_LAY_O" list. It is filled only for the length
    ''' of one reload in capas_Click_combo, so those names come first; otherwise it is Nothing.
    ''' </summary>
    Private lstHijasMadre As List(Of String) = Nothing

    Public Sub New()
        InitializeComponent()
        Dim strCamino As String = StringLookup.StringDecoder.GetString(10770)
        Me.LanguageSelector.CaminoDialogo = strCamino
        BarraSuperior = New EvteTro.BarraSuperior(Me, strCamino, EvteTro.BarraSuperior.tipoForm.Normal, Nothing, True, True, Nothing)
        ' Store gets the same bar instance that this form keeps.
        Me.Store.BarraSuperior = BarraSuperior
    End Sub

    Private Sub Form1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        cargar_propiedades()
    End Sub

    Private Sub cargar_propiedades(Optional ByVal strAlmacen As String = Nothing)
        Dim columnas As Single
        ' Inicializa la Lista
        With Me.ItemList
            .IsDrag = True
            .IsDrop = True
            .isDropSelf = True
            .Columns.Clear()
            .Items.Clear()
            ' Widths are percentages of the list's width. At 400 pixels, columnas is 4, giving
            ' columns of 240 and 120 and leaving 10% free.
            columnas = .Width / 100
            .Columns.Add(Me.LanguageSelector.msg(1, StringLookup.StringDecoder.GetString(10834)), CType(columnas * 60, Integer))
            .Columns.Add(Me.LanguageSelector.msg(2, StringLookup.StringDecoder.GetString(10872)), CType(columnas * 30, Integer))

            ' Rows from lstHijasMadre are added before the stored list. Because asignar_item skips
            ' names already present, a name found in both keeps its earlier position.
            If lstHijasMadre IsNot Nothing Then
                For Each x In lstHijasMadre
                    asignar_item(x)
                Next
            End If

            ' Every call in this class omits the argument, so the GENERAL_LAY_O list is read.
            Dim str_almacen As String = IIf(strAlmacen Is Nothing, "GENERAL_LAY_O", strAlmacen)
            Dim r As New EvteTro.RegWin(True)

            For Each y As Object In r.Leo_lista_valores(str_almacen, False, False, True, False)
                Dim i As String = y.Dato
                asignar_item(i)
            Next
        End With
    End Sub

    Private Sub asignar_item(ByVal id As String)
        Dim t As String
        Dim c As String
        Dim r As New EvteTro.RegWin(True)
        ' The entry is split on a comma into a type and a flag. When the entry is Nothing, the
        ' name is not added at all.
        Dim strValor As String = r.Leer_Valor("LAY_O", id, False, False)

        If strValor Is Nothing = False Then
            Dim v As Object = strValor.Split(CType(",", Char))
            t = v(0)
            c = v(1)
            If Me.ItemList.Items.ContainsKey(id) = False Then
                Dim lista As EvteTro.Propiedades.CadaItem = Me.ItemList.Items.add(id, id)

                ' The flag picks the icon: a leading "+" gives CAPA 1, exactly "Z" gives CAPA 3
                ' with gray text, and anything else gives CAPA 0. For example, "+3" gives CAPA 1.
                If c.Substring(0, 1) = "+" Then
                    c = c.Replace("+", "")
                    lista.ImageKey = "CAPA 1"

                ElseIf c = "Z" Then
                    lista.ImageKey = "CAPA 3"
                    lista.ForeColor = Color.Gray

                Else
                    lista.ImageKey = "CAPA 0"
                End If

                If t = "ANOTACION" Then
                    lista.ForeColor = Color.Gray
                End If

                ' The type part becomes the second column.
                lista.SubItems.add(t, EvteTro.Propiedades.CadaItem.CadaSubItem.TipoItem.Columna, EvteTro.Propiedades.CadaItem.CadaSubItem.Origen.Directorio, Nothing, False, Nothing, Nothing)
            End If
        End If

    End Sub

    Private Sub BarraEstado1_BotonPinchado(ByVal marca As EvteTro.BarraSuperior.BotonMarcado) Handles StatusBar.BotonPinchado
        ' CerrarVentana is called for whichever button was pressed; only Salvar then also writes
        ' the order.
        BarraSuperior.CerrarVentana(marca, False, "")
        If marca = EvteTro.BarraSuperior.BotonMarcado.Salvar Then
            guardar_propiedades()
        End If

    End Sub

    Private Sub guardar_propiedades(Optional ByVal strAlmacen As String = Nothing)
        Dim str_almacen As String = IIf(strAlmacen Is Nothing, "GENERAL_LAY_O", strAlmacen)
        Dim r As New EvteTro.RegWin(True)
        ' The old list is cleared first so names no longer shown are not kept. Each row's name is
        ' then written as both key and value, in display order.
        r.Borro_lista_valores(str_almacen, False)

        For Each x As EvteTro.Propiedades.CadaItem In Me.ItemList.Items
            r.Escribir_Valor(str_almacen, x.Name, x.Name, False, False, True)
        Next

    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ActionButton.Click
        MostrarCoincidencia()
    End Sub

    Private Sub MostrarCoincidencia()
        Me.ItemList.Focus()
        For Each x As EvteTro.Propiedades.CadaItem In Me.ItemList.Items
            ' The match ignores case because both sides are upper-cased. An empty search box
            ' matches and selects every row.
            If x.Name.ToUpper.Contains(SearchBox.Text.ToUpper) Then
                x.Selected = True
                x.EnsureVisible()
            Else
                x.Selected = False
            End If
        Next
    End Sub

    Private Sub capas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SearchBox.KeyDown
        If e.KeyValue = Keys.Enter Then MostrarCoincidencia()
    End Sub

    Private Sub BotonesSeleccionados(ByVal sender As Object, ByVal e As System.EventArgs) Handles MoveBottomButton.Click, MoveDownButton.Click, MoveUpButton.Click, MoveTopButton.Click
        Try
            ' maximo is the last valid index, and destino becomes the index of the target row.
            Dim maximo As Integer = Me.ItemList.Items.Count - 1 : Dim destino As Integer = 0
            Dim lstCuales As New Dictionary(Of String, EvteTro.Propiedades.CadaItem)

            Dim rangoIndex As Integer = 0
            Dim minIndex As Integer = 9999999
            Dim maxIndex As Integer = -1
            ' Finds the lowest and highest selected index. For example, selecting rows 2 and 3
            ' gives minIndex 2 and maxIndex 3.
            For Each itm As EvteTro.Propiedades.CadaItem In Me.ItemList.SelectedItems
                ' Define el rango de posiciones y a que tipo
                rangoIndex = Me.ItemList.Items(itm.Name).Index
                If rangoIndex > maxIndex Then maxIndex = rangoIndex
                If rangoIndex < minIndex Then minIndex = rangoIndex
            Next


            For Each itm4 As EvteTro.Propiedades.CadaItem In Me.ItemList.SelectedItems
                ' The target is chosen by a property of the clicked button, read through
                ' CallByName. BUTTON1 gives the first row, BUTTON3 the row above the selection,
                ' BUTTON2 two past the last selected row, and BUTTON4 past the end. The loop also
                ' collects the selected rows by name.
                Select Case CallByName(sender, StringLookup.StringDecoder.GetString(11184), CallType.Get).ToString.ToUpper
                    Case "PROPIEDADES.BUTTON1"
                        destino = 0
                    Case "PROPIEDADES.BUTTON3"
                        destino = minIndex - 1
                    Case "PROPIEDADES.BUTTON2"
                        destino = maxIndex + 2
                    Case "PROPIEDADES.BUTTON4"
                        destino = maximo + 1
                End Select
                lstCuales.Add(itm4.Name, itm4)
            Next

            ' Controla que no se camine del final o del principio
            Dim alFinal As Boolean = destino > maximo
            If destino < 0 Then destino = 0
            If destino > maximo Then destino = maximo

            Dim objLugar As ListViewItem = Me.ItemList.Items(destino)
            If objLugar Is Nothing Then Exit Sub

            ' Copies every row by name so the list can be cleared and rebuilt. When names repeat,
            ' only the first copy is kept.
            Dim DictionParalelo As New Dictionary(Of String, EvteTro.Propiedades.CadaItem)
            For Each itm1 As EvteTro.Propiedades.CadaItem In Me.ItemList.Items
                Dim itm2 As EvteTro.Propiedades.CadaItem = itm1.Clone
                If DictionParalelo.ContainsKey(itm1.Name) = False Then
                    DictionParalelo.Add(itm1.Name, itm2)
                End If
            Next
            Me.ItemList.Items.Clear()
            Dim contador As Integer = 0

            Dim objetoFocus As EvteTro.Propiedades.CadaItem = Nothing
            ' Unselected rows are appended in their old order; when the target row's name is
            ' reached, the selected rows are appended just before it. With rows 0–4, rows 2–3
            ' selected and target 1, the result is 0,2,3,1,4.
            For Each itm3 As String In DictionParalelo.Keys
                If itm3 = objLugar.Name Then
                    For Each key As String In lstCuales.Keys
                        Me.ItemList.Items.Insert(Me.ItemList.Items.Count, lstCuales(key))
                    Next
                End If

                Dim itm As EvteTro.Propiedades.CadaItem = DictionParalelo(itm3)
                ' ACTUALIZA NOMBRES
                itm.Name = itm3
                ' OBLIGA A QUE DIBUJE EL ICONO
                itm.ImageKey = itm.ImageKey
                ' After the rebuild, the target row's copy is the one scrolled into view.
                If itm3 = objLugar.Name Then
                    objetoFocus = itm
                End If

                contador = Me.ItemList.Items.Count
                ' When moving past the end and the list already holds maximo items, an unselected
                ' item goes lstCuales.Count places before the end instead of being appended.
                If lstCuales.ContainsKey(itm3) = False Then
                    ' In the BUTTON2 example, the count after 0,1,2,3 is 4, which equals maximo,
                    ' so row 4 goes in at 4−2 = 2, giving 0,1,4,2,3.
                    If contador = maximo AndAlso alFinal Then
                        contador = maximo - lstCuales.Count
                    End If
                    Me.ItemList.Items.Insert(contador, itm)
                End If
            Next

            objetoFocus.EnsureVisible() : Me.ItemList.Focus()

            ' Restaura los objetos seleccionados
            For Each k As String In lstCuales.Keys
                Dim cadaitem As EvteTro.Propiedades.CadaItem = lstCuales(k)
                cadaitem.Selected = True
            Next
            lstCuales.Clear() : lstCuales = Nothing

        Catch ex As Exception
        End Try

    End Sub

    Private Sub capas_Click(ByVal dato As String) Handles Store.ItemSalvado
        ' Saves the current order under the chosen name plus _LAY_O instead of the general list.
        guardar_propiedades(dato & "_LAY_O")
    End Sub

    Private Sub capas_Click_combo(ByVal dato As String) Handles Store.ItemSeleccionado
        ' Loads the chosen name's list and reloads so those names come first. It then resets the
        ' field so that later reloads use only the general list.
        lstHijasMadre = New List(Of String)
        Dim r As New EvteTro.RegWin(True)
        For Each x As Object In r.Leo_lista_valores(dato & "_LAY_O", False, False, True, False)
            Dim a As String = x.Dato
            lstHijasMadre.Add(a)
        Next

        cargar_propiedades()
        lstHijasMadre = Nothing
    End Sub
End Class
