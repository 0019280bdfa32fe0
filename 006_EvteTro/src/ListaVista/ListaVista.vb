Option Explicit On

Namespace ListaVista
''' <summary>
''' The ListView twin of ArbolVista: it fills itself from the files of a folder, the values of a
''' registry key or an XML symbol page, depending on _ARK_Origen. Each rebuild happens in Refresh.
''' Each item keeps in Name its full path (file, folder or registry value) and shows its name.
''' </summary>
Public Class ListaVista
    Inherits ListView

    ''' <summary>
    ''' This is raised on a left click on an item.
    ''' </summary>
    Public Event ItemClick(ByVal sender As Object, ByVal Item As ListViewItem)
    ''' <summary>
    ''' This is raised on a double click on an item when _ARK_DobleClick is set.
    ''' </summary>
    Public Event DobleClick(ByVal sender As Object, ByVal item As ListViewItem)

    ''' <summary>
    ''' Para leer los simbolos de un XML
    ''' </summary>
    Public pagLista As New PagSimbolos

#Region "Decralaciones de las variables privadas"
    Private mFinOrigen As Origen
    Private mFindirBase As String
    Private mTipoControl As TipoControl
    Private mVistaSimbolos As VistasSimbolos
    Private mFinDrag, mFinDrop, mlFinDropSelf, mDobleClick, mEdicionSimbolos, mShowGlobo, mShowMenuTamaños, mTipoArrastre, mOrdenar As Boolean
    Private mAddExtension, mAddPath, mArchivo, mConfigPath, mFiltro, mOrdenacion, mOrdenacionTipo As String
#End Region

