' Builds a settings form with two grids. Datos has three fixed rows of registry-bound fields, and
' Pesos is an editable list of code/definition pairs. On show, and whenever Almacen1 selects a
' stored item, leer_listas rebuilds both grids from the registry, either from the default paths or
' from the folder it is given. Accepting the form, or saving through Almacen1, deletes the stored
' Pesos list and writes it back row by row, then asks Datos to write its own bound fields.
' Almacen1 must receive the BarraSuperior built in the constructor before it raises any events.
Imports EvteTro


Public Class Est_Contabilizar
    Public BarraSuperior As EvteTro.BarraSuperior


    Public Sub New()
        InitializeComponent()

        ' One path string serves both as the language dialog key and as the identifier the top bar
        ' is built with, so the two stay in step.
        Dim camino As String = "Est_Contabilizar"
        Idiomas1.CaminoDialogo = camino
        BarraSuperior = New EvteTro.BarraSuperior(Me, camino, EvteTro.BarraSuperior.tipoForm.Normal, Nothing, True, True, Nothing)
        Almacen1.BarraSuperior = BarraSuperior
    End Sub

    '--------------------------------------------------------
    '  FORMULARIO
    '--------------------------------------------------------

#Region "FormValido"

    Private Sub Est_Contabilizar_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Passing Nothing makes leer_listas use its default registry paths rather than a stored
        ' item's folder.
        leer_listas(Nothing)
        habilitar_controles()
    End Sub

    Private Sub habilitar_controles()
        ' Each name box is editable only while its matching checkbox is ticked; the totals panel
        ' follows the Totales checkbox the same way.
        TituloºNombre.Enabled = Tituloºon.Checked
        SeparadorºNombre.Enabled = Separadorºon.Checked

        'desglose 
        PanelTotales.Enabled = Totales.Checked
    End Sub


    '------------------------------------------------
    '  ---- LISTAS NECESARIAS  ------------------------------------------
    '------------------------------------------------
    ''--------------- CABECERAS ------------------
    Private Sub leer_listas(Optional ByVal folder As String = Nothing)

        'leo las categorias que necesito
        Dim ruta As String = IIf(folder Is Nothing, "/listaDefiniciones/categorias_Contabilizar", folder)

        ' When a folder is given it replaces the categories path outright, so the Datos fields
        ' bind directly under that folder with keys such as 1_capitulo/2.
        With Datos
            ' The grid width is split into hundredths and assigned to an Integer, so it is
            ' rounded: a width of 812 gives w = 8 and columns of 0, 80, 200, 200 and 200.
            Dim w As Integer = .Width / 100
            .Columns.Clear()
            .Items.clear()
            ' The first column has zero width, so it stays hidden.
            .Columns.Add("", 0 * w)
            .Columns.Add(Idiomas1.msg(7, "Texto"), 10 * w)
            .Columns.Add(Idiomas1.msg(8, "Mediciones"), 25 * w)
            .Columns.Add(Idiomas1.msg(9, "Pesos"), 25 * w)
            .Columns.Add(Idiomas1.msg(10, "Presupuesto"), 25 * w)

            .EliminarRegistro = False
            .CrearRegistro = False
            ' Each fixed category row gets a checkbox bound to key /1, a plain label showing the
            ' category, and two text fields bound to keys /2 and /3 under the same path.
            For Each it As String In {"1_capitulo", "2_subcapitulo", "3_1_cons"}
                Dim seg As Propiedades.CadaItem = .Items.add("", it)
                Dim i As Propiedades.CadaItem.CadaSubItem = seg.SubItems.add(CStr(1), Propiedades.CadaItem.CadaSubItem.TipoItem.CheckBox, Propiedades.CadaItem.CadaSubItem.Origen.Registro, ruta, False, it & "/1", Nothing)
                i = seg.SubItems.add(it, Propiedades.CadaItem.CadaSubItem.TipoItem.Etiqueta, Propiedades.CadaItem.CadaSubItem.Origen.Registro, Nothing, False, Nothing, Nothing)
                i = seg.SubItems.add("", Propiedades.CadaItem.CadaSubItem.TipoItem.Texto, Propiedades.CadaItem.CadaSubItem.Origen.Registro, ruta, False, it & "/2", Nothing)
                i = seg.SubItems.add("", Propiedades.CadaItem.CadaSubItem.TipoItem.Texto, Propiedades.CadaItem.CadaSubItem.Origen.Registro, ruta, False, it & "/3", Nothing)
            Next

        End With


        ''---- leo las categorias seleccionadas

        Dim rut As String = IIf(folder Is Nothing, "/Informes/Configuraciones/PreCalculo", folder)
        ' The Pesos list always lives in a Contabilizar subfolder, whether the base is the default
        ' path or a given folder.
        rut &= "/Contabilizar"
        Dim Vq As Object = (New EvteTro.RegWin(True)).Leo_lista_valores(rut, False, False, True, False)

        With Pesos
            .EliminarRegistro = True
            .CrearRegistro = True
            Dim w As Integer = .Width / 100
            .Columns.Clear()
            .Items.clear()
            .Columns.Add("", 0 * w)
            .Columns.Add(Idiomas1.msg(5, "Código"), 30 * w)
            .Columns.Add(Idiomas1.msg(6, "Definición"), 50 * w)


            ' Each stored value is read late-bound through its cod and data members and becomes
            ' one Pesos row.
            For Each l As Object In Vq
                Dim cod As String = l.cod
                Dim nom As String = l.data

                Call rellenar_linea(cod, nom)
            Next
        End With

    End Sub

    ''-------- rellena linea en la lista de definiciones
    Private Sub rellenar_linea(ByVal codigo As String, ByVal definicion As String)
        With Pesos
            Dim zit As Propiedades.CadaItem
            zit = .Items.add(codigo, definicion)
            zit.Protegido = False
            ' Code goes in SubItems(0) and definition in SubItems(1); guardar_configuracion and
            ' the duplicate check read them back by these positions.
            Dim uri As Propiedades.CadaItem.CadaSubItem = zit.SubItems.add(codigo, Propiedades.CadaItem.CadaSubItem.TipoItem.Texto, Propiedades.CadaItem.CadaSubItem.Origen.Registro, Nothing, False, Nothing, Nothing)
            uri = zit.SubItems.add(definicion, Propiedades.CadaItem.CadaSubItem.TipoItem.Texto, Propiedades.CadaItem.CadaSubItem.Origen.Registro, Nothing, False, Nothing, Nothing)
        End With

    End Sub


    '------------------------------------
    ' EVENTOS formulario
    '------------------------------------

    'Evento de cierre de la ventana
    Private Sub BarraEstado1_BotonPinchado(ByVal e As EvteTro.BarraSuperior.BotonMarcado) Handles BarraEstado1.BotonPinchado
        BarraSuperior.CerrarVentana(e, False, "")
        ' Only the Aceptar button saves; any other button closes without writing the edits.
        If e = EvteTro.BarraSuperior.BotonMarcado.Aceptar Then
            Call guardar_configuracion()
            Datos.EscribirToRegistro(Nothing)
        End If

    End Sub

    '---------- CABECERAS COMENTARIO
    Private Sub guardar_configuracion(Optional ByVal folder As String = Nothing)
        Dim p As String = IIf(folder Is Nothing, "/Informes/Configuraciones/PreCalculo", folder)
        p &= "/Contabilizar"

        Dim regis As New EvteTro.RegWin(True)
        ' The whole stored list is cleared before rewriting, so rows deleted in the grid also
        ' disappear from the registry.
        Call regis.Borro_lista_valores(p, False)

        For Each art As EvteTro.Propiedades.CadaItem In Pesos.Items
            Dim codigo As String = art.SubItems(0).Text
            Dim texto As String = art.SubItems(1).Text

            Call regis.Escribir_Valor(p, codigo, texto, False, False, True)
        Next

    End Sub


    '------------------------------------------------
    '  ----OPCIONES DE RESULTADO
    '------------------------------------------------

    Private Sub opciones_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Separadorºon.CheckedChanged, Tituloºon.CheckedChanged, Cabecerasºon.CheckedChanged
        ' The same routine re-evaluates every dependent control, whichever checkbox changed.
        habilitar_controles()
    End Sub


    '------------------------------------------------
    '  ----AÑADIR FICHEROS COMENTARIOS  AL NECESARIO
    '------------------------------------------------

    Private Sub Pesos_CrearNuevoRegistro(ByVal sender As Object) Handles Pesos.CrearNuevoRegistro
        Dim nuevo_ctrl As String = InputBox(Idiomas1.msg(1, "En la siguiente ventana..."), Idiomas1.msg(2, "Código"), "XXXX", -1, -1)
        ' An empty result, from Cancel or a blank entry, adds nothing.
        If nuevo_ctrl <> "" Then
            For Each art As EvteTro.Propiedades.CadaItem In Pesos.Items
                ' Codes must be unique; a match on an existing code shows a warning and leaves the
                ' list unchanged.
                If art.SubItems(0).Text = nuevo_ctrl Then
                    MsgBox(Idiomas1.msg(3, "Elija ..."), MsgBoxStyle.OkOnly, Idiomas1.msg(4, "Aviso"))
                    Exit Sub
                End If
            Next
            ' The new row starts with a fixed placeholder definition, which the user can then
            ' edit.
            rellenar_linea(nuevo_ctrl, "Comentario añadido")
        End If


    End Sub


    '------------------------------------------------
    '  ----QUITAR FICHEROS COMENTARIOS SOBRANTES
    '------------------------------------------------
    Private Sub Pesos_EliminoUnRegistro(ByVal sender As Object, ByVal cadainstruc As EvteTro.Propiedades.CadaItem) Handles Pesos.EliminoUnRegistro
        ' Removing the row here is what keeps it out of the next save.
        Pesos.Items.Remove(cadainstruc)

    End Sub

    '------------------------------------------------
    '  ---- tablas y rejillas  ------------------------------------------
    '------------------------------------------------
    Private Sub Totales_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Totales.CheckedChanged
        habilitar_controles()
    End Sub


    '------------------------------------------------
    ' ---------- Tengo que actualizar la lista ----
    '------------------------------------------------
    Private Sub Almacen1_ItemSalvado(ByVal e As String) Handles Almacen1.ItemSalvado
        ' Saving to a named item writes both the Pesos list and the Datos fields under that item's
        ' folder, mirroring how leer_listas reads them.
        guardar_configuracion(e)
        Datos.EscribirToRegistro(e)

    End Sub

    Private Sub Almacen1_ItemSeleccionado(ByVal e As String) Handles Almacen1.ItemSeleccionado
        ' Both grids are rebuilt from the selected item's folder, and the control states are then
        ' brought back in line with the checkboxes.
        leer_listas(e)
        habilitar_controles()

    End Sub

#End Region

End Class
