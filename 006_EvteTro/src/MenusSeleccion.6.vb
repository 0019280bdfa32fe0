' Supports a selection control that works in several modes. A picture-box grid shows a date or
' time choice under the mouse pointer. A file or registry browser pairs a list view with an
' optional tree. A font picker previews the chosen font. Button handlers close the parent form.
' The handlers share state through fields: _opciones selects the browser mode, _valor holds the
' last grid choice and is reused as the font to preselect, and _formPadre is the form the buttons
' close. Paths and saved settings are read from and written to the Windows registry through
' RegWin.
Imports System.Windows.Forms
Imports System.Collections.ObjectModel
Imports System.Drawing.Text
Imports System.Drawing

Partial Public Class MenusSeleccion
    Inherits System.Windows.Forms.UserControl

#Region "Eventos funciones comunes"
    ''' <summary>
    ''' Works out which grid cell of a picture box lies under the pointer and shows that cell's
    ''' text. The layout name in the sender's AccessibleDescription sets how many rows and columns
    ''' the grid has. The chosen text is stored in _valor. The sender must be a PictureBox, or the
    ''' CType below fails.
    ''' </summary>
    Private Sub PictureBox_MouseMove(ByVal e As Object, ByVal o As System.Windows.Forms.MouseEventArgs)
        Dim numerodivwidth As Integer
        Dim numerodivheigth As Integer
        Dim anchodiv As Integer
        Dim altodiv As Integer

        'Hay que calcular en cual esta
        'calculo el tamaño de las divissiones
        Dim caracteres As String

        caracteres = e.AccessibleDescription
        ' The description must be at least six characters long. Only the part after the sixth
        ' character is compared with the layout names below.
        caracteres = caracteres.Substring(6)

        Dim div As System.Windows.Forms.PictureBox
        div = CType(e, System.Windows.Forms.PictureBox)
        anchodiv = div.Width
        altodiv = div.Height

        ' Columns default to one. Only the Weeks layout splits the width into four columns.
        Dim numeroanchodiv As Integer = 1
        Dim numeroaltodiv As Integer


        Select Case caracteres
            Case "Weeks"
                numeroaltodiv = 11
                numeroanchodiv = 4
            Case "Months"
                numeroaltodiv = 12
            Case "Years"
                numeroaltodiv = 10
            Case "Minutes"
                numeroaltodiv = 8
            Case "Hours"
                numeroaltodiv = 3

        End Select

        'calculo el ancho y alto de la div
        Dim widthdiv As Integer
        Dim heigthdiv As Integer
        ' The division is done in Double and CType rounds to the nearest integer. For example, a
        ' 110 px high box with 11 rows gives 10 px rows.
        widthdiv = CType(anchodiv / numeroanchodiv, Integer)
        heigthdiv = CType(altodiv / numeroaltodiv, Integer)

        'Localizo en que div estoy

        Dim x As Integer
        Dim y As Integer

        x = o.X
        y = o.Y


        ' Positions are rounded, not truncated, so an index changes halfway through a cell. For
        ' example, with 50 px columns and 10 px rows, x=120 and y=37 give 2.4 → 2 and 3.7 → 4.
        numerodivwidth = CType(x / widthdiv, Integer)
        numerodivheigth = CType(y / heigthdiv, Integer)

        ' Index 0 covers only the first half cell and is merged into 1, so all indices below are
        ' 1-based.
        If numerodivwidth = 0 Then
            numerodivwidth = 1
        End If
        If numerodivheigth = 0 Then
            numerodivheigth = 1
        End If

        Select Case caracteres
            Case "Weeks"
                Dim semana As Collection(Of String)
                semana = New Collection(Of String)
                With semana
                    .Add("Day")
                    .Add("Month")
                    .Add("Year")
                    .Add("Quarter")
                    .Add("Week")
                    .Add("Today")
                    .Add("This Week")
                    .Add("Last Week")
                    .Add("Current Quarter")
                    .Add("Current Year")
                    .Add("Last Quarter")

                End With
                ' The column number is prefixed to the label of the row. Row n takes item n-1 of
                ' the eleven labels, so column 2 and row 4 give "2Quarter".
                _valor = CStr(numerodivwidth) + semana(numerodivheigth - 1)


            Case "Months"
                ' Rows 1-3 and rows 4-6 both yield Quarter 1 to 3. Rows 7 and up count years from
                ' 0, so row 9 gives "Year 2".
                Select Case numerodivheigth
                    Case 1, 2, 3
                        _valor = "Quarter " + CStr(numerodivheigth)
                    Case 4, 5, 6
                        _valor = "Quarter " + CStr(numerodivheigth - 3)
                    Case Is > 6
                        _valor = "Year " + CStr(numerodivheigth - 7)
                    Case Else
                End Select
            Case "Years"
                ' Rows 1-4 give "Year 1" to "Year 4". Rows 8-10 give Interval 0 to 2.
                Select Case numerodivheigth
                    Case Is < 5
                        _valor = "Year " + CStr(numerodivheigth)
                    Case 5
                        _valor = "Today"
                    Case 6
                        _valor = "This Year"
                    Case 7
                        _valor = "Last Year"
                    Case 8, 9, 10
                        _valor = "Interval " + CStr(numerodivheigth - 8)

                    Case Else

                End Select
            Case "Minutes"
                ' Rows 1-4 give Minutes 0-3. Rows 5-8 fall through to Is < 9 and give Minutes 0-3
                ' again, because rows already matched never reach the second case.
                Select Case numerodivheigth
                    Case 1, 2, 3, 4
                        _valor = "Minutes " + CStr(numerodivheigth - 1)
                    Case Is < 9
                        _valor = "Minutes " + CStr(numerodivheigth - 5)
                    Case Else

                End Select
            Case "Hours"
                ' Only the first three rows have fixed labels.
                Select Case numerodivheigth
                    Case 1
                        _valor = "Today"
                    Case 2
                        _valor = "Yesterday"
                    Case 3
                        _valor = "This Week"
                    Case Else
                End Select
            Case Else
        End Select

        ' Rows that no case matches leave _valor unchanged, so the label keeps the previous
        ' cell's text. listadomapa also reads this field as the font to preselect.
        Me.Lbltooltip.Text = CStr(_valor)

    End Sub

