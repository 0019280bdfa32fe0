' A details-mode, owner-drawn ListView shows rows of typed values, and each cell can load its
' value from, and save it to, the Windows registry through RegWin, or take its choices from files
' through Archivos. Propiedades owns the rows through ListViewItemCollection2. Each row is a
' CadaItem, and its cells are CadaSubItem objects kept by name in ListViewSubItemCollection2. A
' mouse-up on a cell calls CadaSubItem.ShowControlDatos, which builds an editor and reports back
' through BeginEdicionSubItem; later HideControlDatos stores the value and calls
' EndEdicionSubItem, and while estoyEditandoSubItem is set, menus, tooltips and further clicks are
' ignored. Painting goes cell by cell through DrawSubItem, which also reads stored values on first
' paint, and the control adds row reordering by drag and drop, column sorting, per-column tooltips
' and a create/delete context menu.
Imports System.ComponentModel
Imports System.Collections.ObjectModel

Public Class Propiedades
    Inherits System.Windows.Forms.ListView

#Region "Eventos publicos"
    ''' <summary>
    ''' Hosts are told about create and delete requests, the start and end of a cell edit, the row
    ''' under a moving mouse, cell clicks, clicks on a cell's embedded button, and the context menu
    ''' just before it opens so they can change its entries.
    ''' </summary>
    Public Event CrearNuevoRegistro(ByVal sender As System.Object)
    Public Event EliminoUnRegistro(ByVal sender As System.Object, ByVal sbItem As CadaItem)
    Public Event ElementoBeginEdit(ByVal sender As System.Object, ByVal sbItem As CadaItem.CadaSubItem)
    Public Event ElementoEditado(ByVal sender As System.Object, ByVal sbItem As CadaItem.CadaSubItem)
    Public Event RatonMoviendose(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs, ByVal item As System.Windows.Forms.ListViewItem)
    Public Event ElementoPinchado(ByVal sender As System.Object, ByVal item As CadaItem, ByVal sbItem As CadaItem.CadaSubItem)
    Public Event BotonItemPinchado(ByVal sender As System.Object, ByVal item As CadaItem, ByVal sbItem As CadaItem.CadaSubItem)
    Public Event BeginMenuContextual(ByVal Menu As ContextMenuStrip, ByVal elItem As CadaItem)
#End Region

#Region "Declaraciones"
    Private columnaClickeada As System.Windows.Forms.ColumnHeader
    Private _OldPos As Point
    ''' <summary>
    ''' Rows being dragged out of this control, keyed by Name. MeArrastran fills it; MeSueltanEncima
    ''' consumes it and resets it to Nothing, so a drop onto this control reuses the same CadaItem
    ''' objects instead of building new ones from their names.
    ''' </summary>
    Private itemsASeleccionar As Dictionary(Of String, CadaItem)

    Private CALDATO_idioma As New Idiomas
    ''' <summary>
    ''' CrearRegistro and EliminarRegistro decide whether the context menu built in
    ''' SiguoEditandoElMENU offers the create and delete options.
    ''' </summary>
    Public CrearRegistro As Boolean = True
    Public EliminarRegistro As Boolean = True

    ''' <summary>
    ''' Row under the last right-click, or Nothing when the click hit empty space;
    ''' SiguoEditandoElMENU uses it to decide on the delete option, and eliminarme removes it.
    ''' </summary>
    Private _itemMenu As CadaItem

    Public WithEvents Menu As New ContextMenuStrip
    ''' <summary>
    ''' Declared WithEvents, so each time SiguoEditandoElMENU stores a freshly added menu item in
    ''' opcionCrear or opcionEliminar, the Click handlers crearme and eliminarme move to that new
    ''' item.
    ''' </summary>
    Private WithEvents opcionCrear As New ToolStripMenuItem
    Private WithEvents opcionEliminar As New ToolStripMenuItem

    Private WithEvents Globo As New ToolTip
    ''' <summary>
    ''' A single character placed between tooltip lines; it is used twice in a row to separate a
    ''' column's help from the cell's current value.
    ''' </summary>
    Private separadorTitulos As Object = ChrW(&H95DB)
    ''' <summary>
    ''' Row the tooltip text was last built for. Comparing against it lets ComportamientoGlobos
    ''' reset the text and raise RatonMoviendose only when the mouse enters a different row.
    ''' </summary>
    Private itemToolTip As ListViewItem = Nothing
    Private rectangulocoordenadas As New Rectangle
    ''' <summary>
    ''' Cell whose editor is open, or Nothing. BeginEdicionSubItem sets it and EndEdicionSubItem
    ''' clears it; while it is set, tooltips, the context menu and click-to-edit are suppressed, and
    ''' Escape on the list cancels this edit.
    ''' </summary>
    Public estoyEditandoSubItem As CadaItem.CadaSubItem = Nothing
    ''' <summary>
    ''' Tooltip help per column, keyed by the column index of the hovered cell. Because
    ''' ComportamientoGlobos starts its search at index 1, an entry for column 0 is never shown.
    ''' </summary>
    Private m_Inf_Col As New Dictionary(Of Integer, String)
    Private m_titulo_col As String = Nothing
    Private _ordenar_cols As Boolean = True
    Private _GloboGeneral As Boolean = True
    Private _item_Mover As Boolean = False
    Private _is_Drop As Boolean = False
    Private _isDropSelf As Boolean = False
    Private _IconoArrastre As Icon = Nothing

    ''' <summary>
    ''' Row collection that shares the base ListView's storage; it is exposed through the shadowing
    ''' Items property.
    ''' </summary>
    Private _items As New ListViewItemCollection2(Me)
#End Region

#Region "Propiedades"
    ''' <summary>
    ''' Cursor image used by QuePuedo during a drag; while it is Nothing the system drag cursors
    ''' stay in use.
    ''' </summary>
    <Category("_ZalmeTro"), Description("Icono que se usara cuando se arrastren elementos."), DefaultValue(GetType(Icon), "")> _
    Public Property _ARK_IconoArrastre() As Icon
        Get
            Return _IconoArrastre
        End Get
        Set(ByVal value As Icon)
            _IconoArrastre = value
        End Set
    End Property

    <Category("_ZalmeTro"), Description("Si se puede hacer drag drop a si mismo."), DefaultValue(GetType(Boolean), "")> _
    Public Property isDropSelf() As Boolean
        Get
            Return _isDropSelf
        End Get
        Set(ByVal value As Boolean)
            _isDropSelf = value
        End Set
    End Property

    ''' <summary>
    ''' Checked at the start of MeArrastran; when False, dragging rows starts nothing.
    ''' </summary>
    <DefaultValue(GetType(Boolean), ""), Category("_ZalmeTro"), Description("Si se puede hacer drag.")> _
    Public Property IsDrag() As Boolean
        Get
            Return _item_Mover
        End Get
        Set(ByVal value As Boolean)
            _item_Mover = value
        End Set
    End Property

    ''' <summary>
    ''' Checked at the start of MeSueltanEncima; when False, drops are ignored, although DragOver
    ''' still reports the allowed effect.
    ''' </summary>
    <Category("_ZalmeTro"), Description("Si se puede hacer drop."), DefaultValue(GetType(Boolean), "")> _
    Public Property IsDrop() As Boolean
        Get
            Return _is_Drop
        End Get
        Set(ByVal value As Boolean)
            _is_Drop = value
        End Set
    End Property

    ''' <summary>
    ''' Read in ColumnaPulsada; when False, clicking a header leaves the row order alone.
    ''' </summary>
    <Description("Si se pueden ordenar las columnas."), DefaultValue(GetType(Boolean), ""), Category("_ZalmeTro")> _
    Public Property _ARK_Ordenar_Columnas() As Boolean
        Get
            Return _ordenar_cols
        End Get
        Set(ByVal value As Boolean)
            _ordenar_cols = value
        End Set
    End Property

    ''' <summary>
    ''' When True, ComportamientoGlobos shows a general help tooltip whenever the mouse is not over
    ''' a row's cell.
    ''' </summary>
    <DefaultValue(GetType(Boolean), ""), Description("Si se muestra un globo cuando no se esta pasando por encima de ningun item."), Category("_ZalmeTro")> _
    Public Property _ARK_GloboGeneral() As Boolean
        Get
            Return _GloboGeneral
        End Get
        Set(ByVal value As Boolean)
            _GloboGeneral = value
        End Set
    End Property

    <DefaultValue(GetType(Dictionary(Of Integer, String)), ""), Category("_ZalmeTro"), Description("Mensaje del globo para cada columna..")> _
    Public Property _Inf_Col() As Dictionary(Of Integer, String)
        Get
            Return m_Inf_Col
        End Get
        Set(ByVal value As Dictionary(Of Integer, String))
            m_Inf_Col = value
        End Set
    End Property

    ''' <summary>
    ''' Title used for every per-column tooltip; the general tooltip uses a localized title instead.
    ''' </summary>
    <DefaultValue(GetType(String), ""), Description("Titulo para el mensaje de cada columna."), Category("_ZalmeTro")> _
    Public Property _titulo_col() As String
        Get
            Return m_titulo_col
        End Get
        Set(ByVal value As String)
            m_titulo_col = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Details view is needed for columns and subitems, and OwnerDraw routes every header and cell
    ''' through DibujarmeEncabezado and Redibujarme. The language key is set once here, before any
    ''' msg call made by this control.
    ''' </summary>
    Public Sub New()
        Me.View = System.Windows.Forms.View.Details
        Me.OwnerDraw = True
        Me.GridLines = True
        CALDATO_idioma.FuerzoClaveIdioma("Propiedades", Nothing)
    End Sub

