' Keeps two lists in the Windows registry in step with this selection control: SQL server
' references shown in Nombres and menu entries shown in CheckCasillas, plus a plain list,
' Seleccion, filled from a LIN file. New entries come from NuevoServidor or NuevoMenu, which ask
' for a name and pass it to AgregarServidor or AgregarMenu. Those create the registry key with
' default values if it is missing and add a row whose subitems point at that key. GuardarCambios,
' on Ok, deletes every key under the root picked by _tipoControl and rewrites them from the rows,
' reading subitems by the positions the Agregar methods set up.
Imports EvteTro.Propiedades
Imports EvteTro.Utilidades

Partial Public Class MenusSeleccion
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Adds one server row under _rutaServidores\Nombre, creating the key first when it does not
    ''' exist yet.
    ''' </summary>
    Private Sub AgregarServidor(ByVal Nombre As String)
        Dim Valor As String
        Dim Elemento As CadaItem
        Dim Ruta As String
        Dim ArkReg As New RegWin(True)
        Ruta = _rutaServidores & "\" & Nombre

        'Se añade los items
        Valor = ArkReg.Leer_Valor(Ruta, "", False, Nothing)
        ' Reading the key's unnamed default value returning Nothing is taken to mean the key is
        ' missing, so an existing server keeps its stored values.
        If Valor Is Nothing Then
            'Añado la clave de registro ó el fichero
            ArkReg.Creo_clave_registro(Ruta, True, False)
            ' New servers default to the local server "." and to a database named like the entry,
            ' with empty credentials.
            ArkReg.Escribir_Valor(Ruta, "Servidor", ".", False, False, True)
            ArkReg.Escribir_Valor(Ruta, "BD", Nombre, False, False, True)
            ArkReg.Escribir_Valor(Ruta, "Usuario", "", False, False, True)
            ArkReg.Escribir_Valor(Ruta, "Password", "", False, False, True)
            ArkReg.Escribir_Valor(Ruta, "Claves", "", False, False, True)
            Valor = Nombre
        End If
        ' The name is used as both key and text of the row.
        Elemento = Nombres.Items.Add(Nombre, Nombre)
        Dim ArkSH As CadaItem.CadaSubItem
        ' Positions matter: with the row text at 0, this protected blank column is 1, and
        ' Servidor, BD, Usuario and Password become 2 to 5, which GuardarCambios reads back by
        ' index.
        ArkSH = Elemento.SubItems.Add("", CadaItem.CadaSubItem.TipoItem.Protegido, CadaItem.CadaSubItem.Origen.RegistroW, Ruta, False, , Nothing)
        ArkSH = Elemento.SubItems.Add("Servidor", CadaItem.CadaSubItem.TipoItem.Text, CadaItem.CadaSubItem.Origen.RegistroW, Ruta, False, , Nothing)
        ArkSH = Elemento.SubItems.Add("BD", CadaItem.CadaSubItem.TipoItem.Text, CadaItem.CadaSubItem.Origen.RegistroW, Ruta, False, , Nothing)
        ArkSH = Elemento.SubItems.Add("Usuario", CadaItem.CadaSubItem.TipoItem.Text, CadaItem.CadaSubItem.Origen.RegistroW, Ruta, False, , Nothing)
        ' Only the Password column is a ComboBox, and its list data is set to come from the
        ' registry path "Ubicacion"; CStr(False) stores the text "False" in LeerClaves.
        ArkSH = Elemento.SubItems.Add("Password", CadaItem.CadaSubItem.TipoItem.ComboBox, CadaItem.CadaSubItem.Origen.RegistroW, Ruta, False, , Nothing)
        ArkSH._ARK_LosDatos._ARK_Origen = CadaItem.CadaSubItem.Origen.RegistroW
        ArkSH._ARK_LosDatos._ARK_Path = "Ubicacion"
        ArkSH._ARK_LosDatos._ARK_LeerClaves = CStr(False)
    End Sub

    Private Sub NuevoServidor(ByVal sender As Object)
        Dim Valor As String
        Dim dlg As New EvteTro.Utilidades.Dialogos
        'Implementado la petición de nuevo nombre usando un formulario 
        Valor = dlg.NuevoNombre(IdiomaMenus.msg(6, "Servidor SQL"), _
                             IdiomaMenus.msg(7, "Introduzca un nombre para el nuevo Servidor SQL"), _
                             IdiomaMenus.msg(8, "Puede crear una referencia a cualquier Servidor SQL (Remoto o local), " & _
                             "para utilizarlo cuando utilice las diferentes opciones de Conexión con Servidores SQL"), _
                             _rutaServidores, True, False)
        ' Nothing from the dialog means no name was given, so no key or row is created.
        If Valor IsNot Nothing Then
            AgregarServidor(Valor)
        End If
    End Sub

    ''' <summary>
    ''' Sets up the menu list's columns and check boxes, then adds one row for each entry stored
    ''' under _rutaMenus.
    ''' </summary>
    Private Sub IniciarMenus()
        Dim Lista
        Dim Registro As RegWin
        Dim Nombre As String
        With CheckCasillas
            ' Layout stays suspended through the loading loop below and resumes only after every
            ' row is added, so the list is not laid out again for each row.
            .SuspendLayout()
            .CheckBoxes = True
            .EliminarRegistro = True
            .CrearRegistro = True
            .Columns.Add(IdiomaMenus.msg(9, "Activo"), 30, HorizontalAlignment.Left)
            .Columns.Add(IdiomaMenus.msg(10, "Orden"), 30, HorizontalAlignment.Center)
            .Columns.Add(IdiomaMenus.msg(11, "Tipo"), 200, HorizontalAlignment.Left)
            .Columns.Add(IdiomaMenus.msg(12, "Titulo"), 180, HorizontalAlignment.Left)
            .Columns.Add(IdiomaMenus.msg(13, "Valor"), 180, HorizontalAlignment.Left)
        End With

        Registro = New RegWin(True)
        ' When nothing is stored, Lista is Nothing and the list is left with columns only.
        Lista = Registro.Leo_lista_valores(_rutaMenus, False, Nothing, False, True)
        If Lista IsNot Nothing Then
            For Each Nombre In Lista
                AgregarMenu(Nombre)
            Next
        End If
        CheckCasillas.ResumeLayout()
    End Sub

    ''' <summary>
    ''' Adds one menu row for _rutaMenus\Nombre, creating the key with defaults (order and type "0")
    ''' when missing.
    ''' </summary>
    Private Sub AgregarMenu(ByVal Nombre As String)
        Dim Valor As String
        Dim Activo As Integer
        Dim Elemento As Propiedades.CadaItem
        Dim Ruta As String
        Dim ArkReg As New RegWin(True)
        Ruta = _rutaMenus & "\" & Nombre

        'Se añade los items
        Valor = ArkReg.Leer_Valor(Ruta, "", False, Nothing)
        If Valor Is Nothing Then
            'Añado la clave de registro ó el fichero
            ArkReg.Creo_clave_registro(Ruta, True, False)
            ArkReg.Escribir_Valor(Ruta, "Titulo", Nombre, False, False, True)
            ArkReg.Escribir_Valor(Ruta, "Orden", "0", False, False, True)
            ArkReg.Escribir_Valor(Ruta, "Tipo", "0", False, False, True)
            ArkReg.Escribir_Valor(Ruta, "Valor", "", False, False, True)
            ArkReg.Escribir_Valor(Ruta, "Tooltip", "", False, False, True)
            Valor = Nombre
        End If
        ' The row text is left blank and the title sits in a subitem, so GuardarCambios later
        ' takes the key name from subitem 2, not from the row text.
        Elemento = CheckCasillas.Items.Add("", Nombre)
        Activo = ArkReg.Leer_Valor(Ruta, "Activo", False, Nothing)
        ' Only a stored Activo that converts to 1 checks the row; new keys get no Activo here,
        ' since it is first written by GuardarCambios.
        If Activo = 1 Then
            Elemento.Checked = True
        Else
            Elemento.Checked = False
        End If
        Dim ArkSH As Propiedades.CadaItem.CadaSubItem
        ' Column positions set here are Orden 1, Titulo 2, Pulsado 3 and menu type 4, the same
        ' indexes GuardarCambios writes back.
        ArkSH = Elemento.SubItems.Add("Orden", CadaItem.CadaSubItem.TipoItem.Protegido, CadaItem.CadaSubItem.Origen.RegistroW, Ruta, False, , Nothing)
        ArkSH = Elemento.SubItems.Add("Titulo", CadaItem.CadaSubItem.TipoItem.Text, CadaItem.CadaSubItem.Origen.RegistroW, Ruta, False, , Nothing)
        ' Both ComboBoxCheck columns take their choices from registry paths, "Pulsado" and "Tipo",
        ' with LeerClaves set to the text "True".
        ArkSH = Elemento.SubItems.Add("Pulsado", CadaItem.CadaSubItem.TipoItem.ComboBoxCheck, CadaItem.CadaSubItem.Origen.RegistroW, Ruta, False, , Nothing)
        ArkSH._ARK_LosDatos._ARK_Origen = CadaItem.CadaSubItem.Origen.RegistroW
        ArkSH._ARK_LosDatos._ARK_Path = "Pulsado"
        ArkSH._ARK_LosDatos._ARK_LeerClaves = CStr(True)
        ArkSH = Elemento.SubItems.Add("Tipo de menu", CadaItem.CadaSubItem.TipoItem.ComboBoxCheck, CadaItem.CadaSubItem.Origen.RegistroW, Ruta, False, , Nothing)
        ArkSH._ARK_LosDatos._ARK_Origen = CadaItem.CadaSubItem.Origen.RegistroW
        ArkSH._ARK_LosDatos._ARK_Path = "Tipo"
        ArkSH._ARK_LosDatos._ARK_LeerClaves = CStr(True)
    End Sub

    Private Sub NuevoMenu(ByVal sender As Object)
        Dim Valor As String
        Dim dlg As New EvteTro.Utilidades.Dialogos
        'Implementado la petición de nuevo nombre usando un formulario 
        Valor = dlg.NuevoNombre(IdiomaMenus.msg(14, "Titulo"), _
                             IdiomaMenus.msg(15, "Introduzca un nombre para el menú"), _
                             IdiomaMenus.msg(16, "Este nombre se utilizara para identificar el menú como barra superior"), _
                             _rutaMenus, True, False)
        If Valor IsNot Nothing Then
            AgregarMenu(Valor)
        End If
    End Sub

    ''' <summary>
    ''' Persists the active list only when Ok was pressed; any other button leaves the registry
    ''' untouched.
    ''' </summary>
    Private Sub GuardarCambios(ByVal Boton As BarraSuperior.BotonMarcado)
        Dim ListaVisual As ListView = Nothing
        Dim ModuloActivo As String = ""
        ' Any _tipoControl other than "Servidores" is treated as the menu list.
        Select Case _tipoControl
            Case "Servidores"
                ListaVisual = Nombres
                ModuloActivo = _rutaServidores
            Case Else
                ListaVisual = CheckCasillas
                ModuloActivo = _rutaMenus
        End Select
        If Boton = BarraSuperior.BotonMarcado.Ok Then
            _formPadre.DialogResult = System.Windows.Forms.DialogResult.OK
            Dim ArkReg As New RegWin(True)
            ' All keys under the root are removed before rewriting, so rows deleted from the list
            ' disappear from the registry and the registry ends up mirroring the list exactly.
            ArkReg.Borro_lista_claves(ModuloActivo, Nothing, False)
            Dim i As ListViewItem
            Dim Nombre As String
            ' Keys are recreated in list order.
            For Each i In ListaVisual.Items
                With ArkReg
                    Select Case _tipoControl
                        Case "Servidores"
                            Nombre = i.Text
                            ArkReg.Creo_clave_registro(ModuloActivo & "\" & Nombre, True, False)
                            Dim Ruta As String = ModuloActivo & "\" & Nombre
                            .Escribir_Valor(Ruta, "Servidor", i.SubItems(2).Text, False, False, True)
                            .Escribir_Valor(Ruta, "BD", i.SubItems(3).Text, False, False, True)
                            .Escribir_Valor(Ruta, "Usuario", i.SubItems(4).Text, False, False, True)
                            .Escribir_Valor(Ruta, "Password", i.SubItems(5).Text, False, False, True)
                            ' Claves is reset to empty on every save, whatever it held before.
                            .Escribir_Valor(Ruta, "Claves", "", False, False, True)
                        Case Else
                            ' Menus are keyed by their title, so editing a title renames the key;
                            ' two rows with the same title write to one key and the later row's
                            ' values win.
                            Nombre = i.SubItems(2).Text
                            ArkReg.Creo_clave_registro(ModuloActivo & "\" & Nombre, True, False)
                            Dim Ruta As String = ModuloActivo & "\" & Nombre
                            Dim Pulsado As String = "0"
                            ' The check box becomes "1" or "0", the form AgregarMenu reads back as
                            ' Activo.
                            If i.Checked = True Then Pulsado = "1"
                            .Escribir_Valor(Ruta, "Activo", Pulsado, False, False, True)
                            .Escribir_Valor(Ruta, "Titulo", Nombre, False, False, True)
                            .Escribir_Valor(Ruta, "Orden", i.SubItems(1).Text, False, False, True)
                            .Escribir_Valor(Ruta, "Pulsado", i.SubItems(3).Text, False, False, True)
                            .Escribir_Valor(Ruta, "Tipo", i.SubItems(4).Text, False, False, True)
                            ' Valor and Tooltip are always rewritten empty here.
                            .Escribir_Valor(Ruta, "Valor", "", False, False, True)
                            .Escribir_Valor(Ruta, "Tooltip", "", False, False, True)
                    End Select
                End With
            Next
        End If
    End Sub

    ''' <summary>
    ''' Appends each pair read from a LIN file to Seleccion as "key = value"; SortedDictionary
    ''' yields the keys in sorted order, and Nothing from the dialog adds nothing.
    ''' </summary>
    Private Sub CargarArchivoLIN()
        Dim Valores As System.Collections.Generic.SortedDictionary(Of String, String)
        Dim dlg As New EvteTro.Utilidades.Dialogos
        Valores = dlg.LeoArchivoLIN(Nothing)
        If Valores IsNot Nothing Then
            Dim KeyColletion As System.Collections.Generic.SortedDictionary(Of String, String).KeyCollection = Valores.Keys
            For Each Clave As String In KeyColletion
                Seleccion.Items.Add(Clave & " = " & Valores.Item(Clave))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Sets the parent form's result to OK only for the Ok button, but asks the top bar to close
    ''' the window for every button.
    ''' </summary>
    Private Sub PulsadoBarraSuperior(ByVal Boton As BarraSuperior.BotonMarcado)
        If Boton = BarraSuperior.BotonMarcado.Ok Then
            _formPadre.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
        _BarraSuperior.CerrarVentana(Boton, False, "")
    End Sub

    ''' <summary>
    ''' Copies the text before the first comma of the selected entry into CasillaTexto; for "A =
    ''' 1,2" it copies "A = 1", and an entry with no comma is copied whole.
    ''' </summary>
    Private Sub Seleccion_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim Retorno As String
        Retorno = Seleccion.SelectedItem
        ' No selection gives Nothing, and the text box is left unchanged.
        If Retorno IsNot Nothing Then
            Dim SE() As String = Retorno.Split(",")
            Me.CasillaTexto.Text = SE(0)
        End If
    End Sub

End Class