#End Region

    ' The file list and folder tree of the viewer (the two halves of SplitContainer1).
    Private ReadOnly Property vn_Lista() As EvteTro.ListaVista.ListaVista
        Get
            Return ListViewBloques
        End Get
    End Property
    Private ReadOnly Property vn_Arbol() As EvteTro.ArbolVista.ArbolVista
        Get
            Return TreeViewBloques
        End Get
    End Property

    ' Funcion que lee el registro windows para luego a traves del split cargar los distintos niveles del arbol
    Private Sub visor_archivos()
        ' Configures the file list, and for two modes the folder tree, from the mode in
        ' _opciones(0). That field must be set before this runs. _opciones(1), and for one mode
        ' _opciones(2), must hold the path or title that the chosen mode reads.
        Dim vn_arch As RegWin = New RegWin(True)
        Dim Path As Object = "SOFTWARE\Gestion\VisorArchivosTree"
        Dim rutas As Object = "Rutas"
        With vn_Lista
            ._ARK_DobleClick = True
            .MultiSelect = False
            ._ARK_ShowGlobo = False
            ._ARK_DropSelf = False
            ._ARK_Drag = False
            ._ARK_TipoArrastre = False
            ' The installation folder read here is the base of most list paths below.
            Dim obtenerpath As String = vn_arch.Leer_Valor("HKEY_CURRENT_USER\Software\Autoconfig\", "Instalacion", False, False)
            ._ARK_Origen = EvteTro.ListaVista.ListaVista.Origen.Archivos
            ._ARK_TipoControl = EvteTro.ListaVista.ListaVista.TipoControl.VisorArchivos
            ' The tree half starts hidden. Only the Registro_RegistroW and Visor_Archivos_Registro
            ' cases show it again.
            Me.SplitContainer1.Panel1Collapsed = True
            Dim strReg As String = Nothing
            Dim refresh As Boolean = True
            Select Case _opciones(0)
                Case "Registro"
                    Dim CLIENTE As String = _opciones(1)
                    ' The client name from _opciones(1) becomes a folder, giving
                    ' "<install>\Registros\<client>\Scripts".
                    ._ARK_Path = obtenerpath & "\Registros\" & CLIENTE & "\Scripts"
                    ._ARK_Filtro = "*.vbs, *.iec"
                    strReg = "Visor_Archivos\Registro"
                Case "Registro_SAPScrips"
                    Dim TIPOFICHERO As String = _opciones(1)
                    ._ARK_Path = obtenerpath & "\Proyectos_KE30"
                    ._ARK_Filtro = "*.vbs, *.iec"
                    strReg = "Visor_Archivos\Registro_SAPScrips"
                Case "Registro_TablasProyectos"
                    ._ARK_Path = obtenerpath & "\Tablas_Proyectos"
                    ._ARK_Filtro = "*.csv"
                    strReg = "Visor_Archivos\Registro_TablasProyectos"
                Case "Registro_VariablesEntorno"
                    ._ARK_Path = obtenerpath & "\Variables_Entorno"
                    ._ARK_Filtro = "*.ini"
                    strReg = "Visor_Archivos\Registro_VariablesEntorno"
                Case "Registro_RegistroW"
                    ._ARK_Origen = EvteTro.ListaVista.ListaVista.Origen.RegistroW
                    ._ARK_Filtro = "*.ini"
                    strReg = "Visor_Archivos\Registro_RegistroW"
                    ' In this mode the list is not refreshed here. Only the tree is refreshed,
                    ' inside this case.
                    refresh = False
                    Dim _path As String
                    ' The list's current _ARK_Config_Path is read as it stands, because this case
                    ' does not assign one first.
                    _path = vn_arch.Leer_Valor(._ARK_Config_Path, "Rutas", False, False)
                    With vn_Arbol
                        ._ARK_Origen = EvteTro.ArbolVista.ArbolVista.Origen.RegistroW
                        ._ARK_Path = "HKEY_CURRENT_USER\Software\PkDlg\ACKNOWLEDGE"
                        ._ARK_Valor = _path
                        .Refresh()
                    End With
                    Me.SplitContainer1.Panel1Collapsed = False
                Case "Visor_Archivos"
                    Dim _path As String
                    _path = vn_arch.Leer_Valor("HKEY_CURRENT_USER\Software\Autoconfig\", "Instalacion", False, False)
                    ._ARK_Path = _path & "\"
                    ._ARK_Filtro = "*.csv"
                    strReg = "Visor_Archivos"
                Case "Visor_Archivos_Registro"
                    ._ARK_AddExtension = "Solo directorios"
                    ._ARK_Path = _opciones(1)
                    ._ARK_Filtro = "*.csv"
                    ._ARK_ShowMenuTamaños = True
                    ' This mode builds its config path inline. strReg stays Nothing, so the step
                    ' after the Select does not overwrite this path. The list is still refreshed
                    ' at the end.
                    ._ARK_Config_Path = Path & "Software\Gestion\" & rutas
                    Dim Registro As String = vn_arch.Leer_Valor(._ARK_Config_Path, "Rutas", False, False)

                    With vn_Arbol
                        ._ARK_Origen = EvteTro.ArbolVista.ArbolVista.Origen.Archivos
                        ._ARK_Path = _opciones(1)
                        ._ARK_Valor = Registro
                        ._ARK_Titulo = _opciones(2)
                        .Refresh()
                    End With
                    Me.SplitContainer1.Panel1Collapsed = False
                Case "Archivos registro"
                    ._ARK_Path = _opciones(1)
                    ._ARK_Filtro = "*.csv"
                    strReg = "Archivos registro"
                Case "Archivos visita tecnica"
                    ._ARK_Path = _opciones(1)
                    ._ARK_Filtro = "*.csv"
                    strReg = "Archivos visita tecnica"
            End Select
            ' The config path is formed by plain concatenation of Path, strReg and rutas, e.g.
            ' "SOFTWARE\Gestion\VisorArchivosTree" & "Visor_Archivos" & "Rutas".
            If strReg IsNot Nothing Then
                ._ARK_Config_Path = Path & strReg & rutas
            End If
            ' A mode that matches no case still refreshes the list with whatever settings it
            ' already had.
            If refresh Then .Refresh()
        End With
    End Sub

    ' Evento producido en el treeview una vez seleccionado el nodo
    Private Sub AfterSelect(ByVal treeviewnode As System.Windows.Forms.TreeNode, ByVal rutaregistro As String, ByVal valorregistro As String)
        ' Reacts to a tree node selection by pointing the list at that node. Only the
        ' Visor_Archivos_Registro and Registro_VariablesEntorno modes react. In every other mode a
        ' selection leaves the list unchanged.
        Dim vn_arch As RegWin
        vn_arch = New RegWin(True)
        With vn_Lista
            If _opciones(0) = "Visor_Archivos_Registro" Then
                Dim Directorio As String
                Directorio = vn_arch.Leer_Valor("HKEY_CURRENT_USER\Software\Autoconfig\", "Instalacion", False, False)
                ._ARK_AddPath = Directorio + "\"
                ._ARK_AddExtension = "Solo directorios"
                ' FullPath joins the node texts from the root using the tree's PathSeparator. That
                ' result is appended to the tree's own root path.
                ._ARK_Path = vn_Arbol._ARK_Path + "\" + treeviewnode.FullPath
                .Refresh()

            Else
                If _opciones(0) = "Registro_VariablesEntorno" Then

                    Dim path As String = treeviewnode.Name

                    ' The node named "Variables" stands for the root and maps to the tree's path.
                    ' For other nodes, the node Name itself is used as the folder.
                    If treeviewnode.Name = "Variables" Then
                        path = vn_Arbol._ARK_Path
                    End If
                    ._ARK_Path = path
                    .Refresh()
                End If
            End If
        End With
    End Sub
    ' Funcion que refrescará el directorio si hay algún cambio
    ' Recibe la evento del botón ok una acción (opcional)
    Private Sub Ok_ClickBoton(ByVal e As BarraSuperior.BotonMarcado)

        ' On Ok, the list's current folder is saved as "Ruta a cargar" under the list's config
        ' key. The selected items are then copied out before the window closes.
        If e = BarraSuperior.BotonMarcado.Ok Then
            Dim vn_arch As RegWin
            vn_arch = New RegWin(True)
            vn_arch.Escribir_Valor(vn_Lista._ARK_Config_Path, "Ruta a cargar", vn_Lista._ARK_Path, False, False, True)
            opcionesMenuSeleccionadas = vn_Lista.SelectedItems
        End If
        ' Other buttons skip the save and the selection copy, but they still close the bar and the
        ' form.
        Me._BarraSuperior.CerrarVentana(e, False, "")
        ' _formPadre must be assigned before any button is pressed, because every button closes
        ' it.
        _formPadre.Close()
    End Sub
    ''' <summary>
    ''' Double-clicking an item acts as Ok; visor_archivos turns this on with _ARK_DobleClick. This
    ''' path does not set DialogResult, unlike Lista_ClickBoton.
    ''' </summary>
    Private Sub vn_lista_DobleClick(ByVal sender As Object, ByVal item As System.Windows.Forms.ListViewItem)
        Ok_ClickBoton(BarraSuperior.BotonMarcado.Ok)
    End Sub

#Region "Propiedades Lista de Archivos"
    Private Sub Lista_ClickBoton(ByVal e As BarraSuperior.BotonMarcado)
        ' DialogResult is set before Ok_ClickBoton closes the form, so whoever shows the form
        ' reads OK.
        If e = BarraSuperior.BotonMarcado.Ok Then _formPadre.DialogResult = System.Windows.Forms.DialogResult.OK
        Ok_ClickBoton(e)
    End Sub
#End Region

#Region "Fuentes"

    ' Funcion que sirve para cargar todas las propiedades, necesita una función en la cual nos de
    ' los nombres de las propiedades. En nuestro ejemplo la colección de fronts
    Private Function listadomapa() As Object

        ' Fills Comstr with the registry-listed fonts first, then every installed font family. It
        ' then preselects and shows _valor. It always returns True, boxed as Object.
        Dim vm_Regwin As RegWin
        vm_Regwin = New RegWin(True)
        Dim Fonts As Object = vm_Regwin.Leo_lista_valores(_rutaFuentes, False, False, True, False)
        Dim valores As Object

        If Fonts IsNot Nothing Then
            For Each valores In Fonts
                ' Entries are bound late, so each one must expose Nombre and Path members.
                Dim Nombre As String = valores.Nombre
                Dim Valor As String = valores.Path

                'Añadimos la lista de los fuentes ya instalados
                Comstr.Items.Add(Nombre)
            Next
        End If
        Dim oFont As System.Drawing.Text.InstalledFontCollection
        oFont = New System.Drawing.Text.InstalledFontCollection()
        'Añadimos la lista de los fuentes ya instalados
        Dim familia As FontFamily
        For Each familia In oFont.Families
            Comstr.Items.Add(familia.Name)
        Next
        txtstr.Text = CType(_valor, String)
        Comstr.SelectedItem = _valor
        Return True

    End Function

    Private Sub ComboFuentes(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim fuenteseleccionada As String

        Try

            ' The previous image is disposed first, which frees it before a new preview is shown.
            If picFuente.Image IsNot Nothing Then picFuente.Image.Dispose()
            picFuente.Image = Nothing
            picFuente.Refresh()
            'cargamos la fuente
            fuenteseleccionada = Comstr.SelectedItem.ToString.ToUpper
            'Vemos si es una fuente de ficheros o es la que se obtiene del registro
            If fuenteseleccionada.Contains(".BMP") Then
                Dim vn_registro As RegWin
                vn_registro = New RegWin(True)
                Dim Path_Defecto, path_bmp As String

                Path_Defecto = vn_registro.Leer_Valor("Software\Gestion\Logon-Logout", "Image", False, False)

                ' The registry value is looked up by the original-case item text, not by the
                ' uppercased copy.
                path_bmp = vn_registro.Leer_Valor(_rutaFuentes, CType(Comstr.SelectedItem, String), False, False)

                ' If either registry read returns Nothing, no image is shown, but txtstr is still
                ' updated below.
                If Path_Defecto IsNot Nothing And path_bmp IsNot Nothing Then
                    path_bmp = Path_Defecto & "\" & path_bmp
                    With picFuente
                        .Image = Bitmap.FromFile(path_bmp)
                    End With
                End If
            Else
                'buscamos la fuente
                Dim fuente As New Font(fuenteseleccionada, 20)
                'cargamos el graficos a traves del picturebox
                Dim grafico As Graphics
                Dim posicion As RectangleF
                With picFuente
                    'creamos un grafico del tamaño del pictureboxx
                    grafico = .CreateGraphics
                    'determinamos la posición donde se va a dibujar el texto en el pictureboxx
                    posicion = grafico.VisibleClipBounds()
                    'dibujamos el texto en el picturebox con la fuente cargada
                    grafico.DrawString("Mapear fuentes", fuente, Brushes.Black, posicion)
                End With
                grafico.Dispose()
                fuente.Dispose()
            End If

            ' txtstr receives the uppercased name, e.g. "Arial" becomes "ARIAL".
            txtstr.Text = fuenteseleccionada

        Catch ex As Exception
            ' Any error, such as no selection or an unreadable bitmap, is only printed to debug
            ' output. In that case txtstr keeps its earlier text.
            Diagnostics.Debug.Print(ex.Message)
        End Try

    End Sub

    Private Sub Mapa_ClickBoton(ByVal e As BarraSuperior.BotonMarcado)
        If e = BarraSuperior.BotonMarcado.Salir Then
            ' Leaving with Salir clears the text, so the caller reads an empty font name. This
            ' handler does not close _formPadre itself.
            txtstr.Text = ""
        End If
        ' Only Ok marks the parent form's result as OK. Every button is passed on to the bar's
        ' close routine.
        If e = BarraSuperior.BotonMarcado.Ok Then _formPadre.DialogResult = System.Windows.Forms.DialogResult.OK
        Me._BarraSuperior.CerrarVentana(e, False, "")
    End Sub
#End Region

#Region "Imagenes"
    ''' <summary>
    ''' The image menu does no work of its own and passes every button straight to the bar's close
    ''' routine.
    ''' </summary>
    Private Sub Imagen_ClickBoton(ByVal e As BarraSuperior.BotonMarcado)
        Me._BarraSuperior.CerrarVentana(e, False, "")
    End Sub
#End Region
End Class
