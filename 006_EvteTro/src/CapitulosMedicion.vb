' Shows a checkbox tree of measurement chapters and exposes the checked ones as a comma-separated
' list of codes. RecojoTodosCapitulos builds the codes by walking registry subkeys under
' ruta_capitulos, mapping each subkey's read value to its full key path, and node Names are
' expected to equal those paths. Present_Arbol_Codigos copies the matching code into each node's
' Tag, Dame_lista_marcado reads the Tags of checked nodes, and EstableceCheck checks nodes by
' path. Refresh runs these in that order, so the selection survives a reload.
Imports System.ComponentModel
Public Class CapitulosMedicion
    Inherits EvteTro.ArbolVista.ArbolVista
    ''' <summary>
    ''' Maps each code to its full registry path, and is rebuilt from the registry before each use.
    ''' </summary>
    Dim codigo_capitulos As New Dictionary(Of String, String)
    <DefaultValue(GetType(String), ""), Description("Capitulos marcados para el control.."), Category("_ZalmeTro")> _
    Public Property _ARK_capitulos() As String
        Get
            ' Once the tree has nodes, the getter rebuilds the list from the checked nodes, so it
            ' overwrites whatever value was last set.
            If Me.Nodes.Count > 0 Then Me._ARK_capitulos_integer = Me.Dame_lista_marcado()
            Return Me._ARK_capitulos_integer
        End Get
        Set(ByVal value As String)
            ' With no nodes yet, EstableceCheck does nothing, so the stored list stays until the
            ' next Refresh applies it.
            Me._ARK_capitulos_integer = value
            Me.EstableceCheck()
        End Set
    End Property

    Dim _ARK_capitulos_integer As String = Nothing
    Dim ruta_capitulos = UltraMap_Tag_MedicionCapitulos
    Public Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        With Me
            .Nodes.Clear()
            .CheckBoxes = True
            ._ARK_Path = ruta_capitulos
            ._ARK_TipoControl = TipoControl.VisorOpciones
            ._ARK_Titulo = "Medición"
            ._ARK_Origen = Origen.RegistroW
            ._ARK_soloPrimerNivel = False
            .Scrollable = True
        End With
    End Sub
    Public Function TraduzcoCapitulos(ByVal valor As String) As String
        Dim salida As String
        Dim capitulos_todos As New Dictionary(Of String, String)
        ' Maps codes to paths. A code missing from the registry is skipped.
        capitulos_todos = Me.RecojoTodosCapitulos
        Dim regw As New RegWin(True)


        salida = ""
        ' An empty input is handled like Nothing, so the result is an empty string.
        If valor = "" Then valor = Nothing
        If valor IsNot Nothing Then
            For Each Cap As String In valor.Split(",")
                If Not capitulos_todos.ContainsKey(Cap) Then Continue For
                Dim txt_salida = capitulos_todos(Cap)
                ' Only the leading prefix is removed and the rest of the path is kept. Each piece
                ' gets a leading comma, and the first one is trimmed below.
                If txt_salida.Contains(ruta_capitulos & codigo_Borrar) Then
                    txt_salida = txt_salida.Replace(ruta_capitulos & codigo_Borrar, "")
                End If
                salida = salida & "," & txt_salida
            Next
        End If
        If salida.StartsWith(",") Then
            salida = salida.Substring(1)
        End If
        Return salida
    End Function
    Public Overrides Sub Refresh()
        ' Reads the checked codes before the base refresh, so EstableceCheck can apply them again
        ' once the tags are rebuilt.
        If Me.Nodes.Count > 0 Then Me._ARK_capitulos_integer = Me.Dame_lista_marcado()
        MyBase.Refresh()
        Me.Present_Arbol_Codigos()
        Me.EstableceCheck()
    End Sub
    Private Sub Present_Arbol_Codigos()
        codigo_capitulos.Clear()
        codigo_capitulos = Me.RecojoTodosCapitulos
        Dim nodo As TreeNode
        For Each nodo In Me.Nodes
            CorrigeTags(nodo)
        Next
    End Sub

    ''' <summary>
    ''' Sets each node's Tag to the code whose path equals the node Name. Paths are unique keys, so
    ''' at most one code matches, and a node with no match keeps its old Tag.
    ''' </summary>
    Private Function CorrigeTags(ByVal tnode As TreeNode) As TreeNode
        Dim nombre = tnode.Name
        Dim ler As String
        For Each ler In codigo_capitulos.Keys
            If codigo_capitulos(ler) = nombre Then tnode.Tag = ler
        Next
        Dim node_hijo As TreeNode
        For Each node_hijo In tnode.Nodes
            If node_hijo.Nodes.Count > 0 Then
                CorrigeTags(node_hijo)
            Else
                nombre = node_hijo.Name
                For Each ler In codigo_capitulos.Keys
                    If codigo_capitulos(ler) = nombre Then node_hijo.Tag = ler
                Next
            End If
        Next
        Return tnode
    End Function

    Private Function Dame_lista_marcado() As String
        ' For example, checked nodes tagged A and B build ",A,B", which becomes "A,B". With
        ' nothing checked, the result is an empty string.
        Me._ARK_capitulos_integer = ""
        Dim nodo As TreeNode
        For Each nodo In Me.Nodes
            Dame_lista_marcado_recursivo(nodo)
        Next
        If Me._ARK_capitulos_integer.StartsWith(",") Then
            Me._ARK_capitulos_integer = Me._ARK_capitulos_integer.Substring(1)
        End If
        Return Me._ARK_capitulos_integer
    End Function

    Private Function Dame_lista_marcado_recursivo(ByVal tnode As TreeNode) As TreeNode
        ' A checked node is added before its children, so the list follows a depth-first walk of
        ' the tree.
        If tnode.Checked Then Me._ARK_capitulos_integer = Me._ARK_capitulos_integer & "," & tnode.Tag
        Dim node_hijo As TreeNode
        For Each node_hijo In tnode.Nodes
            If node_hijo.Nodes.Count > 0 Then
                Dame_lista_marcado_recursivo(node_hijo)
            Else

                If node_hijo.Checked Then Me._ARK_capitulos_integer = Me._ARK_capitulos_integer & "," & node_hijo.Tag
            End If
        Next

        Return tnode

    End Function


    Private Sub EstableceCheck()
        Dim regw As New RegWin(True) 'Me dice si esta activo el registro Windows
        codigo_capitulos.Clear()
        codigo_capitulos = RecojoTodosCapitulos()
        If Me.Nodes.Count > 0 Then

            Dim nodo As TreeNode
            For Each nodo In Me.Nodes
                ' All checks are cleared first, so only the codes in the list end up checked.
                Quito_elcheck(nodo)
            Next
            If Me._ARK_capitulos_integer IsNot Nothing Then
                Dim objetos = Me._ARK_capitulos_integer.Split(",")
                For Each objeto As String In objetos
                    If codigo_capitulos.ContainsKey(objeto) Then
                        Dim label = codigo_capitulos(objeto)
                        ' Find searches every level by node Name, so this needs Names to hold the
                        ' full registry path. Only the first match is checked.
                        Dim ele = Me.Nodes.Find(label, True)
                        If ele.Length > 0 Then ele(0).Checked = True
                    End If

                Next
            End If
        End If
    End Sub
    Private Function Quito_elcheck(ByVal tnode As TreeNode) As TreeNode
        tnode.Checked = False
        Dim node_hijo As TreeNode
        For Each node_hijo In tnode.Nodes
            If node_hijo.Nodes.Count > 0 Then
                Quito_elcheck(node_hijo)
            Else
                node_hijo.Checked = False
            End If

        Next
        Return tnode
    End Function
    Public Function RecojoTodosCapitulos() As Dictionary(Of String, String)
        Dim regw As New RegWin(True)
        Dim cap As New Dictionary(Of String, String)
        Do
        Loop While Not Me.Leo_subclaves(ruta_capitulos, False, "", cap)
        Return cap
    End Function

    Private Function Leo_subclaves(ByVal clave As String, ByVal yalexo As Boolean, ByVal tag As String, ByRef dicc As Dictionary(Of String, String))
        Dim lista As Object
        Dim ar As String
        Dim arf As String
        Dim valor As String
        Dim regw As New RegWin(True)
        lista = regw.Leo_lista_valores(clave, False, False, False, True)
        If lista IsNot Nothing Then
            For Each xy As String In lista
                ar = clave & "\" & xy
                valor = Nothing
                ' When yalexo is True, the subkey name is the code. Otherwise the code is the
                ' value named by tag, read from that subkey.
                If yalexo = True Then
                    valor = xy
                Else
                    valor = regw.Leer_Valor(ar, tag, False, False)
                End If
                ' Dictionary.Add throws if two subkeys give the same code or if the code is
                ' Nothing.
                dicc.Add(valor, ar)
                arf = clave & "\" & xy
                ' Recurses after adding the subkey, so parents come before their children and
                ' every depth is included.
                Me.Leo_subclaves(arf, yalexo, tag, dicc)
            Next
        End If
        Return True
    End Function
End Class
