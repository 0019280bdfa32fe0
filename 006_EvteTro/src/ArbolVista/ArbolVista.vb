' A WinForms TreeView that fills itself from one of three sources chosen by _ARK_Origen: folders
' on disk, Windows registry keys read through RegWin, or symbols read from an XML file through
' PagSimbolos. Refresh calls CargarArbol, which clears the nodes, loads the chosen source, sorts,
' reopens the branch named by _ARK_Valor and reports the selection through LinkPagina. Folder
' branches load lazily: ChargeTree adds one level and puts an empty-named placeholder under
' folders that have subfolders, and BeforeExpand swaps it for the real children. The mCargando
' flag stays set during a load so the expand and collapse handlers do nothing then. Mouse handlers
' raise NodoPinchado on a left click and BeginMenuContextual before showing the shared menu, and
' drag handlers copy or move dropped files and folders into the folder node under the cursor.
Option Explicit On

Imports System.Collections.ObjectModel

Namespace ArbolVista
Public Class ArbolVista
    Inherits TreeView

    ''' <summary>
    ''' Raised by LinkPagina with the node, its Name (which is the full folder path for file trees),
    ''' and FullPath, which is built from the node texts.
    ''' </summary>
    Public Event NodoPinchado(ByVal Nodo As TreeNode, ByVal name As String, _
            ByVal FullName As String)
    Public ctlBase As Object

    ''' <summary>
    ''' Para leer los simbolos de un XML
    ''' </summary>
    ''' <remarks></remarks>
    Public pagArb As New PagSimbolos

    ''' <summary>
    ''' Para poder guardar una rama expandidad, ya sea de la vista de archivos o de la vista de simbolos.
    ''' </summary>
    ''' <remarks></remarks>
    Public DatosRamaMarcada As Simbolo

#Region "Decralaciones de las variables privadas"
    ''' <summary>
    ''' True while CargarArbol rebuilds the nodes; BeforeExpand and BeforeCollapse return at once
    ''' while it is set, so adding and expanding nodes during a load does not reload folders.
    ''' </summary>
    Private mCargando As Boolean = False

#Region "Drag And Drop"
    ''' <summary>
    ''' One menu is reused: MouseUp empties it and lets BeginMenuContextual subscribers refill it
    ''' before each showing.
    ''' </summary>
    Public WithEvents Menu As New ContextMenuStrip
    ''' <summary>
    ''' Subscribers get the emptied menu and the node under the cursor, and must add their items
    ''' inside the handler, because the menu is shown as soon as the event returns.
    ''' </summary>
    Event BeginMenuContextual(ByVal Menu As ContextMenuStrip, ByVal SelItem As TreeNode)
    Private IsDragging As Boolean = False
    ''' <summary>
    ''' Node that was last expanded or collapsed in a file tree; NodeMouseClick uses it to ignore
    ''' the click that toggled that branch.
    ''' </summary>
    Private mLastNode As TreeNode = Nothing
#End Region

    Private mFinOrigen As Origen
    Private mFindirBase As String
    Private mFinTitulo As String
    Private varVALOR As String
    Private mFinIcono As Drawing.Icon
    Private mFinDrag As Boolean
    Private mFinDrop As Boolean
    Private mlFinDropSelf As Boolean
    Private mTipoControl As TipoControl
    Private mlFinSoloPrimerNivel As Boolean = False

#End Region