#Region "Metodos publicos"

    ''' <summary>
    ''' Called by a cell of type combobox_Boton when its embedded button is clicked, so the host
    ''' receives both the row and the cell.
    ''' </summary>
    Public Sub BotonSubItemPinchado(ByVal subItem As CadaItem.CadaSubItem)
        RaiseEvent BotonItemPinchado(Me, subItem._CadaItem, subItem)
    End Sub

    ''' <summary>
    ''' Writes every cell of every row back through CadaSubItem.EscribirToRegistro, passing
    ''' nuevaDireccion on as a path prefix. Each base subitem is looked up by Name in the row's
    ''' dictionary. The row's own text cell is normally not registered, so its lookup returns a
    ''' blank CadaSubItem with no path, and that write returns at once. Any exception stops the
    ''' remaining writes and is only printed to the debug output.
    ''' </summary>
    Public Sub EscribirToRegistro(Optional ByVal nuevaDireccion As String = Nothing)
        Try
            For Each item As CadaItem In Me.Items
                For Each subItem As ListViewItem.ListViewSubItem In item.SubItems
                    Dim sbitem As CadaItem.CadaSubItem = item.SubItems(subItem.Name)
                    sbitem.EscribirToRegistro(nuevaDireccion)
                Next
            Next
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Called by a cell before its editor is positioned and shown; it marks the cell as the one
    ''' being edited and lets the host react.
    ''' </summary>
    Public Sub BeginEdicionSubItem(ByVal sbitem As CadaItem.CadaSubItem)
        estoyEditandoSubItem = sbitem
        RaiseEvent ElementoBeginEdit(Me, sbitem)
    End Sub

    ''' <summary>
    ''' Raises ElementoEditado before clearing estoyEditandoSubItem, so handlers still see the cell
    ''' as being edited and can read its new value.
    ''' </summary>
    Public Sub EndEdicionSubItem(ByVal sbitem As CadaItem.CadaSubItem)
        RaiseEvent ElementoEditado(Me, sbitem)
        estoyEditandoSubItem = Nothing
    End Sub

#End Region

#Region "Incluye los codigos que van relacionados con el concepto de arrastaar."

    ''' <summary>
    ''' Scrolls the list during a drag. On each QueryContinueDrag the row under the mouse is found;
    ''' the row after it is brought into view when the mouse is in the lower half of the control,
    ''' and the row before it when in the upper half. For example, with a control 200 pixels high
    ''' and the mouse at Y=150 over row 5, row 6 is made visible. Any exception is printed and
    ''' ignored.
    ''' </summary>
    Private Sub DragItems(ByVal e As Object, ByVal o As System.Windows.Forms.QueryContinueDragEventArgs) _
    Handles Me.QueryContinueDrag
        Try
            ' The final Drop query needs no scrolling.
            Select Case o.Action
                Case DragAction.Drop
                    Exit Sub
            End Select
            Dim lastElemento As Integer
            Dim posicionItem As Point = MousePosition
            Dim posicionItem2 As Point = PointToClient(posicionItem)
            lastElemento = posicionItem2.Y

            Dim cualitem As ListViewItem
            Dim tamanoTotal As Integer = Me.Height
            cualitem = GetItemAt(posicionItem2.X, posicionItem2.Y)
            Dim indice As Integer = Items.IndexOf(cualitem)

            If indice > 0 Then
                If posicionItem2.Y > (Me.Height / 2) Then
                    cualitem = Items(indice + 1)
                Else
                    cualitem = Items(indice - 1)
                End If
            End If
            cualitem.EnsureVisible()
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Replaces the drag cursor with _ARK_IconoArrastre only for the exact Copy, Move or All
    ''' effects; any other effect, including None, shows the default arrow.
    ''' </summary>
    Private Sub QuePuedo(ByVal e As Object, ByVal o As System.Windows.Forms.GiveFeedbackEventArgs) Handles Me.GiveFeedback
        'Agrega aquí los códigos que instruyen a Windows para modificar el Cursor del Ratón en las Operaciones de Arrastrar y Soltar (Drag & Drop).
        If _ARK_IconoArrastre Is Nothing Then Exit Sub
        o.UseDefaultCursors = False

        If ((o.Effect = DragDropEffects.Copy) Or (o.Effect = DragDropEffects.Move) Or (o.Effect = DragDropEffects.All)) Then
            Cursor.Current = New Cursor(_ARK_IconoArrastre.Handle)
        Else
            Cursor.Current = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the whole list in a new order. Every row is kept by name, the list is
    ''' cleared, and the rows are added back. The dragged rows are placed just before the row
    ''' they were dropped on.
    ''' </summary>
    Private Sub MeSueltanEncima(ByVal e As Object, ByVal o As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        If Me._is_Drop = False Then Exit Sub
        ' Agrega aquí los códigos que gestionan el proceso de Arrastrar y Soltar.
        Dim puntoAsoltar As Point = New Point(o.X, o.Y)
        ' o.X and o.Y are screen coordinates, so they are converted before the hit test; dropping
        ' onto empty space does nothing.
        Dim puntoCliente As Point = Me.PointToClient(puntoAsoltar)
        Dim itemDest As ListViewItem = Me.GetItemAt(puntoCliente.X, puntoCliente.Y)

        If itemDest Is Nothing Then Exit Sub

        Try
            Dim data As DataObject = o.Data
            Dim selItems As New System.Collections.Specialized.StringCollection
            ' The dragged rows arrive as their Names in the file-drop list set by MeArrastran,
            ' which is also what a drop from another Propiedades control carries.
            selItems = data.GetFileDropList()
            ' Snapshot of the current rows by Name, taken before the list is cleared; a later row
            ' with a repeated Name is left out of the rebuild.
            Dim itemsorig As New Dictionary(Of String, CadaItem)
            For Each item As CadaItem In Me.Items
                Dim n_itm As CadaItem = item
                If Not itemsorig.ContainsKey(item.Name) Then
                    itemsorig.Add(item.Name, n_itm)
                End If

            Next
            Me.Items.clear()

            Dim indice As Integer = 0
            Dim itemDestino As CadaItem = Nothing
            ' While the snapshot is walked, the dragged rows are inserted just before the target
            ' row. Each original row is then re-added unless its Name is among the dragged ones,
            ' because those were already inserted at the target. For example, rows A, B, C, D with
            ' D dropped on B become A, D, B, C.
            For Each clave As String In itemsorig.Keys
                If clave = itemDest.Name Then
                    For Each itemSel As String In selItems
                        ' A Name dragged from this control reuses its CadaItem from
                        ' itemsASeleccionar. Otherwise, as when the rows come from another
                        ' control, a new protected row is made with the Name as both its text and
                        ' its name.
                        If Not itemsASeleccionar Is Nothing AndAlso itemsASeleccionar.ContainsKey(itemSel) Then
                            Me.Items.Insert(Me.Items.Count, itemsASeleccionar(itemSel))
                        Else
                            Me.Items.add(itemSel, itemSel)
                        End If
                    Next
                End If
                Dim itemx As CadaItem = itemsorig(clave)
                itemx.Name = clave
                itemx.ImageKey = itemx.ImageKey
                If clave = itemDest.Name Then
                    itemDestino = itemx
                End If


                indice = Me.Items.Count
                If Not selItems.Contains(clave) = True Then
                    Me.Items.Insert(indice, itemx)
                End If

            Next
            ' The drag record is released so that a later drop from elsewhere does not reuse these
            ' rows.
            itemsASeleccionar.Clear()
            itemsASeleccionar = Nothing
            itemDestino.EnsureVisible()

        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
        ' Fin de los codigos del Sistema de Arrastrar y Soltar.
    End Sub


    ''' <summary>
    ''' Starts a row drag when IsDrag is set. The selected rows' Names go into a StringCollection,
    ''' carried both as custom data and as a file-drop list, and the rows themselves are kept in
    ''' itemsASeleccionar for MeSueltanEncima. AllowDrop is switched on so the control can also
    ''' receive its own rows. Two selected rows with the same Name make the dictionary Add throw,
    ''' and the drag is abandoned in the Catch.
    ''' </summary>
    Private Sub MeArrastran(ByVal e As Object, ByVal o As System.Windows.Forms.ItemDragEventArgs) Handles Me.ItemDrag
        If Not Me.IsDrag Then Exit Sub
        Try
            ' Agrega aquí los códigos que gestionan el proceso de Arrastrar y Soltar (Drag & Drop).
            Dim selItems As New System.Collections.Specialized.StringCollection
            MyBase.AllowDrop = True
            If Not Me.itemsASeleccionar Is Nothing Then itemsASeleccionar = Nothing
            itemsASeleccionar = New Dictionary(Of String, CadaItem)
            For Each item As CadaItem In Me.SelectedItems

                selItems.Add(item.Name)
                Me.itemsASeleccionar.Add(item.Name, item)
            Next

            Dim data As New DataObject
            data.SetData("ARKsentido", True, selItems)

            data.SetFileDropList(selItems)
            ' e is the sending control. DoDragDrop blocks until the drop ends or is cancelled, so
            ' DragOver, QueryContinueDrag, GiveFeedback and DragDrop all run before it returns.
            e.DoDragDrop(data, DragDropEffects.All)
            e.sender.DoDragDrop()
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
        ' Fin de los codigos del Sistema de Arrastrar y Soltar.
    End Sub

    ''' <summary>
    ''' Accepts whatever effect the source allows, and that effect is what QuePuedo later sees when
    ''' it picks the cursor. The Static busyFlag keeps its value between calls on the same control
    ''' and skips a call that arrives while an earlier one is still running; it is cleared on both
    ''' the normal and the failing path.
    ''' </summary>
    Private Sub MientrasSeArrastra(ByVal e As Object, ByVal o As System.Windows.Forms.DragEventArgs) Handles Me.DragOver
        Static busyFlag As Boolean = False
        ' Agrega aquí los códigos que gestionan el comportamiento del Cursor del Ratón durante la acción de Arrastrar  y Soltar (Drop & Drop).
        If busyFlag = True Then Exit Sub

        busyFlag = True

        Try
            o.Effect = o.AllowedEffect
            busyFlag = False
        Catch ex As Exception
            o.Effect = DragDropEffects.None
            busyFlag = False
            Exit Sub
        End Try
        If Me.isDropSelf = False Then Exit Sub
        ' Fin de los codigos de Drag and Drop (Arrastrar y Soltar).

    End Sub

#End Region

#Region "Incluye los codigos para el ordenamiento de las columnas."
    ''' <summary>
    ''' Sorting is handed to ListViewSorter, starting ascending on the clicked column; the header it
    ''' returns is kept in columnaClickeada and passed back in on the next click.
    ''' </summary>
    Private Sub ColumnaPulsada(ByVal e As Object, ByVal o As System.Windows.Forms.ColumnClickEventArgs) Handles Me.ColumnClick
        ' Agrega aquí los códigos que gestionan el proceso de clic en el Encabezado de una Columna.
        If _ARK_Ordenar_Columnas Then
            Dim Orden As New EvteTro.Utilidades.ListViewSorter(o.Column, SortOrder.Ascending)
            columnaClickeada = Orden.OrdenarColumna(e, o, columnaClickeada)
        End If
        ' Fin de los codigos de ordenamiento.
    End Sub
