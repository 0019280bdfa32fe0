''' <summary>
''' Lets the user pick a drawing action from the ListaAcciones tree and hosts that action's "GRUPO"
''' group box in the right panel of PanelGeneral. Selecting a node maps its text, through a registry
''' lookup, to one of the Acc_ classes, which is then driven late-bound through its ref_ methods.
''' The hosted box's controls are registered with BarraSuperior so their values are read from and
''' written to the registry under a key built from UltimaClase and the action name. ClaseActual and
''' Ventana hold the current action and its box, and each new selection disposes the previous pair
''' first. ACEPTAR saves the action's values and returns OK; any other button returns Cancel.
''' </summary>
Public Class Acciones
    Dim Ventana As Windows.Forms.GroupBox
    Public ClaseActual As Object
    Dim UltimaClase As String = "AccionVidial2007."
    Dim DirUltimaAccion As String = "ProcesadorDibujos\AccionActual"
    Public BarraSuperior As EvteTro.BarraSuperior
    ''' <summary>
    ''' Reads the registry value under UltimaClase &amp; "_2003" &amp; nombre, for example
    ''' "AccionVidial2007._2003ACC_PURGAR", and compares it, upper-cased, against a fixed list of
    ''' class names. Returns a new instance of the match, or Nothing when the value is missing or
    ''' matches no case; Nododadodoble treats Nothing as fatal.
    ''' </summary>
    Public Function GetClase(nombre As String) As Object
        Dim Clase As Object = Nothing
        Dim Nombre_Clase As String
        Dim reg1 As New EvteTro.RegWin(True)
        Nombre_Clase = reg1.Leer_Valor(UltimaClase & "_2003" & nombre, "", False, False)
        If Not Nombre_Clase Is Nothing Then
            Select Case Nombre_Clase.ToUpper()
                Case "ACC_BUSCARTEXTOS"
                    Clase = New Acc_BuscarTextos()
                Case "ACC_PAQUETEXREF"
                    Clase = New Acc_PaqueteXREF()
                Case "ACC_PURGAR"
                    Clase = New Acc_Purgar()
                Case "ACC_HACERFOTO"
                    Clase = New Acc_HacerFoto()
                Case "ACC_VERSIONDIBUJO"
                    Clase = New Acc_VersionDibujo()
                Case "ACC_CAMBIARVARIABLE"
                    Clase = New Acc_CambiarVariable()
                Case "ACC_BORRARCAPA"
                    Clase = New Acc_BorrarCapa
                Case "ACC_MODIFICARPUNTOS"
                    Clase = New Acc_ModificarPuntos
                Case "ACC_RENOMBRARTABLAS"
                    Clase = New Acc_RenombrarTablas
                Case "ACC_CAMBIARLTSCALE"
                    Clase = New Acc_CambiarLtScale
                Case "ACC_RENUMERARBLOQUES"
                    Clase = New Acc_RenumerarBloques
                Case "ACC_CAMBIOUNIDADES"
                    Clase = New Acc_CambioUnidades
                Case "ACC_CAMBIARVISTA"
                    Clase = New Acc_CambiarVista
                Case "ACC_SUSTITUIRBLOQUE"
                    Clase = New Acc_SustituirBloque
                Case "ACC_PLOT"
                    Clase = New Acc_Plot
                Case "ACC_RENOMBRARDWG"
                    Clase = New Acc_RenombrarDWG
                Case "ACC_MEDIRSUMAR"
                    Clase = New Acc_MedirSumar()
                Case "ACC_SOMBREADOS"
                    Clase = New Acc_Sombreados()
                Case "ACC_GUION"
                    Clase = New Acc_Guion()
                Case "ACC_CATALOGOBLOQUES"
                    Clase = New Acc_CatalogoBloques()
                Case "ACC_EXPORTARDIBUJO"
                    Clase = New Acc_ExportarDibujo()
                Case "ACC_RECOVER"
                    Clase = New Acc_Recover()
                Case "ACC_COLORCAPAS"
                    Clase = New Acc_ColorCapas()
            End Select
        End If
        Return Clase
    End Function

    Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        BarraSuperior = New EvteTro.BarraSuperior(Me, DirUltimaAccion, EvteTro.BarraSuperior.tipoForm.SOLO_CANCEL,
                                 Nothing, True, False, Nothing)
        ' Almacen is given the same BarraSuperior instance that this form uses.
        Almacen.BarraSuperior = BarraSuperior
    End Sub
    Private Sub Acciones_Load(sender As Object, e As EventArgs) Handles Me.Load
        CargarDatosIniciales()
        ListaAcciones.Refresh()
    End Sub

    Public NombreAccionActual As String = Nothing
    Public AccionAEjecutar As String = Nothing
    Private Sub Acciones_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' With no action requested, the first node's text is used, so the tree must already hold
        ' at least one node after Load. Matching ignores case, and every node whose text matches
        ' is loaded in turn, leaving the last one active.
        If AccionAEjecutar Is Nothing Then
            AccionAEjecutar = ListaAcciones.Nodes(0).Text
        End If
        For Each nodo As TreeNode In ListaAcciones.Nodes
            Dim nombre As String = nodo.Text.ToUpper()
            If nombre = AccionAEjecutar.ToUpper() Then
                ListaAcciones.SelectedNode = nodo
                Call Nododadodoble(nodo)
            End If
        Next
    End Sub

    Private Sub Almacen_ItemSeleccionado(valor As String) Handles Almacen.ItemSeleccionado
        ' ClaseActual is typed Object, so AlmacenOk and the other ref_ calls are resolved at run
        ' time and fail if no action is loaded yet.
        ClaseActual.AlmacenOk()
    End Sub
    Private Sub ArbolVista_NodoPinchado(ByVal nodo As System.Windows.Forms.TreeNode, ByVal path As String, ByVal valor As String) Handles ListaAcciones.NodoPinchado
        Call Nododadodoble(nodo)
    End Sub
    Private Sub Nododadodoble(ByVal nodo As System.Windows.Forms.TreeNode)
        ' The previous action gets ref_cerrar_dialogo before its box is disposed and both
        ' references are cleared.
        If Not Ventana Is Nothing Then
            ClaseActual.ref_cerrar_dialogo()
            Ventana.Dispose()
            ClaseActual = Nothing
            Ventana = Nothing
        End If

        NombreAccionActual = nodo.Text
        ClaseActual = GetClase(nodo.Text.ToUpper())
        If ClaseActual Is Nothing Then
            MsgBox("Hay un fichero que no está en los estándares EsPython." & _
                   "Pase el perfil de validar antes de abrir el Procesador.")
            End
        End If
        Dim dtextos As New EvteTro.Utilidades.Dialogos
        ' The action must expose a control named "GRUPO"; that box is moved into panel2 and
        ' becomes Ventana.
        Ventana = dtextos.BuscoControlByName("GRUPO", ClaseActual)
        If Ventana Is Nothing Then
            MsgBox("La acción no llama al control grupo, hay que corregirlo")
            End
        End If
        Dim panel2 As SplitterPanel = PanelGeneral.Panel2
        panel2.Controls.Add(Ventana)
        Idiomas1.CaminoDialogo = "SCRIPT/ACCIONES/" & ClaseActual.acotaciones_menu()
        Idiomas1.TraduzcoDialogo(True)

        Dim alto, altoNuevo, ancho, anchoNuevo, difAncho, difAlto, margen As Single
        With Ventana
            .Left = PanelGeneral.Panel2.Padding.All
            .Top = PanelGeneral.Panel2.Padding.All
            ancho = .Width
            alto = .Height
            margen = 10
            ' Resizes the form by the difference between the box and panel2, plus a 10-pixel
            ' margin. Example: box 600 wide, panel2 500, form 800 gives difAncho 100 and a new
            ' width of 910; a narrower box shrinks the form the same way.
            difAncho = ancho - panel2.Width
            anchoNuevo = Me.Width + difAncho + margen
            If anchoNuevo < Me.Width Then
                Me.Width = CInt(anchoNuevo)
            Else
                Me.Width = CInt(anchoNuevo)
            End If
            difAlto = alto - panel2.Height
            altoNuevo = Me.Height + difAlto + margen
            If altoNuevo < Me.Height Then
                Me.Height = CInt(altoNuevo)
            Else
                Me.Height = CInt(altoNuevo)
            End If
        End With
        Try
            ' A failure in the action's start-up is only reported; loading continues with the box
            ' already shown.
            ClaseActual.ref_inicio_dialogo()
        Catch ex As Exception
            MsgBox("Error al iniciar la acción: " & ex.Message)
        End Try

        dtextos.BuscoTodosControles(Ventana)
        With Almacen

            BarraSuperior.TodosControles = New SortedDictionary(Of String, EvteTro.BarraSuperior.DatosControl)
            Dim datobarrasuperior As EvteTro.BarraSuperior.DatosControl
            Dim clave As Integer
            ' Labels and LabelMensaje controls are skipped; every other control is registered
            ' under its upper-cased name. SortedDictionary.Add throws if two controls share that
            ' name.
            For Each clave In dtextos.listacont.Keys
                Dim ValueString As String = dtextos.listacont(clave).Name.ToUpper()
                Dim control As Control = dtextos.listacont(clave)
                If TypeOf control Is Label Or TypeOf control Is EvteTro.LabelMensaje Then

                Else
                    datobarrasuperior = New EvteTro.BarraSuperior.DatosControl
                    datobarrasuperior.Enabled = True
                    datobarrasuperior.Nombre = ValueString
                    datobarrasuperior.ptControl = dtextos.listacont(clave)
                    datobarrasuperior.ValorActual = ""
                    datobarrasuperior.VariasFuentes = False
                    BarraSuperior.TodosControles.Add(CType(ValueString, [Object]), CType(datobarrasuperior, [Object]))
                    BarraSuperior.GestionoUnControl(dtextos.listacont(clave), False, datobarrasuperior, False)
                End If
            Next

            BarraSuperior.PutNombreDialogo(UltimaClase & "_" & "ACCIONACTUAL" & "_" & NombreAccionActual)
            BarraSuperior.LeerParametrosRegistro(Nothing, Nothing)
            BarraSuperior.ColocoParametrosEnControles(Nothing)
            Try
                ' Any error from ref_cambia_caminos_menu is ignored.
                ClaseActual.ref_cambia_caminos_menu("ACCIONACTUAL")
            Catch ex As Exception
            End Try
            dtextos.listacont = Nothing

            ' Each action gets its own Almacen storage path, named after the node text.
            ._ARK_Almacen = "ProcesadorDibujos\ALMACEN_DE_ACCIONES\" & nodo.Text

            ._ARK_Automatico = True
            ._ARK_GuardarAutomatico = True
            Call .LeoEntradasAlmacen()

            .Refresh()
        End With
    End Sub

    Private Sub BarraEstado1_BotonPinchado(e As EvteTro.BarraSuperior.BotonMarcado) Handles BarraEstado1.BotonPinchado
        If e = EvteTro.BarraSuperior.BotonMarcado.ACEPTAR Then

            ' ACEPTAR does nothing while no action is loaded, so the form stays open.
            If Not NombreAccionActual Is Nothing Then
                ClaseActual.ref_donde_guarda_los_datos()
                BarraSuperior.PutNombreDialogo(UltimaClase & "_" & "ACCIONACTUAL" & "_" & NombreAccionActual)
                BarraSuperior.CerrarVentana(e, False, "")
                Try
                    ClaseActual.ref_cambia_caminos_menu(UltimaClase & "_" & "ACCIONACTUAL" & "_" & NombreAccionActual)
                Catch ex As Exception
                End Try
                Dim reg1 As New EvteTro.RegWin(True)
                ' The action's valores_guardados result is written as VALOR_SALVADO under the
                ' action's key plus "\PARAMETROS".
                reg1.Escribir_Valor(UltimaClase & "_" & "ACCIONACTUAL" & "_" & NombreAccionActual & "\PARAMETROS", "VALOR_SALVADO", ClaseActual.valores_guardados(), False, False, True)
                ' The name is switched back to DirUltimaAccion before saving, so the window
                ' position is stored once for the form, not per action.
                BarraSuperior.PutNombreDialogo(DirUltimaAccion)
                BarraSuperior.SalvoPosicionVentanaActual()
                DialogResult = Windows.Forms.DialogResult.OK
            End If

        Else
            BarraSuperior.CerrarVentana(e, False, "")
            DialogResult = Windows.Forms.DialogResult.Cancel
        End If
    End Sub

    Private Sub ArbolVista_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles ListaAcciones.AfterSelect

    End Sub
End Class