#Region "Propiedades propias"

    ''' <summary>
    ''' Only VisorArchivos changes behaviour in the shown drag and drop handlers; the VisorSimbolos
    ''' branches there do nothing.
    ''' </summary>
    Enum TipoControl
        VisorArchivos
        VisorSimbolos
        VisorOpciones
        ' Name the callers' designers use.
        NONE = 3
    End Enum

    ''' <summary>
    ''' Indica si solo se coge el primer nivel de anidamiento.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Category("_ZalmeTro"), _
 System.ComponentModel.DefaultValue(GetType(Boolean), ""), System.ComponentModel.Description("Indica si solo se coge el primer nivel de anidamiento.")> _
    Public Property _ARK_soloPrimerNivel() As Boolean
        Get
            Return mlFinSoloPrimerNivel
        End Get
        Set(dato As Boolean)
            mlFinSoloPrimerNivel = dato
        End Set
    End Property
    ''' <summary>
    ''' Chooses the loader in CargarArbol and how LinkPagina turns a clicked node into the reported
    ''' name.
    ''' </summary>
    Enum Origen
        XML
        Archivos
        RegistroW
    End Enum

    ''' <summary>
    ''' Indica si se puede soltar una elemento de esta misma ventana
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.DefaultValue(GetType(Boolean), ""), _
    System.ComponentModel.Description("Indica si se puede soltar una elemento de esta misma ventana"), _
    System.ComponentModel.Category("_ZalmeTro")> _
    Public Property _ARK_DropSelf() As Boolean
        Get
            Return mlFinDropSelf
        End Get
        Set(dato As Boolean)
            mlFinDropSelf = dato
        End Set
    End Property

    ''' <summary>
    ''' Para que se usara el control, planero, simbolos, ect.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Description("Para que se usara el control, planero, simbolos, ect."), _
        System.ComponentModel.DefaultValue(GetType(TipoControl), ""), _
        System.ComponentModel.Category("_ZalmeTro")> _
    Public Property _ARK_TipoControl() As TipoControl
        Get
            Return mTipoControl
        End Get
        Set(dato As TipoControl)
            mTipoControl = dato
        End Set
    End Property
    ''' <summary>
    ''' Icono que se usara cuando se arrastren elementos.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.DefaultValue(GetType(Drawing.Icon), ""), _
    System.ComponentModel.Category("_ZalmeTro"), _
    System.ComponentModel.Description("Icono que se usara cuando se arrastren elementos.")> _
    Public Property _ARK_IconoArrastre() As Drawing.Icon
        Get
            Return mFinIcono
        End Get
        Set(dato As Drawing.Icon)
            mFinIcono = dato
        End Set
    End Property


    ''' <summary>
    ''' Indica si se puede arrastrar desde el control a otros
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.DefaultValue(GetType(Boolean), ""), _
    System.ComponentModel.Description("Indica si se puede arrastrar desde el control a otros"), _
    System.ComponentModel.Category("_ZalmeTro")> _
    Public Property _ARK_Drag() As Boolean
        Get
            Return mFinDrag
        End Get
        Set(dato As Boolean)
            mFinDrag = dato
        End Set
    End Property
    ''' <summary>
    ''' Indica si se pueden soltar archivos.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.DefaultValue(GetType(Boolean), ""), _
    System.ComponentModel.Description("Indica si se pueden soltar archivos."), _
    System.ComponentModel.Category("_ZalmeTro")> _
    Public Property _ARK_Drop() As Boolean
        Get
            Return mFinDrop
        End Get
        Set(dato As Boolean)
            mFinDrop = dato
        End Set
    End Property

    ''' <summary>
    ''' Node del arbol marcado por defecto.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Category("_ZalmeTro"), _
 System.ComponentModel.DefaultValue(GetType(String), ""), System.ComponentModel.Description("Node del arbol marcado por defecto.")> _
    Public Property _ARK_Valor() As String
        Get
            Return varVALOR
        End Get
        Set(dato As String)
            varVALOR = dato
        End Set
    End Property

    ''' <summary>
    ''' The default "0" is the first member, XML.
    ''' </summary>
    <System.ComponentModel.DefaultValue(GetType(Origen), "0"), _
    System.ComponentModel.Category("_ZalmeTro")> _
    Public Property _ARK_Origen() As Origen
        Get
            Return mFinOrigen
        End Get
        Set(dato As Origen)
            mFinOrigen = dato
        End Set
    End Property

    ''' <summary>
    ''' Text of the root node for file and XML trees, and also the name of the XML page whose
    ''' symbols form the first level. Registry trees have no root node.
    ''' </summary>
    <System.ComponentModel.DefaultValue(GetType(String), "ARBOL"), _
    System.ComponentModel.Category("_ZalmeTro")> _
    Public Property _ARK_Titulo() As String
        Get
            Return mFinTitulo
        End Get
        Set(dato As String)
            mFinTitulo = dato
        End Set
    End Property

    ''' <summary>
    ''' Directorio de los archivos o directorio del archivo XML
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Description("Directorio de los archivos o directorio del archivo XML"), _
    System.ComponentModel.Category("_ZalmeTro"), _
    System.ComponentModel.DefaultValue(GetType(String), "")> _
    Public Property _ARK_Path() As String
        Get
            Return mFindirBase
        End Get
        Set(dato As String)
            ' Read only when the tree loads: the root folder for Archivos, the XML file for XML
            ' and the starting key for RegistroW; a new value takes effect on the next Refresh.
            mFindirBase = dato
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Drops the references to the symbol reader and the marked branch once the control is gone.
    ''' </summary>
    Private Sub ArbolVista_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        pagArb = Nothing
        DatosRamaMarcada = Nothing
        mCargando = False
    End Sub

    ''' <summary>
    ''' Rebuilds the whole tree from its source on every call, so expanded branches are lost except
    ''' the path in _ARK_Valor; AllowDrop follows _ARK_Drop only from this point on.
    ''' </summary>
    Public Overrides Sub Refresh()
        Cursor.Current = Cursors.WaitCursor
        ' Double buffering is switched on before the reload to limit flicker while many nodes are
        ' cleared and added.
        Me.SetStyle(ControlStyles.OptimizedDoubleBuffer, True)

        CargarArbol()
        AllowDrop = _ARK_Drop
        MyBase.Refresh()
        Cursor.Current = Cursors.Default
    End Sub

    Protected Overrides Sub Dispose(disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Private Function CargarArbol() As Boolean
        Dim rv As Boolean = False
        Dim NodoHallado As TreeNode
        Dim ND As TreeNode = Nothing
        Cursor.Current = Cursors.WaitCursor

        mCargando = True
        ' The old tree is discarded, so node objects held by callers no longer belong to this
        ' control.
        Nodes.Clear()
        Dim linea, Valor As String
        Dim Ficheros As Object
        Dim NombreNodo As String
        Try
            Select Case _ARK_Origen
                Case Origen.Archivos
                    ' File trees get a fixed key for the root and the title as its text;
                    ' ChargeTree then adds the first level of folders under it.
                    ND = Nodes.Add("#Contenidos", mFinTitulo)
                    ChargeTree(ND, _ARK_Path, True)
                Case Origen.RegistroW
                    ' Registry keys are added at the top level with no root node, so ND stays
                    ' Nothing and the expand below is skipped.
                    LeeRegWindows(_ARK_Path, Nothing)
                Case Origen.XML
                    Dim NumNodos As Integer = 0

                    ' The XML root is keyed and labelled with the title, which also names the page
                    ' whose symbols become its children.
                    ND = Nodes.Add(mFinTitulo, mFinTitulo)

                    With pagArb
                        .ArchivoXML = _ARK_Path
                        .TipoControl = PagSimbolos.tipControl.EstructuraArbol
                        .ReadFromXML()
                        .NombrePagina = mFinTitulo
                        ReadTreeNode(.NombrePagina, pagArb, ND)
                    End With
            End Select

            If Not ND Is Nothing Then
                ND.Expand()
            End If

            Sort()
            ' The flag must be cleared before the default branch is reopened, so the Expand calls
            ' below go through BeforeExpand and load each folder level.
            mCargando = False

            ' For file trees each path segment after _ARK_Path is appended to the key with the
            ' separator string, and the node with that key is expanded, which loads the next
            ' level. For example, with path C:\Datos and value C:\Datos\a\b, the rest \a\b splits
            ' into "", "a", "b"; the empty piece is skipped, then the key for a and after it the
            ' key for b are searched.
            If Not _ARK_Valor Is Nothing Then
                Try
                    If _ARK_Origen = Origen.Archivos Then
                        linea = _ARK_Path
                        Valor = _ARK_Valor.Replace(_ARK_Path, "")
                        Ficheros = Valor.Split("\"c)
                        For Each NombreNodo In Ficheros
                            If NombreNodo <> "" Then
                                linea = linea & "1" & NombreNodo
                                For Each NodoHallado In Nodes.Find(linea, True)
                                    NodoHallado.Expand()
                                Next
                            End If
                        Next
                    End If
                Catch ex As Exception
                    ' If reopening fails, the first child of the root is selected as a fallback.
                    Debug.Print(ex.Message)
                    SelectedNode = ND.FirstNode
                End Try

                ' Every node whose key equals _ARK_Valor is scrolled into view and selected, so
                ' with duplicates the last one found stays selected; with no match the selection
                ' is unchanged.
                For Each NodoHallado In Nodes.Find(_ARK_Valor, True)
                    NodoHallado.EnsureVisible()
                    SelectedNode = NodoHallado
                Next
            Else
                SelectedNode = ND.FirstNode
            End If

            ' Reports the starting selection through NodoPinchado so listeners match the freshly
            ' loaded tree.
            LinkPagina(SelectedNode)

        Catch ex As Exception
            ' Clears the loading flag on failure too, otherwise later expands would be skipped for
            ' good.
            mCargando = False
            Debug.Print(ex.Message)
            Cursor.Current = Cursors.Default
        End Try
        Cursor.Current = Cursors.Default
        Return rv
    End Function

    'Scans a directory.
    Private Sub ChargeTree(ByVal nodeBase As TreeNode, ByVal rutaBase As String, ByVal Vacio As Boolean)

        Dim NewNode As TreeNode
        Dim MyNode As TreeNode
        ' Removes placeholder children, which have an empty Name, walking backwards so a removal
        ' does not shift the indexes still to be visited.
        For i As Integer = nodeBase.Nodes.Count - 1 To 0 Step -1
            If nodeBase.Nodes(i).Name = "" Then nodeBase.Nodes(i).Remove()
        Next


        ' A missing folder leaves the node with its placeholders removed and no children.
        If Not My.Computer.FileSystem.DirectoryExists(rutaBase) Then
            Exit Sub
        End If

        Dim soloPasarCamino As Microsoft.VisualBasic.FileIO.SearchOption = Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly
        If _ARK_soloPrimerNivel Then
            soloPasarCamino = Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly
        End If

        ' Only folders are listed, never files, so the tree shows folders alone.
        Dim directory As ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetDirectories(rutaBase, soloPasarCamino)
        If directory IsNot Nothing Then
            Dim index As Integer = 0
            For Each Item As String In directory
                Dim MyFile As System.IO.DirectoryInfo = My.Computer.FileSystem.GetDirectoryInfo(Item)
                Dim MyNodo As TreeNode = nodeBase
                Dim MyClave As Integer = 0
                ' The parent node is the one whose key equals the folder's parent full path,
                ' searched over the whole tree; if none is found, nodeBase is used.
                For Each MyNode In Nodes.Find(MyFile.Parent.FullName, True)
                    MyNodo = MyNode
                Next


                NewNode = Nothing
                ' The key check stops duplicates when a branch is expanded again after a collapse:
                ' existing children stay and only new folders are added.
                If Not MyNodo.Nodes.ContainsKey(Item) Then
                    NewNode = MyNodo.Nodes.Add(Item, MyFile.Name)
                End If


                Dim d As ReadOnlyCollection(Of String)
                Try
                    ' Looks one level deeper: a folder with subfolders gets an empty-named
                    ' placeholder, so it shows an expand sign and BeforeExpand fires. If the
                    ' listing throws, for example on access denied, the folder gets no
                    ' placeholder.
                    d = My.Computer.FileSystem.GetDirectories(Item, soloPasarCamino)
                    If d.Count > 0 Then
                        If NewNode IsNot Nothing Then
                            NewNode.Nodes.Add("")
                        End If
                    End If
                Catch ex As Exception
                End Try
                index = index + 1
            Next

        End If

    End Sub

    ''' <summary>
    ''' Records the collapsed node so the click that collapsed it is not reported as a selection.
    ''' </summary>
    Private Sub ArbolVista_BeforeCollapse(sender As Object, e As System.Windows.Forms.TreeViewCancelEventArgs) Handles Me.BeforeCollapse
        If mCargando Then Exit Sub

        If _ARK_Origen = Origen.Archivos Then
            mLastNode = e.Node
        End If
    End Sub
    ''' <summary>
    ''' For file trees the node's Name is its folder path, so ChargeTree refreshes that node's
    ''' children in place just before it opens.
    ''' </summary>
    Private Sub ArbolVista_BeforeExpand(sender As Object, e As System.Windows.Forms.TreeViewCancelEventArgs) Handles Me.BeforeExpand
        If mCargando Then Exit Sub

        Dim MyDir As String
        Cursor.Current = Cursors.WaitCursor

        If _ARK_Origen = Origen.Archivos Then
            MyDir = e.Node.Name
            ChargeTree(e.Node, e.Node.Name, False)
            mLastNode = e.Node
        End If
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Walks the registry from Camino: each name returned by RegWin becomes a node keyed by the
    ''' path, a separator and the name, under NodoActual or at the top level when NodoActual is
    ''' Nothing. Unless _ARK_soloPrimerNivel is set it recurses into each one, so the whole subtree
    ''' is read eagerly, one call for each key. It returns True once it finishes.
    ''' </summary>
    Private Function LeeRegWindows(ByVal Camino As String, _
            ByVal NodoActual As TreeNode)
        Dim rv
        Dim NodoNuevo As TreeNode

        'Leemos los valores del directorio base.
        Dim Reg As New RegWin(True)
        rv = Reg.Leo_lista_valores(Camino, False, False, False, True)
        If Not rv Is Nothing Then
            Dim Elem As String
            Dim clave As String
            For Each Elem In rv
                clave = Camino & "2" & Elem
                If Not NodoActual Is Nothing Then
                    NodoNuevo = NodoActual.Nodes.Add(clave, Elem)
                Else
                    NodoNuevo = Nodes.Add(clave, Elem)
                End If
                Dim newCamino As String = Camino & "3" & Elem
                If Not _ARK_soloPrimerNivel Then
                    LeeRegWindows(newCamino, NodoNuevo)
                End If
            Next
        End If

        Return True
    End Function

    ''' <summary>
    ''' Crea los elemento del arbol
    ''' En el nombre de cada rama se guarda la rama completa
    ''' </summary>
    ''' <param name="rutaFichero">Camino del archivo XML</param>
    ''' <param name="pag">Objeto PagSimbolos con la información ya leida del archivo XML</param>
    ''' <param name="NodoPadre">Nodo del cual cuelgan los demas nodos</param>
    ''' <remarks></remarks>
    Private Function ReadTreeNode(rutaFichero As String, pag As PagSimbolos, NodoPadre As TreeNode) As Boolean
        Dim treeNodo As TreeNode
        Dim ND As TreeNode = Nothing
        Dim newClave As String
        Dim diccSimbolos As New SortedDictionary(Of Integer, Simbolo)

        Try
            With pag

                ' Loads the symbols of the page named rutaFichero. Each symbol becomes a node
                ' keyed by RaizArbol, a separator and Arbol, under the node whose key equals
                ' RaizArbol when one exists, or else under NodoPadre. The call then recurses with
                ' that key as the next page name, so a branch ends at a page with no symbols.
                .ReadSimbolosPagina(rutaFichero)
                diccSimbolos = .SimbolosPagina


                For Each entrada As Integer In diccSimbolos.Keys
                    Dim nuevoSimbolo As New Simbolo("")

                    If diccSimbolos.ContainsKey(entrada) Then
                        nuevoSimbolo = diccSimbolos.Item(entrada)
                        With nuevoSimbolo
                            newClave = .RaizArbol & "4" & .Arbol
                            treeNodo = NodoPadre
                            For Each ND In Nodes.Find(.RaizArbol, True)
                                treeNodo = ND
                            Next
                            treeNodo = treeNodo.Nodes.Add(newClave, .nombre)
                        End With
                        ReadTreeNode(newClave, pag, treeNodo)
                    End If
                Next


            End With
        Catch ex As Exception
            ' An error stops this level only; nodes already added stay in the tree.
            Debug.Print(ex.Message)
        End Try

    End Function

#Region "Generación del menu contextual"


    ''' <summary>
    ''' Only acts when _ARK_Drop is set. It finds the node under the drop point, lets
    ''' Dialogos.GestionarDatosArrastre extract the dropped items and their kind, copies them into
    ''' that node's folder, and then rebuilds the tree.
    ''' </summary>
    Private Sub ArbolVista_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop

        If Not _ARK_Drop Then Exit Sub


        IsDragging = False
        Dim nodoActual As TreeNode
        Dim haEntrado As String
        Dim data As Object

        Dim tempDir As String
        Dim bd As New EvteTro.Utilidades.Dialogos

        Dim TreeObj As TreeView = DirectCast(sender, TreeView)
        Dim elem As String

        Dim loc As New Point(e.X, e.Y)
        ' Drag coordinates are screen-based and must be converted to client coordinates before
        ' GetNodeAt.
        Dim clientPoint As Point = TreeObj.PointToClient(loc)
        nodoActual = sender.GetNodeAt(clientPoint)
        ' A drop that is not over a node is ignored.
        If nodoActual Is Nothing Then Exit Sub

        haEntrado = Nothing

        data = bd.GestionarDatosArrastre(e.Data, haEntrado)

        If Not data Is Nothing Then

            Dim p As DragDropEffects = e.AllowedEffect

            Select Case _ARK_TipoControl
                Case TipoControl.VisorArchivos

                    ' Any allowed effect other than exactly Copy or exactly Move counts as Move.
                    ' For example, a drag offering All, as ItemDrag does, gives Move, so each
                    ' source is deleted after it is copied.
                    If p <> DragDropEffects.Copy And p <> DragDropEffects.Move Then
                        p = DragDropEffects.Move
                    End If


                    For Each elem In data
                        ' The kind string returned through haEntrado chooses the file branch or
                        ' the folder branch; any other value skips the item.
                        Select Case haEntrado.ToUpper
                            Case "0"
                                Dim MyFile As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(elem)
                                ' The destination joins the node's folder path and the item's name
                                ' with the separator string.
                                tempDir = nodoActual.Name & "5" & MyFile.Name
                                Try
                                    ' AllDialogs shows the shell progress and overwrite prompts;
                                    ' cancelling raises OperationCanceledException, which is
                                    ' caught, so the source is not deleted and the next item is
                                    ' processed.
                                    My.Computer.FileSystem.CopyFile(elem, tempDir, FileIO.UIOption.AllDialogs)
                                    If p = DragDropEffects.Move Then
                                        My.Computer.FileSystem.DeleteFile(elem)
                                    End If
                                Catch ex As OperationCanceledException
                                End Try
                            Case "6"
                                Dim MyFile As System.IO.DirectoryInfo = My.Computer.FileSystem.GetDirectoryInfo(elem)
                                tempDir = nodoActual.Name & "7" & MyFile.Name
                                Try
                                    My.Computer.FileSystem.CopyDirectory(elem, tempDir, FileIO.UIOption.AllDialogs)
                                    If p = DragDropEffects.Move Then
                                        My.Computer.FileSystem.DeleteDirectory(elem, FileIO.DeleteDirectoryOption.DeleteAllContents)
                                    End If
                                Catch ex As OperationCanceledException
                                End Try
                        End Select

                    Next

                Case TipoControl.VisorSimbolos


            End Select

            ' Rebuilds the tree so copied items appear; expanded state is reset apart from the
            ' path in _ARK_Valor.
            Refresh()
        End If
    End Sub

    Private Sub ArbolVista_DragOver(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles Me.DragOver
        ' The Static flag keeps a nested DragOver from running while one is already inside; on
        ' error the drop is refused with None.
        Static isRunning As Boolean
        Try
            If isRunning Then
                Exit Sub
            End If
            isRunning = True
            ' Accepts whatever effect the source allows, so the drop decision is left to DragDrop.
            e.Effect = e.AllowedEffect
            IsDragging = True
            isRunning = False
        Catch ex As Exception
            e.Effect = DragDropEffects.None
            isRunning = False
            Exit Try
        End Try

        If Not _ARK_DropSelf Then Exit Sub

    End Sub


    Private Sub ArbolVista_ItemDrag(sender As Object, e As System.Windows.Forms.ItemDragEventArgs) Handles Me.ItemDrag
        ' Only starts a drag when _ARK_Drag is set.
        If Not _ARK_Drag Then Exit Sub

        Dim ObjArrastrado As System.Windows.Forms.DataObject

        Dim DatosParaEnviar As New RegWin(True)
        'Los objetos arrastrados se guardaran en esta coleccion
        Dim listaDatosArrastrados As New System.Collections.Specialized.StringCollection
        Dim Indice As Integer = 0

        ' Turns AllowDrop on so the drag can come back over this same tree.
        AllowDrop = True

        If Not e.Item Is Nothing Then
            Select Case _ARK_TipoControl
                Case TipoControl.VisorArchivos
                    ' For file trees the node's Name is its full path, so the path itself is what
                    ' gets dragged.
                    listaDatosArrastrados.Add(e.Item.name)
                Case TipoControl.VisorSimbolos
                    Exit Select
            End Select
        End If

        ObjArrastrado = New DataObject()
        ' The same list goes out under a custom format and as a file drop list, so both other
        ' controls and the shell can take it; symbol trees send an empty list.
        ObjArrastrado.SetData("8", True, listaDatosArrastrados)
        ObjArrastrado.SetFileDropList(listaDatosArrastrados)
        ' DoDragDrop blocks until the drop ends and offers every effect, which DragDrop inside
        ' this control treats as Move.
        sender.DoDragDrop(ObjArrastrado, DragDropEffects.All)

    End Sub


#End Region

    Private Sub ArbolVista_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        ' HitTest always returns info, but its Node is Nothing when the click is off any node.
        Dim infoPulsado As TreeViewHitTestInfo = Me.HitTest(e.X, e.Y)

        'Generar el menu contextual
        If Not infoPulsado Is Nothing AndAlso e.Button = MouseButtons.Right Then

            'Pongo la rama sobre la que se ha pasado el raton
            SelectedNode = infoPulsado.Node

            'Limpio el menu contextual
            Menu.Items.Clear()

            'Cargo el menu conectual
            RaiseEvent BeginMenuContextual(Menu, infoPulsado.Node)

            'Saco el menu contextual donde esta el punto.
            Dim puntoMenu As Point = New Point
            ' Cursor.Position is in screen coordinates, while Show(Me, x, y) expects coordinates
            ' relative to the control, hence the conversion.
            puntoMenu = System.Windows.Forms.Cursor.Position
            'Pone el punto en una posicion relativa al control.
            puntoMenu = Me.PointToClient(puntoMenu)
            Menu.Show(Me, puntoMenu.X, puntoMenu.Y)
        End If
    End Sub

    Private Sub ArbolVista_NodeMouseClick(sender As Object, e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles Me.NodeMouseClick
        If CheckBoxes Then
            ' With checkboxes shown, clicks in the first 20 pixels are taken as checkbox clicks
            ' and are not reported.
            If e.Location.X < 20 Then Exit Sub
        End If

        ' A click on the node that was last expanded or collapsed is ignored, so toggling a branch
        ' does not raise NodoPinchado. The skipped click clears mLastNode, as does a left click
        ' that gets past this check.
        If mLastNode Is e.Node Then
            mLastNode = Nothing
            Exit Sub
        End If
        ' Right clicks are left to MouseUp and its context menu.
        If e.Button = MouseButtons.Left Then
            LinkPagina(e.Node)
            mLastNode = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Resolves the clicked node for listeners and always ends by raising NodoPinchado, whatever
    ''' the origin.
    ''' </summary>
    Private Sub LinkPagina(ByVal e As TreeNode)

        Dim FullName As String = e.Name

        Select Case _ARK_Origen
            Case Origen.XML
                ' For XML trees it scans all symbols for one whose RaizArbol and Arbol, joined
                ' with the separator string, equal the node's Name, and stores it in
                ' DatosRamaMarcada; with no match the previous value is kept.
                For Each ind As String In pagArb.TodosSimbolos.Keys
                    Dim sim As New Simbolo("")
                    sim = pagArb.TodosSimbolos.Item(ind)
                    If (sim.RaizArbol & "9" & sim.Arbol = e.Name) Then
                        DatosRamaMarcada = sim
                        Exit For
                    End If
                Next
            Case Origen.Archivos
                ' For a file node with this particular Name, _ARK_Path is reported instead of the
                ' Name.
                If e.Name = "10" Then
                    FullName = _ARK_Path
                End If
        End Select

        RaiseEvent NodoPinchado(e, FullName, e.FullPath)
    End Sub


    Private Sub ArbolVista_NodeMouseHover(sender As Object, e As System.Windows.Forms.TreeNodeMouseHoverEventArgs) Handles Me.NodeMouseHover
    End Sub

End Class
End Namespace
