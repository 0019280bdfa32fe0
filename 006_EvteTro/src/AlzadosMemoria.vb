' Lets the user browse carpentry elevation files for doors, windows or wardrobes and edit a fixed
' set of characteristics stored beside each one. On load it builds the property rows from the
' registry list CARACTERISTICAS_CARPINTERIA. It then points the folder tree and file list at the
' configured root plus a type subfolder, and selects the elevation named in NombreAlzadoActual.
' Clicking a file loads its companion .MCP key=value file into the rows, and the save button
' writes the rows back. Any edit sets DatosCambiados, so changing folder or file first asks before
' discarding edits; ultimoPinchado holds the file whose data is shown, and TipoCarpinteria and
' NombreAlzadoActual must be set before the form loads.
Partial Public Class AlzadosMemoria
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Chooses both the title suffix in Load and the upper-case subfolder name appended to the
    ''' configured root path.
    ''' </summary>
    Enum tipoCarp
        Puertas = 50
        Ventanas = 51
        Armarios = 52
    End Enum
    Public TipoCarpinteria As tipoCarp
    ''' <summary>
    ''' Read with ToUpper in Load, so it must not be Nothing; it may carry a relative folder before
    ''' the file name, with or without the .V24 extension.
    ''' </summary>
    Public NombreAlzadoActual As String
    ''' <summary>
    ''' The list item whose .MCP data is shown and saved; its Name must be the full file path,
    ''' because the .MCP path is derived from it.
    ''' </summary>
    Public ultimoPinchado As ListViewItem
    Private Dialogos As EvteTro.Utilidades.Dialogos
    ''' <summary>
    ''' Dirty flag, set by any cell edit and cleared only by a save or by the user agreeing to
    ''' discard.
    ''' </summary>
    Private DatosCambiados As Boolean = False
    ''' <summary>
    ''' True while Load is still configuring the tree and list, so folder clicks raised during that
    ''' setup are ignored.
    ''' </summary>
    Private SinInfo As Boolean = True
    Private Const extensionconfi As String = ".MCP"
    Private BarraControl As BarraSuperior
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Dialogos = New EvteTro.Utilidades.Dialogos
    End Sub

    Private Sub MiAlzado_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Dialogos = Nothing
        BarraControl = Nothing
    End Sub

    Private Sub MiAlzado_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Titulo As String = ""
        Select Case TipoCarpinteria
            Case AlzadosMemoria.tipoCarp.Armarios
                Titulo = "Carpintería de Armarios"
            Case AlzadosMemoria.tipoCarp.Puertas
                Titulo = "Carpintería de Puertas"
            Case AlzadosMemoria.tipoCarp.Ventanas
                Titulo = "Carpintería de Ventanas"
        End Select
        Me.BarraControl = New BarraSuperior(Me, "Alzados de Memoria - " & Titulo, BarraSuperior.tipoForm.Normal, Nothing, True, True, Nothing)
        Dim reg As New RegWin(True)
        ' Stays True until the tree and list are fully set up further down.
        SinInfo = True
        'añadimos las cabeceras a la lista de propiedades
        With Datos
            .Columns.Clear()
            .Columns.Add("Datos", 80, HorizontalAlignment.Left)
            .Columns.Add("Información", 80, HorizontalAlignment.Left)
            'leemos del archivo de configuracion
            For Each par As Object In reg.Leo_lista_valores("CARACTERISTICAS_CARPINTERIA", False, False, True, False)
                Dim texto As String = CStr(par.Value)
                Dim NombEn As String = CStr(par.Key)
                Dim cellDetails As EvteTro.Propiedades.CadaItem = .Items.Add(texto, NombEn)

                ' Every row starts with one empty editable value cell, which is SubItems(0) in the
                ' read and save code.
                cellDetails.SubItems.Add("", EvteTro.Propiedades.CadaItem.CadaSubItem.TipoItem.MultiText, EvteTro.Propiedades.CadaItem.CadaSubItem.Origen.delTexto, Nothing, False, Nothing, Nothing)
            Next
            Me.Dialogos.ResizeColumnas(Datos, Nothing)
        End With
        'obtenemos la carpeta de archivos de la carpintería
        ' y la convertimos en path
        Dim PathAlzadosMem As String = ""
        ' Upper-casing the name makes the later checks for ".V24" match whatever case the caller
        ' used.
        Dim AlzadoActual As String = Me.NombreAlzadoActual.ToUpper

        Dim vec As Object
        Dim AlzadoSinPath As String = AlzadoActual
        ' Example: "SUB\P1" gives AlzadoSinPath "P1" and PathAlzadosMem "SUB"; a name without a
        ' backslash leaves the folder empty, so the paths below end in a bare "\".
        If AlzadoActual.Contains("\") Then
            vec = AlzadoActual.Split("\")
            AlzadoSinPath = vec(UBound(vec))
            PathAlzadosMem = AlzadoActual.Replace("\" & AlzadoSinPath, "")
        End If
        Dim tipocarp As String = ""

        Dim Path_IniCarpinterias_MEM As String = _
        reg.Leer_Valor("PATHS", "PATHAlzadosMemoria", False, False)
        ' If the registry has no root path, the tree is left unconfigured, but the list is still
        ' set up below.
        If Path_IniCarpinterias_MEM IsNot Nothing Then
            Select Case TipoCarpinteria
                Case AlzadosMemoria.tipoCarp.Puertas
                    tipocarp = "PUERTAS"
                Case AlzadosMemoria.tipoCarp.Ventanas
                    tipocarp = "VENTANAS"
                Case AlzadosMemoria.tipoCarp.Armarios
                    tipocarp = "ARMARIOS"
            End Select
            ' Example: root "R" and Ventanas give "R\VENTANAS" as the tree root.
            Path_IniCarpinterias_MEM += "\" & tipocarp
            With Directorios
                ._ARK_Titulo = "Carpintería"
                ._ARK_Path = Path_IniCarpinterias_MEM
                ._ARK_Origen = EvteTro.ArbolVista.ArbolVista.Origen.Archivos
                ._ARK_Valor = Path_IniCarpinterias_MEM & "\" & PathAlzadosMem
                .Refresh()
            End With

        End If

        ' "P1" becomes "P1.V24", the name the list uses to pick the current elevation.
        If Not AlzadoSinPath.Contains(".V24") Then AlzadoSinPath += ".V24"

        'cargamos la lista de alzados
        With ListaAlzados
            ._ARK_Config_Path = ""
            ._ARK_Filtro = "AAA File|" & extensionconfi

            ._ARK_Path = Path_IniCarpinterias_MEM & "\" & PathAlzadosMem
            ._ARK_Origen = EvteTro.ListaVista.ListaVista.Origen.Archivos
            ._ARK_TipoControl = EvteTro.ListaVista.ListaVista.TipoControl.VisorArchivos
            ._ARK_VistaSimbolos = EvteTro.ListaVista.ListaVista.VistasSimbolos.Alzado
            .Refresh()

            ' Set after Refresh so the list already holds the files when it looks for this one to
            ' select.
            ._ARk_Valor = ._ARK_Path & "\" & AlzadoSinPath

        End With

        SinInfo = False

        ' If no file matched the requested elevation, nothing is selected and the rows stay empty.
        If Me.ListaAlzados.SelectedItems.Count > 0 Then
            Me.ultimoPinchado = Me.ListaAlzados.SelectedItems(0)
            MostrarDatosVentanaArmario()
        End If


    End Sub

    ''' <summary>
    ''' Resize can fire before Load has created the columns, hence the column check.
    ''' </summary>
    Private Sub hh_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If Me.Datos.Columns.Count > 0 Then Me.Dialogos.ResizeColumnas(Me.Datos, Nothing)
    End Sub

    Private Sub ha_Change(ByVal sender As Object, ByVal e As EvteTro.Propiedades.CadaItem.CadaSubItem) Handles Datos.ElementoEditado
        Me.DatosCambiados = True
    End Sub

    Private Sub DirectorioLlamada(ByVal sender As System.Windows.Forms.TreeNode, ByVal path As String, ByVal nombre As String) Handles Directorios.NodoPinchado
        ' A tree click only refreshes the list; it does not clear ultimoPinchado, so the rows keep
        ' showing the previously chosen file.
        If SinInfo Then Exit Sub
        Dim DejoCambiarListaVentanasArmarios As Boolean = Me.DatosCambiado
        If DejoCambiarListaVentanasArmarios Then
            With ListaAlzados
                ._ARK_Path = path

                .Refresh()

            End With

        End If
    End Sub

    ''' <summary>
    ''' Returns True when it is fine to move on: either nothing changed, or the user chose to
    ''' discard the changes, which also clears the flag. Returns False only when there are changes
    ''' and the user answers No.
    ''' </summary>
    Private Function DatosCambiado() As Boolean
        If Me.DatosCambiados Then
            Dim resp As MsgBoxResult = MsgBox("Los datos han cambiado ¿Quieres descartar los cambios?", MsgBoxStyle.YesNo, "MENSAJE DE ATENCION")
            If resp = MsgBoxResult.Yes Then
                Me.DatosCambiados = False
                Return True
            Else
                Return False
            End If
        End If
        Return True
    End Function

    Private Sub ListaVentanasArmarios(ByVal sender As Object, ByVal Item As System.Windows.Forms.ListViewItem) Handles ListaAlzados.ItemClick
        Dim DejoCambiarNodo As Boolean = Me.DatosCambiado
        If Not DejoCambiarNodo Then
            ' Refusing the move puts the selection back on the previous file and unselects the
            ' clicked one, so the list matches the data shown.
            If Me.ultimoPinchado IsNot Nothing Then Me.ultimoPinchado.Selected = True
            Item.Selected = False
            Exit Sub
        Else
            Me.ultimoPinchado = Item
            MostrarDatosVentanaArmario()
        End If
    End Sub

    Private Sub MostrarDatosVentanaArmario()
        ' Values are cleared first so a file lacking some keys, or a missing file, does not leave
        ' the previous file's values visible.
        For Each elemento As EvteTro.Propiedades.CadaItem In Datos.Items
            elemento.SubItems(0).Text = ""
        Next
        If Not ultimoPinchado Is Nothing Then
            ' The visible title drops the "CARPINTERIA: " prefix; this text is also used in the
            ' save message.
            Me.TituloCarpinteria.Text = Me.ultimoPinchado.Text.ToUpper.Replace("CARPINTERIA: ", "")
            Dim archivoconfi As String = Me.ultimoPinchado.Name.ToUpper
            ' The name is already upper-case, so "DIR\P1.V24" reliably becomes "DIR\P1.MCP".
            archivoconfi = archivoconfi.Replace(".V24", ".MCP")
            Dim fi As IO.FileInfo = My.Computer.FileSystem.GetFileInfo(archivoconfi)
            If fi.Exists Then


                ' Abrir archivo.
                Try
                    FileOpen(12, fi.FullName, OpenMode.Input)

                    Do Until EOF(12)
                        'Read data from a sequential file
                        Dim LineIN As String = LineInput(12)
                        If Not LineIN Is Nothing Then
                            'splitamos la linea para separar los datos del archivo
                            Dim Vec As Object = LineIN.Split(New Char() {"="c}, 2)
                            Dim Key As String = Vec(0)
                            Dim Valor As String = Vec(1)
                            'buscamos si existe ese elemento en la lista
                            Dim Elemento As EvteTro.Propiedades.CadaItem = Me.Datos.Items(Key)
                            ' Lines whose key has no matching row are skipped.
                            If Not Elemento Is Nothing Then Elemento.SubItems(0).Text = Valor
                        End If
                    Loop
                Catch ex As Exception
                    Debug.Print(ex.Message)
                    MsgBox("No se han podido leer todos los datos: " & ex.Message, MsgBoxStyle.Exclamation, "MENSAJE DE ATENCION")
                Finally
                    ' The Finally releases file number 12 even after a read error, so the save
                    ' code can open the same number again.
                    FileClose(12)
                End Try
            End If
        End If
    End Sub

    Private Sub GuardarDatos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GuardarDatos.Click
        If ultimoPinchado Is Nothing Then
            Dim ayu As New EvteTro.FormAyuda( _
                                    "No hay ningún alzado seleccionado", 2000, True, False, True, True, Nothing, Nothing)
        Else


            Dim archivoconfi As String = Me.ultimoPinchado.Name.ToUpper
            archivoconfi = archivoconfi.Replace(".V24", ".MCP")
            ' The old file is deleted and rewritten from scratch, so the file always holds exactly
            ' one line per row, in row order.
            Dim fi As IO.FileInfo = My.Computer.FileSystem.GetFileInfo(archivoconfi)
            If fi.Exists = True Then
                fi.Delete()
            End If
            FileOpen(12, fi.FullName, OpenMode.Output)

            'escribimos los elementos
            For Each Elemento As Propiedades.CadaItem In Me.Datos.Items
                Dim Key As String = Elemento.Name
                Dim Valor As String = Elemento.SubItems(0).Text
                ' Writes lines as Name=Value, the same format the read code splits on.
                PrintLine(12, Key & "=" & Valor)
            Next

            FileClose(12)
            ' Clearing the flag here means later file changes no longer ask, since the saved data
            ' is on disk.
            Me.DatosCambiados = False
            Dim dlg As New EvteTro.Utilidades.Dialogos
            'mensaje de guardados los datos
            Dim mensaje As String = "Guardados los datos en: " & Me.TituloCarpinteria.Text
            Dim ayu As New EvteTro.FormAyuda( _
                                    mensaje, 1000, True, False, True, True, Nothing, Nothing)
        End If
    End Sub

    Private Sub BarraControlPulsada(ByVal val As BarraSuperior.BotonMarcado) Handles BarraEstado1.BotonPinchado
        ' Exiting clears ultimoPinchado, while Ok sets DialogResult.OK, so a caller can tell which
        ' button closed the form and what was chosen.
        If val = BarraSuperior.BotonMarcado.Salir Then ultimoPinchado = Nothing
        If val = BarraSuperior.BotonMarcado.Ok Then Me.DialogResult = Windows.Forms.DialogResult.OK
        BarraControl.CerrarVentana(val, False, "")
    End Sub


End Class