#End Region

#Region "Diferentes eventos del objeto"


    ''' <summary>
    ''' With OwnerDraw on, headers would not be painted unless handled here, so they are left to the
    ''' system drawing.
    ''' </summary>
    Private Sub DibujarmeEncabezado(ByVal e As Object, ByVal o As System.Windows.Forms.DrawListViewColumnHeaderEventArgs) Handles Me.DrawColumnHeader
        ' Agrega aquí los códigos que modifican la apariencia de los Encabezados de Columna.

        o.DrawDefault = True
        ' Fin de los códigos de personalización de los Encabezados de Columna.
    End Sub


    ''' <summary>
    ''' Each cell's CadaSubItem is found by the base subitem's Name in the row's dictionary and
    ''' asked to draw itself. An unregistered Name, such as normally the row's own text cell, gets a
    ''' blank CadaSubItem whose type is Text, so it ends in default drawing.
    ''' </summary>
    Private Sub Redibujarme(ByVal e As Object, ByVal o As System.Windows.Forms.DrawListViewSubItemEventArgs) Handles Me.DrawSubItem
        Dim elSubItem As ListViewItem.ListViewSubItem = o.SubItem
        Dim Milista As CadaItem = Me.Items(o.ItemIndex)
        Dim sbitem As CadaItem.CadaSubItem = Milista.SubItems(o.SubItem.Name)
        If sbitem Is Nothing Then
            o.DrawDefault = True
            Exit Sub
        End If
        sbitem.DrawSubItem(o, Me)
    End Sub


    ''' <summary>
    ''' Escape pressed while the list itself has focus cancels the open edit without storing
    ''' anything; keys typed in a text or list editor go to the cell's own KeyDown handlers.
    ''' </summary>
    Private Sub pulsarmeKey(ByVal e As Object, ByVal o As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Agrega aquí los códigos que gestionan el comportamiento de los Cursores del Teclado.
        If o.KeyValue = Keys.Escape Then
            ' cancelar la edición
            If estoyEditandoSubItem IsNot Nothing Then
                estoyEditandoSubItem.HideControlDatos(Nothing, True)
            End If

        End If

        ' Fin de los códigos personalizados con Teclas Especiales.
    End Sub

    ''' <summary>
    ''' Builds the hover tooltip. Over a cell whose column index has a _Inf_Col entry, the help text
    ''' from GestionoMensaje is shown with the cell's current value appended after two separators.
    ''' Over no cell, the general help is shown if _ARK_GloboGeneral is set; otherwise the tooltip
    ''' is hidden. Nothing happens during an edit or when the mouse position has not changed.
    ''' </summary>
    Private Sub ComportamientoGlobos(ByVal sender As Object, ByVal o As System.Windows.Forms.MouseEventArgs) _
   Handles Me.MouseMove
        If estoyEditandoSubItem IsNot Nothing Then Exit Sub
        ' Agrega aquí los códigos que gestionan el comportamiento de los Globos de Ayuda para cada Encabezado de Columna.
        Dim msgGenerico As String = CALDATO_idioma.msg(3, "Aviso")
        Dim MostrarGlobo As Boolean = True
        Dim MostrarGloboGeneral As Boolean = False
        Dim valorCampo As String = Nothing
        Dim cambioElRaton As Boolean = False
        If o.Location = _OldPos Then Exit Sub
        _OldPos = o.Location
        Dim itemEncima = HitTest(o.X, o.Y)
        If itemEncima Is Nothing Then Exit Sub
        Dim item As ListViewItem = itemEncima.Item

        If Not item Is Nothing Then


            ' Entering a different row repaints that row and raises RatonMoviendose. Only then is
            ' the per-column text set, so moving across the cells of one row keeps the text built
            ' on entering it.
            If item IsNot itemToolTip Then
                RaiseEvent RatonMoviendose(sender, o, item)
                Me.Invalidate(item.Bounds)
                cambioElRaton = True
            End If

            itemToolTip = item
            Dim sbit As ListViewItem.ListViewSubItem = itemEncima.SubItem
            If sbit IsNot Nothing Then
                Dim indice As Integer = -1
                ' Index 0 is the row's own text cell and is skipped, so indice becomes the column
                ' number of the hovered value cell, or stays -1 over the first column. The
                ' reference comparison finds the exact subitem HitTest returned.
                For subit = 1 To item.SubItems.Count - 1
                    If item.SubItems(subit) Is sbit Then
                        valorCampo = sbit.Text
                        indice = subit
                    End If
                Next
                If indice > -1 And _Inf_Col IsNot Nothing Then
                    If _Inf_Col.ContainsKey(indice) Then
                        Dim msg As String = _Inf_Col(indice)
                        Dim texto As New EvteTro.Utilidades.Textos
                        Dim msgGeneral As String
                        msgGeneral = texto.GestionoMensaje(msg)
                        Globo.ToolTipTitle = _titulo_col
                        If valorCampo IsNot Nothing Then
                            ' An empty value is shown with a localized word instead of a blank.
                            If valorCampo = "" Then
                                valorCampo = CALDATO_idioma.msg(4, "Vacio")
                            End If
                            If valorCampo = vbNullString Then
                                valorCampo = CALDATO_idioma.msg(5, "Inexistente")
                            End If
                            msgGeneral &= separadorTitulos & separadorTitulos & CALDATO_idioma.msg(6, "Actualmente  esta  en  la  Columna ") & valorCampo
                        End If
                        If cambioElRaton Then
                            Me.Globo.SetToolTip(Me, msgGeneral)
                        End If
                        ' Clearing MostrarGlobo keeps the tooltip from being hidden at the end, so
                        ' the text set on entering the row stays active.
                        MostrarGlobo = False
                    End If
                End If

            Else
                MostrarGloboGeneral = True
            End If
        Else
            MostrarGloboGeneral = True
            itemToolTip = Nothing
        End If
        If MostrarGloboGeneral Then
            If _ARK_GloboGeneral Then
                Dim msg As String = CALDATO_idioma.msg(7, "Pase por encima del elemento para ver el contenido" & separadorTitulos & "Haga click sobre un valor para modificarlo" & separadorTitulos & "Pulse el boton derecho para ver mas opciones")
                Globo.ToolTipTitle = msgGenerico
                Me.Globo.SetToolTip(Me, msg)
                MostrarGlobo = False
            End If
        End If

        ' Reached over the first column, over a column with no help entry, or over no cell when
        ' the general help is off.
        If MostrarGlobo Then
            Me.Globo.Hide(Me)
        End If
    End Sub


#End Region

#Region "Programacion de Eventos de gestion de region Columnas especificas"

    ''' <summary>
    ''' Rebuilds the context menu from scratch on every right-click. The create option appears when
    ''' CrearRegistro is set; a separator and the delete option appear only when EliminarRegistro is
    ''' set and a row was hit. BeginMenuContextual is raised before Show so the host can change
    ''' entries for _itemMenu, and the menu opens at the cursor converted to client coordinates.
    ''' Nothing happens while a cell is being edited.
    ''' </summary>
    Private Sub SiguoEditandoElMENU()
        If estoyEditandoSubItem IsNot Nothing Then Exit Sub
        Me.Menu.Items.Clear()
        If Me.CrearRegistro = True Then
            ' Storing the new item in the WithEvents field moves the crearme Click handler onto
            ' it.
            Me.opcionCrear = Me.Menu.Items.Add(Me.CALDATO_idioma.msg(1, "Crear un nuevo registro."))
        End If
        If Me.EliminarRegistro = True And _itemMenu IsNot Nothing Then
            Dim lineaEliminar As ToolStripSeparator = New ToolStripSeparator
            Menu.Items.Add(lineaEliminar)
            Me.opcionEliminar = Me.Menu.Items.Add(Me.CALDATO_idioma.msg(2, "Eliminar el registro"))
        End If

        RaiseEvent BeginMenuContextual(Me.Menu, _itemMenu)

        Dim posicionItem As New Point
        posicionItem = Cursor.Position
        posicionItem = Me.PointToClient(posicionItem)
        Me.Menu.Show(Me, posicionItem.X, posicionItem.Y)

    End Sub

    ''' <summary>
    ''' Mouse-up entry point for editing. A right-click records the row under the mouse (possibly
    ''' Nothing) and opens the context menu. Any other button on a cell of an Editable row opens
    ''' that cell's editor, and ElementoPinchado is then raised whether or not the row was editable.
    ''' Clicks during an edit are ignored, and errors are only printed.
    ''' </summary>
    Private Sub OutDEditarsbitem(ByVal e As Object, ByVal o As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        ' Agrega aquí los códigos que gestionan el comportamiento del Ratón, que sólo están activos cuando el control se encuentra en Edición.
        If estoyEditandoSubItem IsNot Nothing Then
            Exit Sub
        End If
        Dim laListView As ListView = e
        Dim Milista As CadaItem
        Try
            Milista = laListView.HitTest(o.X, o.Y).Item
            If o.Button = Windows.Forms.MouseButtons.Right Then
                _itemMenu = Milista
                SiguoEditandoElMENU()
                Exit Sub
            End If
            ' A click below the last row finds no row and ends here; this check comes after the
            ' right-click case so empty space still gets a menu.
            If Milista Is Nothing Then Exit Sub

            Dim sbitem As CadaItem.CadaSubItem = laListView.HitTest(o.X, o.Y).SubItem
            If sbitem Is Nothing Then
                Exit Sub
            End If

            If Milista.Editable Then  'Miro si la linea se puede modificar
                sbitem.ShowControlDatos(Me)
            End If
            RaiseEvent ElementoPinchado(Me, Milista, sbitem)
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
        ' Fin de los códigos personalizados con el Ratón en modo Edición.
    End Sub


    ''' <summary>
    ''' Only raises CrearNuevoRegistro; building the new row is left to the host.
    ''' </summary>
    Private Sub crearme(ByVal e As Object, ByVal o As System.EventArgs) Handles opcionCrear.Click
        RaiseEvent CrearNuevoRegistro(Me)
    End Sub

    ''' <summary>
    ''' A protected row shows a refusal message. Otherwise, after a Yes confirmation, the row is
    ''' removed and EliminoUnRegistro then reports the removed row.
    ''' </summary>
    Private Sub eliminarme(ByVal e As Object, ByVal o As System.EventArgs) Handles opcionEliminar.Click
        If _itemMenu.Protegido Then
            MsgBox(CALDATO_idioma.msg(8, "Lo sentimos, este elemento no se puede eliminar, ya que esta protegido por ZalmeTro."))
        Else
            Dim resultado As MsgBoxResult = MsgBox(CALDATO_idioma.msg(9, "¿Esta seguro de querer eliminar este elemento del listado?"), MsgBoxStyle.YesNo, CALDATO_idioma.msg(2, "Borrar elemento"))
            If resultado = MsgBoxResult.Yes Then
                Me.Items.Remove(_itemMenu)
                RaiseEvent EliminoUnRegistro(Me, _itemMenu)
            End If
        End If
    End Sub


#End Region

#Region "Programacion del Items de la lista necesaria"
    ''' <summary>
    ''' Shadows the base Items, so code holding a Propiedades reference gets ListViewItemCollection2
    ''' with its add overloads. Code holding a plain ListView reference still gets the base
    ''' collection, and both see the same rows.
    ''' </summary>
    <Localizable(True)> _
    Public Shadows ReadOnly Property Items() As ListViewItemCollection2
        Get
            Return Me._items
        End Get
    End Property

    ''' <summary>
    ''' Row collection bound to the owning list. The base constructor binds it, and the reflection
    ''' loop makes its private storage the same as the owner's own collection where those fields
    ''' exist, so rows added here are the rows the list shows.
    ''' </summary>
    Public Class ListViewItemCollection2
        Inherits System.Windows.Forms.ListView.ListViewItemCollection

        Sub New(ByVal _prop As ListView)
            MyBase.New(_prop)
            ' Mono's collection keeps a list of its own (.NET's shows the owner's rows): share the owner's.
            For Each campo In {"list", "is_main_collection"}
                Dim f As Reflection.FieldInfo = GetType(ListView.ListViewItemCollection).GetField(campo, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                ' A field that is not found is skipped, and then only the base binding applies.
                If f IsNot Nothing Then f.SetValue(Me, f.GetValue(_prop.Items))
            Next
        End Sub


        ''' <summary>
        ''' Adds a new CadaItem with the given text. The name defaults to the text, so add("Alpha")
        ''' gives a row named Alpha. Rows made here start protected, so the context menu cannot
        ''' delete them until Protegido is cleared.
        ''' </summary>
        Public Shadows Function add(ByVal text As String, Optional ByVal name As String = Nothing) As CadaItem
            Dim Nuevo As New CadaItem
            Nuevo.Text = text
            If name Is Nothing Then
                name = text
            End If
            Nuevo.Name = name
            Nuevo.Protegido = True
            MyBase.Add(Nuevo)
            Return Nuevo
        End Function
        ''' <summary>
        ''' Adds an existing CadaItem unchanged and returns it typed as Object.
        ''' </summary>
        Public Shadows Function add(ByVal item As CadaItem)
            Dim nuevitem As CadaItem = item
            MyBase.Add(nuevitem)
            Return nuevitem
        End Function
        Public Shadows Sub clear()
            MyBase.Clear()
        End Sub
    End Class

#End Region

#Region "Organizando los Items en la Lista"
    ''' <summary>
    ''' A row whose cells are CadaSubItem objects. Protegido blocks deletion from the context menu,
    ''' and Editable blocks opening editors from OutDEditarsbitem. Both are copied into each cell
    ''' when the cell is added, so a later change on the row reaches only cells added afterwards.
    ''' </summary>
    Public Class CadaItem
        Inherits ListViewItem
        Public Protegido As Boolean = True
        Public Editable As Boolean = True
        Private _subItems As New ListViewSubItemCollection2(Me)

        Public Sub New()

        End Sub
        ''' <summary>
        ''' Builds a copy named nombre with the same cell definitions as item. The base SubItems
        ''' count includes the row's text cell at index 0, so looping to Count - 2 visits each
        ''' registered cell once through the index lookup. Each copy goes through add, so it is read
        ''' from its stored source again.
        ''' </summary>
        Public Sub New(ByVal nombre As String, ByVal item As CadaItem)
            MyBase.Name = nombre
            MyBase.Text = nombre
            For iSubit = 0 To item.SubItems.Count - 2
                Dim sbitem As CadaItem.CadaSubItem = item.SubItems(iSubit)
                Me.SubItems.add(sbitem.Text, sbitem._ARK_TipoDato, sbitem._ARK_Origen, sbitem._ARK_Path, sbitem._ARK_LeerClaves, sbitem._ARK_Clave, sbitem.Name)
            Next
        End Sub

        <Localizable(True)> _
        Public Shadows ReadOnly Property SubItems() As ListViewSubItemCollection2
            Get
                Return Me._subItems
            End Get
        End Property

        ''' <summary>
        ''' Keeps each CadaSubItem both in the base list, which the ListView paints, and in
        ''' _itmsubitm keyed by Name, which the by-name and by-index lookups below use.
        ''' </summary>
        Public Class ListViewSubItemCollection2
            Inherits ListViewItem.ListViewSubItemCollection
            Private _itmsubitm As New Dictionary(Of String, CadaItem.CadaSubItem)
            Private _prop As CadaItem

            Sub New(ByVal _prop As CadaItem)
                MyBase.New(_prop)
                Me._prop = _prop
                ' As in ListViewItemCollection2: under Mono share the item's own subitem list.
                Dim f As Reflection.FieldInfo = GetType(ListViewItem.ListViewSubItemCollection).GetField("list", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                If f IsNot Nothing Then f.SetValue(Me, f.GetValue(DirectCast(_prop, ListViewItem).SubItems))
            End Sub

            ''' <summary>
            ''' Creates and registers one typed cell. The type is set before the value so the
            ''' _ARK_Valor setter splits the text with the right separator, and LeerRegistro then
            ''' replaces the value when _path is set. Protegido and Editable are copied from the row
            ''' at this moment. The dictionary Add throws for a Name already present in the row.
            ''' </summary>
            Public Shadows Function add(ByVal text As String, Optional ByVal _tipoDato As CadaSubItem.TipoItem = CadaSubItem.TipoItem.Text, Optional ByVal _origen As CadaSubItem.Origen = CadaSubItem.Origen.RegistroW, Optional ByVal _path As String = Nothing, Optional ByVal _leerClaves As Boolean = False, Optional ByVal _claveRegistro As String = Nothing, Optional ByVal _name As String = Nothing) As CadaItem.CadaSubItem
                Dim nuevoSubitem As New CadaItem.CadaSubItem
                With nuevoSubitem

                    ._CadaItem = _prop
                    ._ARK_Clave = _claveRegistro
                    ._ARK_Path = _path
                    ._ARK_Origen = _origen
                    ._ARK_LeerClaves = _leerClaves
                    ._ARK_TipoDato = _tipoDato
                    .Text = text
                    .Name = _name
                    ' A cell without a name takes its registry key; failing that, it takes
                    ' Columna_ plus the number of cells already registered, so the third unnamed
                    ' cell without a key is Columna_2.
                    If _name Is Nothing Or _name = "" Then

                        If _claveRegistro Is Nothing Then
                            .Name = "Columna_" & _itmsubitm.Count
                        Else
                            .Name = _claveRegistro
                        End If
                    End If
                    ._ARK_Valor = text
                    .Protegido = _prop.Protegido
                    .Editable = _prop.Editable
                    .LeerRegistro()
                End With
                MyBase.Add(nuevoSubitem)
                _itmsubitm.Add(nuevoSubitem.Name, nuevoSubitem)
                Return nuevoSubitem
            End Function

            ''' <summary>
            ''' Lookup by Name that never returns Nothing: an unknown key gives a fresh,
            ''' unregistered CadaSubItem of type Text with no path.
            ''' </summary>
            Default Public Shadows ReadOnly Property Item(ByVal key As String) As CadaItem.CadaSubItem
                Get
                    Dim elsubitem As New CadaItem.CadaSubItem
                    If _itmsubitm.ContainsKey(key) Then
                        elsubitem = _itmsubitm(key)
                    End If
                    Return elsubitem
                End Get
            End Property

            ''' <summary>
            ''' Lookup by position among the registered cells, counted in the dictionary's key
            ''' enumeration. Index 0 is the first registered cell, not the row's text cell as in the
            ''' base collection, and an index out of range gives a fresh, unregistered CadaSubItem.
            ''' </summary>
            Default Public Shadows ReadOnly Property Item(ByVal index As Integer) As CadaSubItem
                Get

                    Dim indice As Integer
                    Dim nuevoSubitem As New CadaItem.CadaSubItem
                    For Each key As String In _itmsubitm.Keys
                        If indice = index Then
                            nuevoSubitem = _itmsubitm(key)
                        End If
                        indice += 1
                    Next
                    Return nuevoSubitem
                End Get
            End Property
        End Class

        ''' <summary>
        ''' One typed cell. The _ARK_ fields say where its value comes from (origin, path, key) and
        ''' how it is edited. ShowControlDatos builds the editor named by _ARK_TipoDato,
        ''' HideControlDatos reads that editor back into _ARK_Valor, and DrawSubItem paints the cell
        ''' by the same type.
        ''' </summary>
        Public Class CadaSubItem
            Inherits ListViewItem.ListViewSubItem

            '' variables solo lectura con estructura datos
            Public _ARK_TipoDato As TipoItem = TipoItem.Text
            Public _ARK_Origen As Origen = Origen.RegistroW
            Public _ARK_Path As String = Nothing
            Public _ARK_LeerClaves As Boolean = False
            Public _ARK_Multiselect As Boolean = True
            Public _ARK_Clave As String = Nothing
            ''' <summary>
            ''' Source of the choices offered by list editors, which LeoValoresEstructura loads into
            ''' _ARK_Estructura. It is separate from the cell's own origin and path, which only
            ''' locate its value.
            ''' </summary>
            Public _ARK_LosDatos As New datos
            Public _ARK_IconoBoton As Image = Nothing
            Public Protegido As Boolean = False
            Public Editable As Boolean = True
            ''' <summary>
            ''' When True, editors still open, but HideControlDatos discards what was entered.
            ''' </summary>
            Public _ARK_ValorFijo As Boolean = False
            ''' <summary>
            ''' Caller-supplied editor for the Personalizable type; HideControlDatos removes it from
            ''' the form but does not dispose it.
            ''' </summary>
            Public _ARK_Personalizado As Control = Nothing
            Public _ARK_IconoOn As Image = Nothing
            Public _ARK_IconoOff As Image = Nothing

            Private m_ARK_Valor As String = Nothing
            ''' <summary>
            ''' Choices shown by list editors, rebuilt by LeoValoresEstructura each time an editor
            ''' opens.
            ''' </summary>
            Private _ARK_Estructura As New Collection(Of String)
            ''' <summary>
            ''' Value before the last stored edit, put back by UndoEdicion.
            ''' </summary>
            Private _ARK_OldValor As String = Nothing
            Private WithEvents CtlTexto As TextBox
            Private WithEvents CtlLayer As ListBox
            Private WithEvents CtlBoton As Button
            Private WithEvents CtlListCheck As CheckedListBox
            Private WithEvents CtlCapitulos As CapitulosMedicion
            ''' <summary>
            ''' Editor currently open for this cell, either one of the controls above or
            ''' _ARK_Personalizado; Nothing when no editor is open.
            ''' </summary>
            Private thectl As Control
            Private _ARK_dialogos As New EvteTro.Utilidades.Dialogos
            Private prectangulo As New Rectangle
            ''' <summary>
            ''' _ARK_Valor split into lines by _ARK_EstruturoValor. It pre-checks entries of the
            ''' ComboBoxCheck editor and supplies the list for DatosPlanos and for the delTexto
            ''' origin.
            ''' </summary>
            Private ValoresCheck As New Collection(Of String)
            Public _ListView As Propiedades
            Public _CadaItem As CadaItem
            Private ctl_SelColor As New SelColor
            Private ctl_SelTipolínea As New SelTipolinea
            ''' <summary>
            ''' List back colour saved when an editor opens and restored when it closes, since the
            ''' list is painted AliceBlue during an edit.
            ''' </summary>
            Private _Oldbackcolor As System.Drawing.Color
            ''' <summary>
            ''' Single character that joins list entries inside the text editor; DevuelvoLoControl
            ''' splits on it again.
            ''' </summary>
            Private TipoDatoExtYY As Object = ChrW(&H26BF)
            ''' <summary>
            ''' Set once the value has been read, or found to have no path, so DrawSubItem and
            ''' EscribirToRegistro read it at most once.
            ''' </summary>
            Private Valores_leidos As Boolean = False
            ''' <summary>
            ''' Header of the cell's column, captured in DrawSubItem. The text editor copies its
            ''' alignment, so the cell must have been painted before its text editor opens.
            ''' </summary>
            Private laColumna As ColumnHeader
            ''' <summary>
            ''' Extra first choice offered by the ComboBoxCALDATOLider type; selecting it stores an
            ''' empty value.
            ''' </summary>
            Private leLider As String = "Dar opción al Lider"
            Private CALDATO_idioma As New Idiomas

            ''' <summary>
            ''' Asigna valores al subitem instanciado
            ''' </summary>
            ''' <param name="subit"></param>
            ''' <remarks></remarks>
            Public Sub New(ByVal subit As System.Windows.Forms.ListViewItem.ListViewSubItem)
                ' Copies text, name, tag, font and back colour from a plain subitem. The value
                ' goes through the _ARK_Valor setter last, so ValoresCheck is built from the same
                ' text. The cell is not registered in any row's dictionary.
                MyBase.Text = subit.Text
                MyBase.Name = subit.Name
                MyBase.Tag = subit.Tag
                MyBase.Font = subit.Font
                MyBase.BackColor = subit.BackColor
                _ARK_Valor = subit.Text
            End Sub

            Public Sub New()
                CALDATO_idioma.FuerzoClaveIdioma("Propiedades_listview", Nothing)
            End Sub

            ''' <summary>
            ''' Setting the value also overwrites the displayed Text and re-splits the value into
            ''' ValoresCheck. The field is set first because _ARK_EstruturoValor falls back to it
            ''' when no line break is found.
            ''' </summary>
            Public Property _ARK_Valor() As String
                Get
                    Return Me.m_ARK_Valor
                End Get
                Set(ByVal value As String)
                    Me.m_ARK_Valor = value
                    Me.Text = value
                    Me._ARK_EstruturoValor(value)
                End Set
            End Property

            ''' <summary>
            ''' Reads the value through RegWin when _ARK_Path is set; without a path only the read
            ''' flag is set, and the value passed to add stays.
            ''' </summary>
            Public Sub LeerRegistro()
                Dim mireg As New RegWin(True)
                If _ARK_Path IsNot Nothing Then
                    ' variable _ARK_valor --> se puede leer tanto de registro como de un Inifile
                    _ARK_Valor = mireg.Leer_Valor(_ARK_Path, _ARK_Clave, False, False)
                End If
                Valores_leidos = True
            End Sub

            ''' <summary>
            ''' Writes the value back under _ARK_Path and _ARK_Clave, and does nothing if either is
            ''' missing. A cell never read gets LeerRegistro first, which replaces _ARK_Valor with
            ''' the stored value before the write. When nuevaDireccion is given, the path is
            ''' prefixed with it, so Backup and Software\Demo give Backup\Software\Demo. Errors are
            ''' only printed.
            ''' </summary>
            Public Sub EscribirToRegistro(Optional ByVal nuevaDireccion As String = Nothing)
                Dim mireg As New RegWin(True)
                Try
                    If _ARK_Path Is Nothing Or _ARK_Clave Is Nothing Then Exit Sub
                    If Valores_leidos = False Then
                        Me.LeerRegistro()
                    End If
                    Dim elValor As String = _ARK_Valor
                    ' A Nothing value falls back to the displayed text.
                    If elValor Is Nothing Then elValor = Text
                    If nuevaDireccion Is Nothing Then
                        mireg.Escribir_Valor(Me._ARK_Path, Me._ARK_Clave, elValor, False, False, True)
                    Else
                        Dim direc As String = nuevaDireccion & "\" & Me._ARK_Path
                        mireg.Escribir_Valor(direc, Me._ARK_Clave, elValor, False, False, True)
                    End If

                Catch ex As Exception
                    Debug.Print(ex.Message)
                End Try
            End Sub

            ''' <summary>
            ''' Opens the editor for this cell. Non-editable cells show a message, and Label cells
            ''' do nothing. Color and Tipolinea open a modal chooser and store the result at once;
            ''' CheckBox and Icono toggle True/False in place; list and text types build a control
            ''' sized by laaltura. After that the list records the edit, and the private
            ''' BeginEdicionSubItem places and focuses the editor. KeyPreview is turned off so the
            ''' form does not receive keys first; HideControlDatos turns it back on.
            ''' </summary>
            Public Sub ShowControlDatos(ByVal vista As Propiedades)
                ' Agrega aquí los código que
                '   a) Visualizan Controles de Entrada de Datos (Cajas de Texto, ComboBox...) Sobre los CadaSubItem en Clic Simple del Ratón.
                '   b) Asigna Manejadores de Eventos si fuera necesario.
                If Not Me.Editable Then
                    MsgBox(CALDATO_idioma.msg(1, "Lo sentimos, este elemento no se puede modificar, ya que esta protegido por ZalmeTro."))
                    Exit Sub
                End If
                If _ARK_TipoDato = TipoItem.Label Then Exit Sub

                Try
                    _ListView.FindForm.KeyPreview = False
                Catch ex As Exception
                    Debug.Print(ex.Message)
                End Try

                ' The list is taken from the caller, since a cell added through add has no
                ' _ListView until it is painted.
                Me._ListView = vista
                Dim laaltura As Integer
                ' Choices are reloaded on every open, so changes in their source show up without
                ' rebuilding the row.
                LeoValoresEstructura()
                Select Case Me._ARK_TipoDato
                    Case TipoItem.CapitulosMediciones
                        CtlCapitulos = New CapitulosMedicion
                        thectl = Me.CtlCapitulos
                        With Me.CtlCapitulos
                            .Refresh()
                            .ExpandAll()
                            ._ARK_capitulos = Me._ARK_Valor
                            laaltura = .PreferredSize.Height
                        End With

                    Case TipoItem.ComboBoxCheck

                        Me.CtlListCheck = New CheckedListBox
                        Me.thectl = Me.CtlListCheck
                        Dim mictl As CheckedListBox = Me.CtlListCheck
                        mictl.IntegralHeight = True
                        mictl.CheckOnClick = True

                        For Each lista As String In Me._ARK_Estructura
                            mictl.Items.Add(lista)
                            If Me.ValoresCheck.Contains(lista) Then
                                mictl.SetItemChecked(mictl.Items.Count - 1, True)
                            End If
                        Next
                        ' One 16-pixel line per choice plus one, so three choices give 64 pixels.
                        laaltura = 16 * (Me._ARK_Estructura.Count + 1)
                    Case TipoItem.Text, TipoItem.ComboBoxEdit, TipoItem.MultiText, TipoItem.Directorio, TipoItem.DatosPlanos

                        Me.CtlTexto = New TextBox
                        Me.thectl = Me.CtlTexto

                        With Me.CtlTexto
                            ' Multi-line types show their list entries joined by TipoDatoExtYY,
                            ' with the leading separator removed. For DatosPlanos the entries are
                            ' the value's own lines, so two lines become first line, separator,
                            ' second line.
                            If Me._ARK_TipoDato = TipoItem.MultiText Or Me._ARK_TipoDato = TipoItem.ComboBoxEdit Or Me._ARK_TipoDato = TipoItem.DatosPlanos Then
                                .Multiline = True
                                .AcceptsReturn = True
                                If Me._ARK_TipoDato = TipoItem.DatosPlanos Then
                                    Me._ARK_EstruturoValor(Me._ARK_Valor)
                                    ' After this assignment both fields refer to one collection,
                                    ' so clearing either one clears the other.
                                    Me._ARK_Estructura = Me.ValoresCheck
                                End If
                                For Each lista As String In Me._ARK_Estructura
                                    .Text &= TipoDatoExtYY & lista
                                Next
                                If .Text <> "" Then
                                    .Text = .Text.Substring(1)
                                End If
                                laaltura = 16 * (Me._ARK_Estructura.Count + 1)
                            Else
                                .Text = Me._ARK_Valor
                            End If
                            ' Needs laColumna, which is set when the cell is painted.
                            .TextAlign = Me.laColumna.TextAlign
                            ' The whole text is selected so that typing replaces it.
                            .SelectionStart = 0
                            .SelectionLength = Len(.Text)
                        End With
                    Case TipoItem.ComboBox, TipoItem.Layer, TipoItem.SelAlzado, TipoItem.combobox_Boton, TipoItem.ComboBoxCALDATOLider

                        Me.CtlLayer = New ListBox
                        Me.thectl = Me.CtlLayer
                        With CtlLayer
                            For Each lista As String In Me._ARK_Estructura
                                .Items.Add(lista)
                            Next
                        End With
                        laaltura = 16 * (Me._ARK_Estructura.Count + 1)
                    Case TipoItem.Color
                        ' Color and Tipolinea need no inline control: the chooser is modal, and
                        ' its result is stored right away through HideControlDatos.
                        Me.ctl_SelColor._ARK_Valor = Me._ARK_Valor
                        Me.ctl_SelColor.MostrarVentanaColor()
                        Me.HideControlDatos(Me.ctl_SelColor._ARK_Valor)
                        Exit Sub
                    Case TipoItem.Protegido
                        MsgBox(CALDATO_idioma.msg(2, "Lo sentimos, este elemento no se puede modificar, ya que esta protegido por ZalmeTro."))
                        Exit Sub
                    Case TipoItem.Tipolinea
                        ctl_SelTipolínea._ARK_Valor = Me._ARK_Valor
                        ctl_SelTipolínea.MostrarVentanaTiposLinea()
                        Me.HideControlDatos(Me.ctl_SelTipolínea._ARK_Valor)
                        Exit Sub
                    Case TipoItem.SelAutoCAD
                        ' no tiene nada que ver con el SelAlzado
                        Exit Select
                    Case TipoItem.CheckBox
                        ' Toggles the stored text; any text other than False becomes False.
                        If Me.Text = "False" Or Me.Text = "False" Then
                            Me.Text = "True"
                        Else
                            Me.Text = "False"
                        End If
                        Me._ARK_Valor = Me.Text
                        Exit Sub
                    Case TipoItem.Icono
                        ' Icono treats False, false, Falso or falso as off and switches it on; any
                        ' other text, True included, becomes False.
                        If Me.Text = "False" Or Me.Text = "false" Or Me.Text = "Falso" Or Me.Text = "falso" Then
                            Me.Text = "True"
                        Else
                            Me.Text = "False"
                        End If
                        Me._ARK_Valor = Me.Text
                        Exit Sub
                    Case TipoItem.Personalizable
                        ' A custom control is used as it is; BeginEdicionSubItem still sets its
                        ' size and position.
                        If Me._ARK_Personalizado IsNot Nothing Then
                            Me.thectl = Me._ARK_Personalizado

                        End If
                End Select

                ' Fin de los codigos del Control de Datos del Usuario.
                Me._ListView.BeginEdicionSubItem(Me)

                BeginEdicionSubItem(laaltura)
            End Sub

            ''' <summary>
            ''' Fills _ARK_Estructura with the choices for list editors from _ARK_LosDatos. Layer
            ''' always reads from one fixed registry path with LeerClaves off. INI reads entries
            ''' through Archivos only when LeerClaves is on, after a program default added for
            ''' SelAlzado. RegistroW needs a path and lists what Leo_lista_valores returns for it,
            ''' after the leader option for ComboBoxCALDATOLider. delTexto copies the value's lines,
            ''' and any other origin leaves the list empty.
            ''' </summary>
            Private Sub LeoValoresEstructura()
                Me._ARK_Estructura.Clear()
                Dim Ficheros As Archivos
                Dim Fichero As Object
                Dim lineasref As Object
                Dim carpinteria As EvteTro.Utilidades.Carpinterias
                Select Case Me._ARK_TipoDato
                    Case TipoItem.Layer
                        Me._ARK_LosDatos._ARK_Origen = Origen.RegistroW
                        Me._ARK_LosDatos._ARK_Path = "Software\Autodesk\AutoCAD"
                        Me._ARK_LosDatos._ARK_LeerClaves = False     'Esto se refiere a los capitulos
                End Select
                Select Case Me._ARK_LosDatos._ARK_Origen

                    Case Origen.INI

                        Ficheros = New Archivos(False)

                        If _ARK_TipoDato = TipoItem.SelAlzado Then
                            'Añades a la lista los valores predeterminados de alzado
                            carpinteria = New EvteTro.Utilidades.Carpinterias
                            Me._ARK_Estructura.Add(carpinteria.IDAlzadoPrograma)
                        End If
                        If Me._ARK_LosDatos._ARK_LeerClaves Then
                            lineasref = Ficheros.Leer_propiedades(Me._ARK_LosDatos._ARK_Path, Nothing, Nothing, True)
                            If Not lineasref Is Nothing Then

                                For Each Fichero In lineasref
                                    Me._ARK_Estructura.Add(Fichero.ToString)
                                Next
                            End If
                        End If


                    Case Origen.RegistroW

                        If Me._ARK_LosDatos._ARK_Path Is Nothing Then Exit Sub
                        If _ARK_TipoDato = TipoItem.ComboBoxCALDATOLider Then
                            Me._ARK_Estructura.Add(Me.leLider)
                            ' aqui doy opcion a que el lider reciba -cuidado-
                            Me._ARK_Estructura.Add("Dar opción al Lider")

                        End If

                        Dim Reg As New RegWin(True)
                        Dim lineas As Object = Reg.Leo_lista_valores(Me._ARK_LosDatos._ARK_Path, False, False, True, Me._ARK_LosDatos._ARK_LeerClaves)
                        If Not lineas Is Nothing Then

                            For Each Linea In lineas
                                Me._ARK_Estructura.Add(Linea.ToString)
                            Next
                        End If

                    Case Origen.delTexto
                        For Each lista As String In Me.ValoresCheck
                            Me._ARK_Estructura.Add(lista)
                        Next
                End Select

            End Sub

            ''' <summary>
            ''' Pone el nuevo valor en el control - valor byref
            ''' </summary>
            ''' <param name="laCadena"></param>
            ''' <remarks></remarks>
            Private Sub _ARK_EstruturoValor(ByVal laCadena As String)
                ' Splits a value into ValoresCheck. DatosPlanos splits on CR+LF; other types split
                ' on CR if present, else on LF, else not at all, and in that last case
                ' ValoresCheck holds the whole stored value. For example, A, CR, C gives A and C,
                ' which is exactly what the ComboBoxCheck editor writes, so checked entries
                ' survive a round trip.
                If laCadena Is Nothing Then laCadena = ""
                Me.ValoresCheck.Clear()
                Dim separador As String = Nothing
                Select Case Me._ARK_TipoDato
                    Case TipoItem.DatosPlanos
                        separador = vbCrLf
                    Case Else
                        If laCadena.Contains(vbCr) Then
                            separador = vbCr
                        ElseIf laCadena.Contains(vbLf) Then
                            separador = vbLf
                        End If

                End Select
                If Not separador Is Nothing Then
                    Dim ElProcesado = laCadena.Split(New String() {separador}, StringSplitOptions.None)
                    If Not ElProcesado Is Nothing Then
                        For Each laCadena2 As String In ElProcesado
                            Me.ValoresCheck.Add(laCadena2)
                        Next
                    End If
                End If
                ' Reached empty only when no separator was found, since Split always returns at
                ' least one piece.
                If Me.ValoresCheck.Count = 0 Then
                    Me.ValoresCheck.Add(Me.m_ARK_Valor)
                End If
            End Sub

            ''' <summary>
            ''' Reads the editor's text back. The text is split on primero, the TipoDatoExtYY
            ''' separator, and the pieces are joined with separador, dropping the leading one. For
            ''' example, pieces A and B give A, CR+LF, B; an empty box gives one empty piece and so
            ''' an empty result.
            ''' </summary>
            Private Function DevuelvoLoControl(ByVal primero As String, ByVal separador As String) As String
                Dim dev As String = ""
                Dim laCadena As String = Me.thectl.Text
                Dim ElProcesado = laCadena.Split(primero)
                If Not ElProcesado Is Nothing Then
                    For Each laCadena2 As String In ElProcesado
                        If laCadena2 <> "" Then
                            If laCadena2.Substring(0, 1) = separador Then
                                laCadena2 = laCadena2.Substring(1)
                            End If
                        End If
                        dev &= separador & laCadena2
                    Next
                End If
                If dev <> "" Then
                    If dev.StartsWith(separador, StringComparison.Ordinal) Then
                        dev = dev.Substring(separador.Length)
                    End If
                End If
                Return dev
            End Function

            ''' <summary>
            ''' Button beside the editor: for Directorio it shows a folder chooser and puts the
            ''' choice in the text box, and for combobox_Boton it reports the click to the list.
            ''' Either way the edit is then stored, because the editor does not close on LostFocus
            ''' while a button exists.
            ''' </summary>
            Private Sub PulsoElBoton(ByVal e As Object, ByVal o As System.EventArgs) Handles CtlBoton.Click
                ' Agrega aquí los códigos que gestionan el proceso de clic de los Botones incrustados en la Columna de Datos.
                Select Case _ARK_TipoDato
                    Case TipoItem.Directorio
                        Dim eldialogo As New Windows.Forms.FolderBrowserDialog
                        eldialogo.ShowNewFolderButton = True
                        eldialogo.Description = Me.CALDATO_idioma.msg(4, "Seleccione la Carpeta que desea establecer por defecto")
                        Dim resultadoss As DialogResult = eldialogo.ShowDialog
                        If resultadoss = Windows.Forms.DialogResult.OK Then
                            Me.CtlTexto.Text = eldialogo.SelectedPath
                        End If

                    Case TipoItem.combobox_Boton
                        Me._ListView.BotonSubItemPinchado(Me)
                End Select

                HideControlDatos()
                ' Fin de los códigos de gestión de clic en los Botones de la Columna de Datos.
            End Sub

            ''' <summary>
            ''' Closes the editor and, unless Cancelar is True or _ARK_ValorFijo is set, stores the
            ''' value read from it and keeps the previous value for UndoEdicion. elNuevo starts
            ''' empty, so a type with no assignment below stores an empty value. Color and Tipolinea
            ''' take elValor from the modal chooser, and a Nothing there leaves the value alone. The
            ''' editor and any button are then removed from the top-level form, the list colour is
            ''' restored, EndEdicionSubItem is raised and the list is repainted.
            ''' </summary>
            Public Sub HideControlDatos(Optional ByVal elValor As String = Nothing, Optional ByVal Cancelar As Boolean = False)

                '    La característica _ARK_ValorFijo (declarada como "Public"),
                '    determina si el CadaSubItem va a permitir o impedir
                '    la modificación de su contenido (Valor).
                '
                '    Por lo tanto,
                '        * Si _ARK_ValorFijo vale True (Lo que significa "Verdadero"), Impedirá
                '          la modificación del Valor del CadaSubItem tras el cierre del
                '          Control de Entrada de Datos (Cuando se produzca el
                '          evento LostFocus, sólo durante el proceso de Modificación).
                Dim elNuevo As String = Nothing
                Try
                    _ListView.FindForm.KeyPreview = True
                Catch ex As Exception
                    Debug.Print(ex.Message)
                End Try

                elNuevo = ""
                Try
                    Select Case Me._ARK_TipoDato
                        Case TipoItem.ComboBoxCheck
                            For i As Integer = 0 To CtlListCheck.Items.Count - 1
                                If CtlListCheck.GetItemCheckState(i) = CheckState.Checked Then
                                    ' Checked entries are joined with vbCr.
                                    ' For example, checking "A" and "C" gives
                                    ' "A"+vbCr+"C".
                                    elNuevo = elNuevo & If(elNuevo = "", "", vbCr) & CtlListCheck.Items(i)
                                End If
                            Next
                        Case TipoItem.CapitulosMediciones
                            elNuevo = Me.CtlCapitulos._ARK_capitulos

                        Case TipoItem.ComboBox, TipoItem.Layer, TipoItem.SelAlzado, TipoItem.combobox_Boton
                            elNuevo = Me.CtlLayer.Text
                        Case TipoItem.ComboBoxCALDATOLider
                            elNuevo = Me.CtlLayer.Text
                            If elNuevo = Me.leLider Then
                                elNuevo = ""
                            End If
                        ' Text types rejoin the box's pieces with CR+LF through DevuelvoLoControl.
                        Case TipoItem.Text, TipoItem.ComboBoxEdit, TipoItem.MultiText
                            elNuevo = DevuelvoLoControl(TipoDatoExtYY, vbCrLf)
                        Case TipoItem.DatosPlanos
                            elNuevo = DevuelvoLoControl(TipoDatoExtYY, vbCrLf)
                        Case TipoItem.Color
                            elNuevo = elValor
                        Case TipoItem.Directorio
                            elNuevo = Me.CtlTexto.Text
                        Case TipoItem.Protegido

                        Case TipoItem.Tipolinea
                            elNuevo = elValor
                    End Select

                    ' Cancelled and fixed-value cells still close the editor below; only the value
                    ' is left unchanged.
                    If Cancelar = False And Me._ARK_ValorFijo = False Then
                        Me._ARK_OldValor = Me._ARK_Valor
                        If elNuevo IsNot Nothing Then
                            Me._ARK_Valor = elNuevo
                        End If
                    End If

                    ' ------------------- Desaparece el objeto de Entrada de Datos
                    Me._ListView.TopLevelControl.Controls.Remove(Me.thectl)
                    ' A caller-supplied control is only detached, so it can be shown again on the
                    ' next edit.
                    If Me.thectl IsNot Me._ARK_Personalizado Then Me.thectl.Dispose()
                    Me.thectl = Nothing
                    If Me.CtlBoton IsNot Nothing Then
                        Me._ListView.TopLevelControl.Controls.Remove(Me.CtlBoton)
                        Me.CtlBoton.Dispose()
                        Me.CtlBoton = Nothing
                    End If
                    Me._ListView.BackColor = Me._Oldbackcolor
                    Me._ListView.EndEdicionSubItem(Me)
                Catch ex As Exception
                    Debug.Print(ex.Message)
                End Try
                ' ------------------- Redibujo de la Lista
                Me._ListView.Refresh()
                ' Fin de los códigos de ocultación de Controles de Entrada de Datos y actualización.

            End Sub

            ''' <summary>
            ''' Puts back the value saved by the last stored HideControlDatos; before any such edit
            ''' that saved value is Nothing.
            ''' </summary>
            Public Sub UndoEdicion()
                Me._ARK_Valor = Me._ARK_OldValor
            End Sub

            ''' <summary>
            ''' Paints one cell by its type. The cell's stored value is read the first time it is
            ''' painted, and the cell is bound to the list it is drawn in. A disabled list paints
            ''' nothing for the cell. Types without custom drawing, and SelAutoCAD with text, fall
            ''' back to default drawing.
            ''' </summary>
            Public Sub DrawSubItem(ByVal e As System.Windows.Forms.DrawListViewSubItemEventArgs, ByVal sender As System.Windows.Forms.ListView)
                '   Procedimiento de dibujado adaptativo de los CadaSubItems.
                If Me.Valores_leidos = False Then
                    LeerRegistro()
                End If

                If Me._ListView Is Nothing Then Me._ListView = sender
                If Me._ListView.Enabled = False Then Exit Sub

                ' El contenido de Text puede variar en tiempo de ejecución:  la variable elSubItemText incluye el estado en curso.
                Dim elSubItemText As String = Me.Text
                ' ¿Cuál es la región que estoy manejando?
                prectangulo = e.SubItem.Bounds

                ' Stored for ShowControlDatos, which aligns the text editor with this header.
                Me.laColumna = e.Header

                Select Case Me._ARK_TipoDato
                    Case TipoItem.Color


                        ' The swatch is inset by one pixel on each side: for a 100 by 20 cell at
                        ' (0,0) it fills 98 by 18 from (1,1), and the border is drawn one pixel
                        ' shorter.
                        Me.prectangulo.Offset(1, 1)
                        Me.prectangulo.Width -= 2
                        Me.prectangulo.Height -= 2
                        Dim el_color_G As Brush = New SolidBrush(Me.ctl_SelColor.GetColorWindows(Me._ARK_Valor))


                        e.Graphics.FillRectangle(el_color_G, Me.prectangulo)
                        e.Graphics.DrawString(elSubItemText, Font, Brushes.Black, Me.prectangulo.X, Me.prectangulo.Y)
                        Dim elrect As Rectangle = Me.prectangulo
                        elrect.Height -= 1
                        e.Graphics.DrawRectangle(Pens.Black, elrect)
                        el_color_G.Dispose()
                    Case TipoItem.CapitulosMediciones
                        Dim ctl_capitulos As New CapitulosMedicion
                        ' The stored value is drawn as TraduzcoCapitulos renders it, trimmed with
                        ' an ellipsis, centred vertically and aligned like the header.
                        Dim TextoTraducido As String = ctl_capitulos.TraduzcoCapitulos(Me._ARK_Valor)
                        Dim alineacion_traduccion As New System.Drawing.StringFormat
                        alineacion_traduccion.FormatFlags = System.Drawing.StringFormatFlags.LineLimit
                        alineacion_traduccion.Trimming = StringTrimming.EllipsisCharacter
                        alineacion_traduccion.LineAlignment = StringAlignment.Center
                        alineacion_traduccion.Alignment = e.Header.TextAlign
                        e.Graphics.DrawString(TextoTraducido, Me.Font, System.Drawing.Brushes.Black, Me.prectangulo, alineacion_traduccion)
                        alineacion_traduccion.Dispose()
                        ctl_capitulos.Dispose()

                    Case TipoItem.ComboBoxCheck

                        Dim alineacion_traduccion As New System.Drawing.StringFormat
                        alineacion_traduccion.FormatFlags = System.Drawing.StringFormatFlags.LineLimit
                        alineacion_traduccion.Trimming = StringTrimming.EllipsisCharacter
                        alineacion_traduccion.LineAlignment = StringAlignment.Center
                        alineacion_traduccion.Alignment = e.Header.TextAlign
                        Dim elpincel_texto1 As Brush = New SolidBrush(Me.ForeColor)
                        e.Graphics.DrawString(elSubItemText, Me.Font, elpincel_texto1, Me.prectangulo, alineacion_traduccion)
                        elpincel_texto1.Dispose()
                        alineacion_traduccion.Dispose()

                    Case TipoItem.Icono
                        Dim elicono As Image
                        If elSubItemText = "True" Or elSubItemText = "true" Then
                            elicono = Me._ARK_IconoOn
                        Else
                            elicono = Me._ARK_IconoOff
                        End If
                        If elicono IsNot Nothing Then
                            Dim pestePto As New Point()
                            ' Centres a 16 by 16 icon: a cell at X 100 that is 60 wide gives X =
                            ' 100 + 30 - 8 = 122.
                            pestePto.X = e.Bounds.X + e.Bounds.Width / 2 - 8
                            pestePto.Y = e.Bounds.Y + e.Bounds.Height / 2 - 8
                            e.Graphics.DrawImage(elicono, pestePto.X, pestePto.Y, 16, 16)
                        End If
                    Case TipoItem.Protegido, TipoItem.CheckBox
                        Dim alicono As Image = Nothing

                        Select Case Me._ARK_TipoDato
                            Case TipoItem.Protegido

                                ' Painting also sets protection: text True marks this cell and its
                                ' whole row as Protegido, and any other text clears it, so the
                                ' delete option follows the value once the cell has been drawn.
                                If elSubItemText = "True" Then
                                    alicono = My.Resources.lock
                                    Me.Protegido = True
                                Else
                                    alicono = My.Resources.lock_open

                                    Me.Protegido = False
                                End If
                                Me._CadaItem.Protegido = Me.Protegido
                            Case TipoItem.CheckBox
                                ' CheckBox treats verd or True as checked.
                                If elSubItemText = "verd" Or elSubItemText = "True" Then
                                    alicono = My.Resources.check_on
                                Else
                                    alicono = My.Resources.check_off
                                End If
                        End Select
                        If alicono IsNot Nothing Then
                            Dim pestePto As New Point()
                            pestePto.X = e.Bounds.X + e.Bounds.Width / 2 - 8
                            pestePto.Y = e.Bounds.Y + e.Bounds.Height / 2 - 8

                            e.Graphics.DrawImage(alicono, pestePto.X, pestePto.Y, 16, 16)
                            ' The resource image is disposed once it has been drawn.
                            alicono.Dispose()
                        End If

                    Case TipoItem.SelAutoCAD
                        ' With no text, a prompt is drawn in the cell in place of the empty value.
                        If elSubItemText = "" Or elSubItemText = "" Then

                            Dim alineacion_traduccion1 As New System.Drawing.StringFormat
                            alineacion_traduccion1.FormatFlags = System.Drawing.StringFormatFlags.LineLimit
                            alineacion_traduccion1.Trimming = StringTrimming.EllipsisCharacter
                            alineacion_traduccion1.LineAlignment = StringAlignment.Center
                            alineacion_traduccion1.Alignment = e.Header.TextAlign
                            e.Graphics.DrawString(Me.CALDATO_idioma.msg(3, "Va a ser necesario usar las guias y ver final de líneas , hacer click para proceder"), Me.Font, Brushes.Black, Me.prectangulo, alineacion_traduccion1)
                            alineacion_traduccion1.Dispose()
                        Else
                            e.DrawDefault = True
                        End If

                    Case TipoItem.ComboBox, TipoItem.Layer, TipoItem.SelAlzado, TipoItem.combobox_Boton, TipoItem.ComboBoxCALDATOLider
                        e.DrawDefault = True
                    Case Else
                        e.DrawDefault = True
                End Select
            End Sub


            ''' <summary>
            ''' Pone los tamaños correctos al control para la entrada de datos y los visualiza
            ''' </summary>
            ''' <param name="laaltura"></param>
            ''' <remarks></remarks>
            Private Sub BeginEdicionSubItem(Optional ByVal laaltura As Integer = 0)

                ' Dimensiono el control de Entrada de Datos de acuerdo con las dimensiones de   CadaSubItem sobre el que se incrusta.

                Dim MiPadre As Control = Me._ListView.TopLevelControl
                ' Editors are added to the top-level form so they can extend past the list's
                ' edges; a list that is not on a form uses its parent.
                If MiPadre Is Nothing Then
                    MiPadre = Me._ListView.Parent
                End If
                Dim elcontrol As Control = Me.thectl
                ' Cell bounds are in list coordinates, so they go to the screen and back into the
                ' host's coordinates to place the editor over the cell.
                elcontrol.Bounds = Me.Bounds
                Dim pestePto As New Point(elcontrol.Bounds.X, elcontrol.Bounds.Y)
                pestePto = Me._ListView.PointToScreen(pestePto)
                pestePto = MiPadre.PointToClient(pestePto)
                elcontrol.Top = pestePto.Y
                elcontrol.Left = pestePto.X
                ' Nothing for an Integer is 0, so the height changes only when a nonzero height
                ' was passed.
                If laaltura <> Nothing Then
                    elcontrol.Height = laaltura
                End If
                ' For these single-line types, an editor taller than the cell is moved up by half
                ' the difference: a 30-pixel editor over a 20-pixel cell moves up 5.
                If Me._ARK_TipoDato = TipoItem.Directorio Or Me._ARK_TipoDato = TipoItem.Text Or Me._ARK_TipoDato = TipoItem.Color Or Me._ARK_TipoDato = TipoItem.Layer Or Me._ARK_TipoDato = TipoItem.Tipolinea Then
                    If elcontrol.Height > Me.Bounds.Height Then
                        Dim residuo As Integer = System.Math.Abs((Me.Bounds.Height - elcontrol.Height) / 2)

                        elcontrol.Top -= residuo

                    End If

                End If
                ' An editor running past the bottom of the host is shortened to end 50 pixels
                ' above the host's bottom edge.
                If elcontrol.Top + elcontrol.Height > MiPadre.Height Then
                    elcontrol.Height = MiPadre.Height - elcontrol.Top - 50
                End If
                elcontrol.Parent = MiPadre


                ' Directorio and combobox_Boton get a 25-pixel button at the editor's right edge,
                ' and the editor is narrowed by 26 so the two do not overlap. A default image
                ' applies when none was given.
                If Me._ARK_TipoDato = TipoItem.Directorio Or Me._ARK_TipoDato = TipoItem.combobox_Boton = True Then
                    Me.CtlBoton = New Button
                    Dim elpropio As Button = Me.CtlBoton

                    If Me._ARK_IconoBoton Is Nothing Then
                        Me._ARK_IconoBoton = My.Resources.Editar_Carpeta

                    End If
                    elpropio.FlatStyle = FlatStyle.Popup
                    elpropio.Image = Me._ARK_IconoBoton
                    Dim altoBoton As Integer = elpropio.PreferredSize.Height
                    elpropio.Bounds = Me.thectl.Bounds
                    elpropio.Left += elpropio.Width - 25
                    elpropio.Width = 25
                    elpropio.Height = If(Me.CtlTexto Is Me.thectl, Me.CtlTexto.Height, altoBoton)
                    elpropio.Parent = MiPadre
                    elpropio.BringToFront()
                    elpropio.Visible = True
                    elpropio = Nothing
                    elcontrol.Width -= Me.CtlBoton.Width + 1
                End If

                Dim el_tamanoPreferido As Size
                ' List-style editors take their preferred width, and the checked list gets 24
                ' pixels more for its boxes.
                If Me._ARK_TipoDato = TipoItem.ComboBox Or Me._ARK_TipoDato = TipoItem.ComboBoxCheck Or Me._ARK_TipoDato = TipoItem.SelAlzado Or Me._ARK_TipoDato = TipoItem.ComboBoxCALDATOLider Then
                    el_tamanoPreferido = elcontrol.PreferredSize
                    elcontrol.Width = el_tamanoPreferido.Width
                    If Me._ARK_TipoDato = TipoItem.ComboBoxCheck Then
                        elcontrol.Width = elcontrol.Width + 24
                    End If
                End If

                If Me._ARK_TipoDato = TipoItem.CapitulosMediciones Then
                    elcontrol.Width = elcontrol.Width + 30
                    elcontrol.Height = Me.CtlCapitulos.PreferredSize.Height + 50
                End If
                elcontrol.BringToFront()
                elcontrol.Font = Me._ListView.Font
                elcontrol.Visible = True

                ' Focus is needed so the LostFocus handlers can end the edit when the user clicks
                ' elsewhere.
                elcontrol.Focus()
                elcontrol = Nothing

                Me._Oldbackcolor = Me._ListView.BackColor
                ' The list turns AliceBlue while editing; HideControlDatos restores the saved
                ' colour.
                Me._ListView.BackColor = Color.AliceBlue
            End Sub

#Region "Incluye los codigos relacionados con los controles de los CadaSubItems."

            ''' <summary>
            ''' Escape cancels. Enter stores a Directorio path or a single-line text; a multi-line
            ''' box instead grows by one 16-pixel line and keeps editing.
            ''' </summary>
            Private Sub CtlTexto_KeyDown(ByVal e As Object, ByVal o As System.Windows.Forms.KeyEventArgs) Handles CtlTexto.KeyDown
                If o.KeyValue = Keys.Escape Then
                    ' cancelar la edición
                    HideControlDatos(Nothing, True)
                End If

                If o.KeyValue = Keys.Enter Then
                    ' grabar el valor leido
                    If Me._ARK_TipoDato = TipoItem.Directorio Then
                        HideControlDatos()
                    Else
                        ' ANADIR 16 AL ALTO DEL TEXTBOX
                        With Me.CtlTexto
                            .Height += 16
                        End With

                        If Me.CtlTexto.Multiline = False Then
                            HideControlDatos()
                        End If

                    End If
                End If
            End Sub
#End Region

#Region "Incluye los codigos relacionados con el control CtlLayer del CadaSubItem."

            ''' <summary>
            ''' Escape cancels the list choice without storing it.
            ''' </summary>
            Private Sub CtlLayer_KeyDown(ByVal e As Object, ByVal o As System.Windows.Forms.KeyEventArgs) Handles CtlLayer.KeyDown

                If o.KeyValue = Keys.Escape Then
                    ' cancelar la edición
                    Me.HideControlDatos(Nothing, True)
                End If

            End Sub

            ''' <summary>
            ''' Losing focus stores the edit, except when a button sits beside the editor: moving
            ''' focus to that button must not close the edit, and PulsoElBoton stores it instead.
            ''' </summary>
            Private Sub CtlLayer_LostFocus(ByVal e As Object, ByVal o As System.EventArgs) Handles CtlLayer.LostFocus, CtlListCheck.LostFocus, CtlCapitulos.LostFocus, CtlTexto.LostFocus
                If Me.CtlBoton Is Nothing Then
                    Me.HideControlDatos()
                End If
            End Sub

            ''' <summary>
            ''' Picking an entry stores it at once.
            ''' </summary>
            Private Sub CtlLayer_SelectedValueChanged(ByVal e As Object, ByVal o As System.EventArgs) Handles CtlLayer.SelectedValueChanged
                Me.HideControlDatos()
            End Sub
#End Region

            ''' <summary>
            ''' Where a cell's value or choices come from. LeoValoresEstructura acts only on INI,
            ''' RegistroW (and its alias Registro) and delTexto; the other origins give an empty
            ''' choice list.
            ''' </summary>
            Public Enum Origen
                XML = 0
                delTexto = 1
                RegistroW = 2
                INI = 3
                ' Names the callers use: Registro is the Windows registry; the rest are origins of
                ' their own.
                Registro = RegistroW
                Directo = 4
                Directorio = 5
                Grafico = 6
                Interno = 7
                Ninguno = 8
                Objetos = 9
            End Enum

            ''' <summary>
            ''' Editor and drawing style of a cell. Every use compares values, so an alias such as
            ''' Texto or SiNo behaves exactly like the member it names.
            ''' </summary>
            Public Enum TipoItem
                Text = 0
                ComboBox = 1
                Layer = 2
                Color = 3
                MultiText = 4
                Directorio = 5
                Tipolinea = 6
                ComboBoxEdit = 7
                ComboBoxCheck = 8
                Protegido = 9
                CheckBox = 10
                Label = 11
                SelAlzado = 12
                combobox_Boton = 14
                DatosPlanos = 15
                SelAutoCAD = 16
                ComboBoxCALDATOLider = 17
                Icono = 18
                CapitulosMediciones = 20
                Personalizable = 99
                ' Names the callers use: another word for a member above takes its value; the rest
                ' are items of their own.
                Texto = Text
                CajaTexto = Text
                Etiqueta = Label
                SiNo = CheckBox
                Botone = 21
                Columna = 22
                Imagen = 23
                Lista = 24
                Lista_de_Cursos = 25
                Lista_Valores = 26
                Texto_BotonPopUp = 27
                Texto_Label = 28
            End Enum

            ''' <summary>
            ''' Source for a cell's choice list. _ARK_LeerClaves is a String, so a Boolean assigned
            ''' to it is stored as its text and converted back when tested.
            ''' </summary>
            Public Structure datos
                Public _ARK_Path As String
                Public _ARK_Origen As Origen
                Public _ARK_LeerClaves As String
            End Structure

        End Class

    End Class
#End Region

End Class