#Region "Propiedades propias"

    Enum TipoControl
        VisorArchivos
        VisorSimbolos
        VisorOpciones
    End Enum

    Enum Origen
        XML
        Archivos
        RegistroW
    End Enum

    Enum VistasSimbolos
        Planta
        Alzado
    End Enum

    <System.ComponentModel.DefaultValue(GetType(Origen), "0"), System.ComponentModel.Category("_ZalmeTro")> _
    Public Property _ARK_Origen() As Origen
        Get
            Return mFinOrigen
        End Get
        Set(dato As Origen)
            mFinOrigen = dato
        End Set
    End Property

    <System.ComponentModel.Description("Para que se usara el control, planero, simbolos, ect."), System.ComponentModel.Category("_ZalmeTro")> _
    Public Property _ARK_TipoControl() As TipoControl
        Get
            Return mTipoControl
        End Get
        Set(dato As TipoControl)
            mTipoControl = dato
        End Set
    End Property

    <System.ComponentModel.Description("Vista de los simbolos: planta o alzado."), System.ComponentModel.Category("_ZalmeTro")> _
    Public Property _ARK_VistaSimbolos() As VistasSimbolos
        Get
            Return mVistaSimbolos
        End Get
        Set(dato As VistasSimbolos)
            mVistaSimbolos = dato
        End Set
    End Property

    ''' <summary>
    ''' Directorio de los archivos, clave del registro o archivo XML
    ''' </summary>
    <System.ComponentModel.Description("Directorio de los archivos, clave del registro o archivo XML"), System.ComponentModel.Category("_ZalmeTro")> _
    Public Property _ARK_Path() As String
        Get
            Return mFindirBase
        End Get
        Set(dato As String)
            mFindirBase = dato
        End Set
    End Property

    ''' <summary>
    ''' Elemento marcado: el nombre completo (Name) del elemento. Al ponerlo se marca el elemento que
    ''' tenga ese nombre, si ya esta en la lista.
    ''' </summary>
    <System.ComponentModel.Category("_ZalmeTro"), System.ComponentModel.Description("Elemento marcado por defecto.")> _
    Public Property _ARK_Valor() As String
        Get
            If SelectedItems.Count > 0 Then Return SelectedItems(0).Name
            Return Nothing
        End Get
        Set(dato As String)
            If dato Is Nothing Then Exit Property
            For Each elem As ListViewItem In Items
                elem.Selected = String.Equals(elem.Name, dato, StringComparison.OrdinalIgnoreCase)
                If elem.Selected Then elem.EnsureVisible()
            Next
        End Set
    End Property

    ''' <summary>
    ''' Filtro de archivos: "Descripcion|*.ext", "*.ext1, *.ext2" o solo la extension.
    ''' </summary>
    <System.ComponentModel.Category("_ZalmeTro")> _
    Public Property _ARK_Filtro() As String
        Get
            Return mFiltro
        End Get
        Set(dato As String)
            mFiltro = dato
        End Set
    End Property

    ''' <summary>
    ''' "Solo directorios" lista las carpetas en lugar de los archivos.
    ''' </summary>
    <System.ComponentModel.Category("_ZalmeTro")> _
    Public Property _ARK_AddExtension() As String
        Get
            Return mAddExtension
        End Get
        Set(dato As String)
            mAddExtension = dato
        End Set
    End Property

    <System.ComponentModel.Category("_ZalmeTro")> _
    Public Property _ARK_AddPath() As String
        Get
            Return mAddPath
        End Get
        Set(dato As String)
            mAddPath = dato
        End Set
    End Property

    ''' <summary>
    ''' Pagina del archivo XML que se lista (origen XML).
    ''' </summary>
    <System.ComponentModel.Category("_ZalmeTro")> _
    Public Property _ARK_Archivo() As String
        Get
            Return mArchivo
        End Get
        Set(dato As String)
            mArchivo = dato
        End Set
    End Property

    ''' <summary>
    ''' Clave del registro donde el dialogo guarda sus rutas.
    ''' </summary>
    <System.ComponentModel.Category("_ZalmeTro")> _
    Public Property _ARK_Config_Path() As String
        Get
            Return mConfigPath
        End Get
        Set(dato As String)
            mConfigPath = dato
        End Set
    End Property

    <System.ComponentModel.Category("_ZalmeTro")> _
    Public Property _ARK_DobleClick() As Boolean
        Get
            Return mDobleClick
        End Get
        Set(dato As Boolean)
            mDobleClick = dato
        End Set
    End Property

    <System.ComponentModel.Category("_ZalmeTro")> _
    Public Property _ARK_Drag() As Boolean
        Get
            Return mFinDrag
        End Get
        Set(dato As Boolean)
            mFinDrag = dato
        End Set
    End Property

    <System.ComponentModel.Category("_ZalmeTro")> _
    Public Property _ARK_Drop() As Boolean
        Get
            Return mFinDrop
        End Get
        Set(dato As Boolean)
            mFinDrop = dato
        End Set
    End Property

    <System.ComponentModel.Category("_ZalmeTro")> _
    Public Property _ARK_DropSelf() As Boolean
        Get
            Return mlFinDropSelf
        End Get
        Set(dato As Boolean)
            mlFinDropSelf = dato
        End Set
    End Property

    ''' <summary>
    ''' Permite renombrar los elementos en la lista.
    ''' </summary>
    <System.ComponentModel.Category("_ZalmeTro")> _
    Public Property _ARK_EdicionSimbolos() As Boolean
        Get
            Return mEdicionSimbolos
        End Get
        Set(dato As Boolean)
            mEdicionSimbolos = dato
            LabelEdit = dato
        End Set
    End Property

    ''' <summary>
    ''' Muestra el nombre completo de cada elemento en un globo.
    ''' </summary>
    <System.ComponentModel.Category("_ZalmeTro")> _
    Public Property _ARK_ShowGlobo() As Boolean
        Get
            Return mShowGlobo
        End Get
        Set(dato As Boolean)
            mShowGlobo = dato
            ShowItemToolTips = dato
        End Set
    End Property

    <System.ComponentModel.Category("_ZalmeTro")> _
    Public Property _ARK_ShowMenuTamaños() As Boolean
        Get
            Return mShowMenuTamaños
        End Get
        Set(dato As Boolean)
            mShowMenuTamaños = dato
        End Set
    End Property

    <System.ComponentModel.Category("_ZalmeTro")> _
    Public Property _ARK_TipoArrastre() As Boolean
        Get
            Return mTipoArrastre
        End Get
        Set(dato As Boolean)
            mTipoArrastre = dato
        End Set
    End Property

    ''' <summary>
    ''' Ordena la lista por nombre tras cada carga.
    ''' </summary>
    <System.ComponentModel.Category("_ZalmeTro")> _
    Public Property _ARK_Ordenar() As Boolean
        Get
            Return mOrdenar
        End Get
        Set(dato As Boolean)
            mOrdenar = dato
        End Set
    End Property

    <System.ComponentModel.Category("_ZalmeTro")> _
    Public Property _ARK_Ordenacion() As String
        Get
            Return mOrdenacion
        End Get
        Set(dato As String)
            mOrdenacion = dato
        End Set
    End Property

    ''' <summary>
    ''' "Descendente" ordena de mayor a menor; cualquier otro valor, de menor a mayor.
    ''' </summary>
    <System.ComponentModel.Category("_ZalmeTro")> _
    Public Property _ARK_OrdenacionTipo() As String
        Get
            Return mOrdenacionTipo
        End Get
        Set(dato As String)
            mOrdenacionTipo = dato
        End Set
    End Property

#End Region

    Public Overrides Sub Refresh()
        Cursor.Current = Cursors.WaitCursor
        CargarLista()
        AllowDrop = _ARK_Drop
        MyBase.Refresh()
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub CargarLista()
        BeginUpdate()
        Items.Clear()
        Try
            Select Case _ARK_Origen
                Case Origen.Archivos
                    LeeArchivos()
                Case Origen.RegistroW
                    Dim rv As Object = (New RegWin(True)).Leo_lista_valores(_ARK_Path, False, False, False, False)
                    If Not rv Is Nothing Then
                        For Each Elem As String In rv
                            Items.Add(_ARK_Path & "\" & Elem, Elem, -1).ToolTipText = _ARK_Path & "\" & Elem
                        Next
                    End If
                Case Origen.XML
                    If Not String.IsNullOrEmpty(_ARK_Path) Then
                        With pagLista
                            .ArchivoXML = _ARK_Path
                            .ReadFromXML()
                            .ReadSimbolosPagina(_ARK_Archivo)
                            For Each sim As Simbolo In .SimbolosPagina.Values
                                Items.Add(sim.RaizArbol & "\" & sim.Arbol, sim.nombre, -1).ToolTipText = sim.Arbol
                            Next
                        End With
                    End If
            End Select
            If _ARK_Ordenar Then
                Dim orden As SortOrder = SortOrder.Ascending
                If UCase(_ARK_OrdenacionTipo) = "DESCENDENTE" Then orden = SortOrder.Descending
                ListViewItemSorter = New Utilidades.ListViewSorter(0, orden)
                Sort()
            End If
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
        EndUpdate()
    End Sub

    ''' <summary>
    ''' Lists the files of _ARK_Path that match _ARK_Filtro, or its folders with "Solo directorios".
    ''' A missing folder leaves the list empty.
    ''' </summary>
    Private Sub LeeArchivos()
        If String.IsNullOrEmpty(_ARK_Path) OrElse Not IO.Directory.Exists(_ARK_Path) Then Exit Sub
        If UCase(_ARK_AddExtension) = "SOLO DIRECTORIOS" Then
            For Each carpeta As String In IO.Directory.GetDirectories(_ARK_Path)
                Items.Add(carpeta, IO.Path.GetFileName(carpeta), -1).ToolTipText = carpeta
            Next
            Exit Sub
        End If
        Dim vistos As New Collections.Generic.HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        For Each patron As String In PatronesFiltro(_ARK_Filtro)
            For Each archivo As String In IO.Directory.GetFiles(_ARK_Path, patron)
                If vistos.Add(archivo) Then
                    Items.Add(archivo, IO.Path.GetFileNameWithoutExtension(archivo), -1).ToolTipText = archivo
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Turns a filter into search patterns: "Desc|*.a;*.b" keeps the parts after each "|",
    ''' "*.a, *.b" is split at commas or semicolons, and a bare extension ("V24" or ".V24") becomes
    ''' "*.V24". An empty filter lists every file.
    ''' </summary>
    Public Shared Function PatronesFiltro(ByVal filtro As String) As List(Of String)
        Dim patrones As New List(Of String)
        If String.IsNullOrEmpty(filtro) Then
            patrones.Add("*")
            Return patrones
        End If
        Dim partes() As String = filtro.Split("|"c)
        For i As Integer = 0 To partes.Length - 1
            ' In "Desc|pattern|Desc|pattern" the patterns are the odd parts.
            If partes.Length > 1 AndAlso i Mod 2 = 0 Then Continue For
            For Each p As String In partes(i).Split(New Char() {","c, ";"c}, StringSplitOptions.RemoveEmptyEntries)
                p = p.Trim
                If p = "" Then Continue For
                If Not p.Contains("*") AndAlso Not p.Contains("?") Then p = "*." & p.TrimStart("."c)
                patrones.Add(p)
            Next
        Next
        If patrones.Count = 0 Then patrones.Add("*")
        Return patrones
    End Function

    Private Sub ListaVista_MouseClick(sender As Object, e As MouseEventArgs) Handles Me.MouseClick
        If e.Button <> MouseButtons.Left Then Exit Sub
        Dim info As ListViewHitTestInfo = HitTest(e.X, e.Y)
        If Not info.Item Is Nothing Then RaiseEvent ItemClick(Me, info.Item)
    End Sub

    Private Sub ListaVista_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Me.MouseDoubleClick
        If Not _ARK_DobleClick Then Exit Sub
        Dim info As ListViewHitTestInfo = HitTest(e.X, e.Y)
        If Not info.Item Is Nothing Then RaiseEvent DobleClick(Me, info.Item)
    End Sub

    Private Sub ListaVista_ItemDrag(sender As Object, e As ItemDragEventArgs) Handles Me.ItemDrag
        If Not _ARK_Drag Then Exit Sub
        ' Files and folders go out as a file drop list, so other applications take them.
        Dim listaDatosArrastrados As New System.Collections.Specialized.StringCollection
        For Each elem As ListViewItem In SelectedItems
            listaDatosArrastrados.Add(elem.Name)
        Next
        Dim ObjArrastrado As New DataObject()
        ObjArrastrado.SetFileDropList(listaDatosArrastrados)
        DoDragDrop(ObjArrastrado, DragDropEffects.Copy)
    End Sub

    ' The designers turn OwnerDraw on; items are drawn the standard way.
    Private Sub ListaVista_DrawItem(sender As Object, e As DrawListViewItemEventArgs) Handles Me.DrawItem
        e.DrawDefault = True
    End Sub

    Private Sub ListaVista_DrawSubItem(sender As Object, e As DrawListViewSubItemEventArgs) Handles Me.DrawSubItem
        e.DrawDefault = True
    End Sub

    Private Sub ListaVista_DrawColumnHeader(sender As Object, e As DrawListViewColumnHeaderEventArgs) Handles Me.DrawColumnHeader
        e.DrawDefault = True
    End Sub

End Class
End Namespace
