''' <summary>
''' Keeps a named list of stored entries under a path built from a base directory and a store name.
''' It shows them in a combo box or a list box, and lets the user save the current form's control
''' values under a name, load them back, delete entries, or copy entries in from a second "general"
''' store. The two full paths, _ARK_Almacen_CamNom and _ARK_AlmacenGeneral_CamNom, are the state
''' every save, read, delete and copy works against. They are rebuilt by the property setters and by
''' LeoEntradasAlmacen. Load applies the button flags once, fills the lists and sizes the combo.
''' BarraSuperior must be assigned before a save with _ARK_GuardarAutomatico or a selection with
''' _ARK_Automatico, because those paths call it without a null check. The Before* events let the
''' host see the target path and, for saves and deletions, cancel through their ByRef flag.
''' </summary>
Public Class Almacen
    '_ZalmeTro propiedades
    Dim _ARK_Almacen_Var As String = Nothing, _ARK_Almacen_CamNom As String

    ''' <summary>
    ''' The general full path stays Nothing until _ARK_AlmacenGeneral is assigned, and the export,
    ''' import and general-delete actions all read it.
    ''' </summary>
    Dim _ARK_AlmacenGeneral_Var As String = Nothing, _ARK_AlmacenGeneral_CamNom As String
    Dim _ARK_DirRegistroGeneral_Var As String = "Generales"

    ''' <summary>
    ''' The button flags are read into the buttons' Visible only in Almacen_Load, so changing them
    ''' after load does not show or hide a button at run time.
    ''' </summary>
    Dim _ARK_BotonGuardar_Var As Boolean = True
    Dim _ARK_BotonBorrar_Var As Boolean = True
    ''' <summary>
    ''' When True, picking an entry pushes its stored values into the form's controls through
    ''' BarraSuperior; when False, only the name is recorded and the event raised.
    ''' </summary>
    Dim _ARK_Automatico_var As Boolean = True
    Dim _ARK_BotonResetear_var As Boolean = True
    Dim _ARK_MensajeActualizar_var As Boolean = True

    Dim _ARK_Titular_Var As String = "Almacen"
    Dim _ARK_GuardarAutomatico_Var As Boolean = True
    Dim _ARK_DirRegistro_Var As String = "Almacenes"
    Dim _ARK_CaracteresNoValidos_Var As String = ""
    Dim _ARK_BotonExportar_var As Boolean = False
    Dim _ARK_BotonImportar_var As Boolean = False
    Dim _ARK_BotonBorrarGeneral_var As Boolean = False
    ''' <summary>
    ''' Chooses the branch AjustoTamano takes: the combo inside the bar, or ListaElementos docked
    ''' over the whole control.
    ''' </summary>
    Dim _ARK_ModoListBox_Var As Boolean = False


    ''' <summary>
    ''' Every user-facing message in the class goes through IdiomasRe.msg with a message number plus
    ''' either a number or a fallback text.
    ''' </summary>
    Dim IdiomasRe As New Idiomas

#Region "Propiedades"
    Public BarraSuperior As BarraSuperior

    '-----------------------
    'Variables 2
    Public Formulario As Form = Nothing
    ''' <summary>
    ''' Joins the lines of the multi-line selection prompt.
    ''' </summary>
    Dim SaltoLinea As Object = vbCrLf
    ''' <summary>
    ''' Upper-cased names of every control on Formulario, built on the first automatic save and then
    ''' cached, so controls added to the form later are not in it. It is handed to BarraSuperior
    ''' both when saving and when reading back.
    ''' </summary>
    Public ListaControles As Collections.ObjectModel.Collection(Of String) = Nothing
    ''' <summary>
    ''' The same text is also written as a literal when the delete list is built and when a choice
    ''' is tested, so all three must stay identical.
    ''' </summary>
    Const BorrarTodosItem As String = "Eliminar Todas..."
    ''' <summary>
    ''' Set by LeoEntradasAlmacen from the loop counter: with three stored entries (UBound 2) the
    ''' For loop leaves it at 3, and with none it stays 0.
    ''' </summary>
    Public CantidadElementos As Integer = 0

#End Region

    Public Event ItemSeleccionado(ByVal Item As String)
    Public Event ItemSalvado(ByVal Item As String)
    Public Event BeforeItemSeleccionado(ByVal Item As String)
    ''' <summary>
    ''' The handler gets the target path plus the typed name and can set NoGuardar to True to stop
    ''' the save before the name dialog appears.
    ''' </summary>
    Public Event BeforeItemSalvado(ByVal Item As String, ByRef NoGuardar As Boolean)
    ''' <summary>
    ''' Item is an empty string when the user picked the delete-all entry; setting NoEliminar to
    ''' True skips the confirmation and the deletion.
    ''' </summary>
    Public Event BeforeItemEliminado(ByVal Item As String, ByRef NoEliminar As Boolean)
    Public Event DropDown(ByVal sender As Object, ByVal e As System.EventArgs)

    Public Sub New()
        InitializeComponent()
        IdiomasRe.FuerzoClaveIdioma("Almacen", Nothing)
    End Sub

#Region "Declaraciones de variables "


    ''' <summary>
    ''' Reads and writes the combo's text, which GuardoAlmacen uses as the proposed name for a save.
    ''' </summary>
    <System.ComponentModel.Category("_ZalmeTro"), _
     System.ComponentModel.Description("texto del titulo."), _
     System.ComponentModel.DefaultValue(GetType(String), "")> _
    Public Property text() As String
        Get
            Return Lista.Text
        End Get
        Set(ByVal value As String)
            Lista.Text = value
        End Set
    End Property


    ''' <summary>
    ''' In design mode the setter only forces a repaint; at run time the button picks the value up
    ''' in Almacen_Load.
    ''' </summary>
    <System.ComponentModel.Category("_ZalmeTro"), _
        System.ComponentModel.DefaultValue(GetType(Boolean), ""), _
        System.ComponentModel.Description("Si se debe ver o no el boton de Borrar.")> _
    Public Property _ARK_BotonBorrar() As Boolean
        Get
            Return _ARK_BotonBorrar_Var
        End Get
        Set(ByVal value As Boolean)
            _ARK_BotonBorrar_Var = value
            If Me.DesignMode Then Me.Invalidate()
        End Set
    End Property

    <System.ComponentModel.Category("_ZalmeTro"), _
    System.ComponentModel.DefaultValue(GetType(Boolean), ""), _
    System.ComponentModel.Description("Si se debe ver o no el boton de guardar.")> _
    Public Property _ARK_BotonGuardar() As Boolean
        Get
            Return _ARK_BotonGuardar_Var
        End Get
        Set(ByVal value As Boolean)
            _ARK_BotonGuardar_Var = value
            If Me.DesignMode Then Me.Invalidate()
        End Set
    End Property

    <System.ComponentModel.Category("_ZalmeTro"), _
    System.ComponentModel.DefaultValue(GetType(Boolean), ""), _
    System.ComponentModel.Description("Si al elegir un elemento los parametros se actualizan automaticamente.")> _
    Public Property _ARK_Automatico() As Boolean
        Get
            Return _ARK_Automatico_var
        End Get
        Set(ByVal value As Boolean)
            _ARK_Automatico_var = value
        End Set
    End Property

    <System.ComponentModel.Category("_ZalmeTro"), _
    System.ComponentModel.DefaultValue(GetType(Boolean), ""), _
    System.ComponentModel.Description("Si al guardar configuracion se guarda automaticamente.")> _
    Public Property _ARK_GuardarAutomatico() As Boolean
        Get
            Return _ARK_GuardarAutomatico_Var
        End Get
        Set(ByVal value As Boolean)
            _ARK_GuardarAutomatico_Var = value
        End Set
    End Property

    ''' <summary>
    ''' When False, the Yes/No prompt on selection is skipped and the selection is handled as if Yes
    ''' were answered.
    ''' </summary>
    <System.ComponentModel.Category("_ZalmeTro"), _
   System.ComponentModel.DefaultValue(GetType(Boolean), ""), _
   System.ComponentModel.Description("Si aparece el mensaje cuando el usuario coge un almacen para poner en la pantalla actual.")> _
    Public Property _ARK_MensajeActualizar() As Boolean
        Get
            Return _ARK_MensajeActualizar_var
        End Get
        Set(ByVal value As Boolean)
            _ARK_MensajeActualizar_var = value
        End Set
    End Property


    <System.ComponentModel.Category("_ZalmeTro"), _
       System.ComponentModel.DefaultValue(GetType(Boolean), ""), _
       System.ComponentModel.Description("Si se debe ver o no el boton de Resetear.")> _
    Public Property _ARK_BotonResetear() As Boolean
        Get
            Return _ARK_BotonResetear_var
        End Get
        Set(ByVal value As Boolean)
            _ARK_BotonResetear_var = value
            If Me.DesignMode Then Me.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' The full path uses the base directory current at assignment time, e.g. "Almacenes" plus
    ''' "Piezas" gives "Almacenes\Piezas". A later change to _ARK_DirRegistro is picked up only when
    ''' LeoEntradasAlmacen rebuilds the path.
    ''' </summary>
    <System.ComponentModel.Category("_ZalmeTro"), _
     System.ComponentModel.DefaultValue(GetType(String), ""), _
     System.ComponentModel.Description("Nombre de la direccion de los almacenes.")> _
    Public Property _ARK_Almacen() As String
        Get
            Return _ARK_Almacen_Var
        End Get
        Set(ByVal value As String)
            _ARK_Almacen_CamNom = _ARK_DirRegistro & "\" & value
            _ARK_Almacen_Var = value
        End Set
    End Property

    ''' <summary>
    ''' An empty title hides the label, and AjustoTamano then gives its width to the combo.
    ''' </summary>
    <System.ComponentModel.Category("_ZalmeTro"), _
        System.ComponentModel.DefaultValue(GetType(String), ""), _
        System.ComponentModel.Description("Texto del titular.")> _
    Public Property _ARK_Titular() As String
        Get
            Return _ARK_Titular_Var
        End Get
        Set(ByVal value As String)
            _ARK_Titular_Var = value
            _ElTitulo.Text = value
            If value = "" Then
                _ElTitulo.Visible = False
            Else
                _ElTitulo.Visible = True
            End If
            Me.AjustoTamano()

            Exit Property
        End Set
    End Property

    <System.ComponentModel.Category("_ZalmeTro"), _
       System.ComponentModel.DefaultValue(GetType(String), ""), _
       System.ComponentModel.Description("Nombre de la direccion de los almacenes generales.")> _
    Public Property _ARK_AlmacenGeneral() As String
        Get
            Return _ARK_AlmacenGeneral_Var
        End Get
        Set(ByVal value As String)
            ' The path is built here and rebuilt whenever _ARK_DirRegistroGeneral changes.
            _ARK_AlmacenGeneral_CamNom = _ARK_DirRegistroGeneral & "\" & value
            _ARK_AlmacenGeneral_Var = value
        End Set
    End Property

    ''' <summary>
    ''' Changing this does not rebuild _ARK_Almacen_CamNom by itself; the next LeoEntradasAlmacen
    ''' call does.
    ''' </summary>
    <System.ComponentModel.Category("_ZalmeTro"), _
   System.ComponentModel.DefaultValue(GetType(String), ""), _
    System.ComponentModel.Description("Camino de los almacenes en el registro de windows.")> _
    Public Property _ARK_DirRegistro() As String
        Get
            Return _ARK_DirRegistro_Var
        End Get
        Set(ByVal value As String)
            _ARK_DirRegistro_Var = value
        End Set
    End Property

    <System.ComponentModel.Category("_ZalmeTro"), _
    System.ComponentModel.DefaultValue(GetType(String), ""), _
    System.ComponentModel.Description("Camino de los almacenes generales en el registro de windows.")> _
    Public Property _ARK_DirRegistroGeneral() As String
        Get
            Return _ARK_DirRegistroGeneral_Var
        End Get
        Set(ByVal value As String)
            _ARK_DirRegistroGeneral_Var = value
            ' The path is rebuilt only once a general name exists, so setting the directory first
            ' and the name afterwards still ends in a full path.
            If Not _ARK_AlmacenGeneral_Var Is Nothing Then _ARK_AlmacenGeneral_CamNom = value & "\" & _ARK_AlmacenGeneral_Var
        End Set
    End Property


    <System.ComponentModel.Category("_ZalmeTro"), _
    System.ComponentModel.DefaultValue(GetType(Boolean), ""), _
      System.ComponentModel.Description("Si se debe ver o no el boton de Importar a la libreria general.")> _
    Public Property _ARK_BotonImportar() As Boolean
        Get
            Return _ARK_BotonImportar_var
        End Get
        Set(ByVal value As Boolean)
            _ARK_BotonImportar_var = value
            If Me.DesignMode Then Me.Invalidate()
        End Set
    End Property

    <System.ComponentModel.Category("_ZalmeTro"), _
   System.ComponentModel.DefaultValue(GetType(Boolean), ""), _
     System.ComponentModel.Description("Si se debe ver o no el boton de Exportar a la libreria general.")> _
    Public Property _ARK_BotonExportar() As Boolean
        Get
            Return _ARK_BotonExportar_var
        End Get
        Set(ByVal value As Boolean)
            _ARK_BotonExportar_var = value
            If Me.DesignMode Then Me.Invalidate()
        End Set
    End Property

    <System.ComponentModel.Category("_ZalmeTro"), _
  System.ComponentModel.DefaultValue(GetType(Boolean), ""), _
     System.ComponentModel.Description("Si se debe ver o no el boton de Borrar general")> _
    Public Property _ARK_BotonBorrarGeneral() As Boolean
        Get
            Return _ARK_BotonBorrarGeneral_var
        End Get
        Set(ByVal value As Boolean)
            _ARK_BotonBorrarGeneral_var = value
            If Me.DesignMode Then Me.Invalidate()
        End Set
    End Property

    <System.ComponentModel.Category("_ZalmeTro"), _
  System.ComponentModel.DefaultValue(GetType(String), ""), _
     System.ComponentModel.Description("Caracteres no validos para el nombre del almacen.")> _
    Public Property _ARK_CaracteresNoValidos() As String
        Get
            Return _ARK_CaracteresNoValidos_Var
        End Get
        Set(ByVal value As String)
            _ARK_CaracteresNoValidos_Var = value
        End Set
    End Property

    <System.ComponentModel.Category("_ZalmeTro"), _
    System.ComponentModel.DefaultValue(GetType(Boolean), ""), _
    System.ComponentModel.Description("Si se ve como un listBox en vez de como un combo...")> _
    Public Property _ARK_ModoListBox() As Boolean
        Get
            Return _ARK_ModoListBox_Var
        End Get
        Set(ByVal value As Boolean)
            _ARK_ModoListBox_Var = value
            If Me.DesignMode Then Me.Invalidate()
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Drops references and mode flags on disposal so the host's BarraSuperior and the cached
    ''' control names are no longer held.
    ''' </summary>
    Private Sub Almacen_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Me.BarraSuperior = Nothing
        ListaControles = Nothing
        SoyComboVisible = False
        SoyUnaLista = False
        _ARK_Almacen_CamNom = Nothing
        _ARK_AlmacenGeneral_CamNom = Nothing
        NombreSimple = Nothing
    End Sub


    ''' <summary>
    ''' Does nothing, and leaves both lists untouched, while no store name is set. Otherwise it
    ''' clears the combo and the list box, rebuilds the full path and refills both with the same
    ''' values in the same order, so they stay in step.
    ''' </summary>
    Public Sub LeoEntradasAlmacen()
        ' This local shadows the Lista combo, which is why the combo is reached through Me.Lista
        ' in this method.
        Dim Lista As New RegWin(True)
        Dim valores As Object
        Dim it As Integer = 0
        If _ARK_Almacen Is Nothing Then Exit Sub

        Me.Lista.Items.Clear()
        Me.ListaElementos.Items.Clear()
        _ARK_Almacen_CamNom = _ARK_DirRegistro & "\" & _ARK_Almacen
        ' A Nothing result means no entries; otherwise the result is indexed as an array up to
        ' UBound.
        valores = Lista.Leo_lista_valores(_ARK_Almacen_CamNom, False, Nothing, False, True)
        If Not valores Is Nothing Then
            For it = 0 To UBound(valores)
                Me.Lista.Items.Add(valores(it))
                Me.ListaElementos.Items.Add(valores(it))
            Next
        End If
        CantidadElementos = it
    End Sub



    ''' <summary>
    ''' Button visibility is applied here once, from the flags, before the lists are filled and the
    ''' combo is sized to the buttons that remain visible.
    ''' </summary>
    Private Sub Almacen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Guardar.Visible = _ARK_BotonGuardar
        Me.Borrar.Visible = _ARK_BotonBorrar
        Me.Exportar.Visible = _ARK_BotonExportar
        Me.Importar.Visible = _ARK_BotonImportar
        Me.BorrarGeneral.Visible = _ARK_BotonBorrarGeneral
        Me.Resetear.Visible = _ARK_BotonResetear

        ' The separator is hidden only when both the export and import buttons are hidden.
        If Me.Exportar.Visible = False And Me.Importar.Visible = False Then
            Me.Separador.Visible = False
        End If

        Me.LeoEntradasAlmacen()
        Me.AjustoTamano()
    End Sub

    ''' <summary>
    ''' Saving to the own store and exporting to the general store share one handler; GuardoAlmacen
    ''' tells them apart by the sender's name.
    ''' </summary>
    Private Sub Guardar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Exportar.Click, Guardar.Click
        GuardoAlmacen(sender)
    End Sub

    ''' <summary>
    ''' Takes the combo text as the proposed name, raises BeforeItemSalvado, confirms the name with
    ''' NuevoNombre against the chosen path, saves, then clears the text and reloads the own store.
    ''' Any exception ends in a generic message box.
    ''' </summary>
    Private Sub GuardoAlmacen(ByVal sender As Object)
        Try
            Dim Lista As New RegWin(True)
            Dim Msg As String, Asis As Utilidades.Asistentes
            Asis = New Utilidades.Asistentes
            Asis.ShowAsistente(1986)


            Dim NombreNueApa As String = Me.Lista.Text

            ' An empty name shows a message and stops before any event is raised or anything is
            ' written.
            If NombreNueApa = "" Then
                Msg = IdiomasRe.msg(1, 2018)
                Dim Ayuda As New FormAyuda(Msg, 2000, True, False, True, False, Nothing, 2188)
                Exit Sub
            End If

            Dim DiDenDO As String = Nothing
            ' The name is compared upper-cased, so only a sender named Exportar targets the
            ' general store; Guardar and the Enter key both save to the own store.
            If sender.Name.ToString.ToUpper = "EXPORTAR" Then
                DiDenDO = _ARK_AlmacenGeneral_CamNom
            Else
                DiDenDO = _ARK_Almacen_CamNom
            End If

            Dim elCancel As Boolean = False
            RaiseEvent BeforeItemSalvado(DiDenDO & "\" & NombreNueApa, elCancel)
            If Not elCancel Then
                Dim Dialog As New Utilidades.Dialogos
                NombreNueApa = Dialog.NuevoNombre(Nothing, Nothing, NombreNueApa, DiDenDO, True, True)
                ' A Nothing name from the dialog skips the save and the ItemSalvado event, but the
                ' text is still cleared and the list reloaded.
                If Not NombreNueApa Is Nothing Then
                    GuardoItemAlmacen(NombreNueApa, True, DiDenDO)
                    RaiseEvent ItemSalvado(DiDenDO & "\" & NombreNueApa)
                End If

                Me.Lista.Text = ""
                ' The reload reads only the own store, so an exported entry does not appear in the
                ' combo.
                Me.LeoEntradasAlmacen()
            End If
        Catch ex As Exception
            MsgBox(IdiomasRe.msg(2, 2262))
            Debug.Print(ex.Message)
        End Try

    End Sub

    Public NombreSimple As String

    ''' <summary>
    ''' Camino defaults to the own store's full path. The entry's key is deleted and then created
    ''' again, so values from an earlier save under the same name do not survive.
    ''' </summary>
    Public Function GuardoItemAlmacen(ByVal nombre As String, Optional ByVal mensaje As Boolean = True, Optional ByVal Camino As String = Nothing) As Boolean
        If Camino Is Nothing Then Camino = _ARK_Almacen_CamNom
        Dim Lista As New RegWin(True)
        Lista.Borro_lista_claves(Camino & "\" & nombre & "\", Nothing, False)
        Lista.Creo_clave_registro(Camino & "\" & nombre & "\", True, False)

        If _ARK_GuardarAutomatico Then
            ' The control-name list is built only when a form is set and no list has been built
            ' yet, so the first automatic save fixes which controls are included.
            If Not Formulario Is Nothing And ListaControles Is Nothing Then
                ListaControles = New Collections.ObjectModel.Collection(Of String)
                Dim dialogs As New Utilidades.Dialogos
                dialogs.BuscoTodosControles(Formulario)
                Dim cont As Control
                For i As Integer = 0 To dialogs.listacont.Count - 1
                    cont = dialogs.listacont(i)
                    ListaControles.Add(cont.Name.ToUpper)
                Next
            End If
            ' The form's control values are written under Camino\nombre, for example
            ' "Almacenes\Piezas\Dise1".
            Me.BarraSuperior.RecojoParametrosControles(1, Camino & "\" & nombre, ListaControles)
            ' Passing mensaje False suppresses the confirmation that the store was saved.
            If mensaje Then  'para que no salga el mensaje
                'si se guarda el almacen
                Dim Msg As String = IdiomasRe.msg(3, 2456), Ayuda As FormAyuda

                Ayuda = New FormAyuda(Msg, 2000, True, False, True, False, Nothing, 2606)
            End If
        End If
    End Function

    ''' <summary>
    ''' Shows a transient message attached to the bar, lasting tiempo (default 2000).
    ''' </summary>
    Public Sub ShowMensajeVirtual(ByVal mensaje As String, Optional ByVal tiempo As Single = 2000)
        Dim Ayuda As FormAyuda = New FormAyuda(mensaje, tiempo, False, False, True, True, Me.Barra, Nothing)
    End Sub


    Private Sub Lista_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lista.DropDown
        RaiseEvent DropDown(sender, e)
    End Sub

    ''' <summary>
    ''' Enter saves as if the Guardar button were clicked, so the save always goes to the own store.
    ''' </summary>
    Private Sub Lista_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Lista.KeyDown
        If e.KeyCode = Keys.Enter Then Call GuardoAlmacen(Me.Guardar)
    End Sub

    ''' <summary>
    ''' Shared by the combo and the list box, so the name comes from whichever control raised the
    ''' event. The import path sets Lista.SelectedItem at its end, which can bring the user here
    ''' again.
    ''' </summary>
    Private Sub Lista_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lista.SelectedIndexChanged, ListaElementos.SelectedIndexChanged
        Dim Lista As New RegWin(True)
        Dim NombreAlmacen As String = sender.SelectedItem

        RaiseEvent BeforeItemSeleccionado(_ARK_Almacen_CamNom & "\" & NombreAlmacen)

        Dim Decision As MsgBoxResult = MsgBoxResult.Yes
        If Me._ARK_MensajeActualizar Then Decision = MsgBox(IdiomasRe.msg(4, _
                            "El almacén contiene informacion concreta para los parametros y los controles que se esten configurando." & SaltoLinea & _
                            "Si contesta Si rellenará los parametros y controles con la información del almacen." & SaltoLinea & SaltoLinea & SaltoLinea & _
                            "Si contesta No solo apuntará el nombre del almacén para exportarlo al salvar."), MsgBoxStyle.YesNo, IdiomasRe.msg(5, "Importe"))

        ' Answering No does nothing beyond the BeforeItemSeleccionado already raised: no values
        ' are loaded and NombreSimple keeps its old value.
        Select Case Decision
            Case MsgBoxResult.Yes
                If Me._ARK_Automatico Then
                    ' Values are first read from the stored entry into BarraSuperior and only then
                    ' placed in the controls, so the order of these two calls matters.
                    Me.BarraSuperior.LeerParametrosRegistro(_ARK_Almacen_CamNom & "\" & NombreAlmacen, Me.ListaControles)
                    Me.BarraSuperior.ColocoParametrosEnControles(Nothing)
                End If
                Me.NombreSimple = NombreAlmacen
                RaiseEvent ItemSeleccionado(_ARK_Almacen_CamNom & "\" & NombreAlmacen)

        End Select
    End Sub

    ''' <summary>
    ''' Mode flags set when the popup opens and read when a popup item is chosen. Both False means
    ''' delete from the own store, SoyComboVisible means import from the general store, and
    ''' SoyUnaLista means delete from the general store.
    ''' </summary>
    Private SoyComboVisible As Boolean = False, SoyUnaLista As Boolean = False

    ''' <summary>
    ''' Opens a temporary list just below the clicked button. It is built anew, or reused if it
    ''' still exists, and filled from the combo's items when deleting locally, or from the general
    ''' store otherwise.
    ''' </summary>
    Private Sub Borrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Borrar.Click, Importar.Click, BorrarGeneral.Click
        Me.SoyUnaLista = False
        Me.SoyComboVisible = False

        Dim posi As Point, rect As Rectangle
        Select Case sender.Name.ToString.ToUpper
            Case "IMPORTAR"
                Me.SoyComboVisible = True
            Case "BORRARGENERAL"
                Me.SoyUnaLista = True
        End Select
        rect = CType(sender.Bounds, Rectangle)
        posi = New Point(rect.Left, rect.Top)
        If Me.ListaBorrar Is Nothing Then Me.ListaBorrar = New ListBox()
        With Me.ListaBorrar
            .Items.Clear()

            Dim it As String
            If Not Me.SoyComboVisible And Not SoyUnaLista Then
                For Each it In Me.Lista.Items
                    .Items.Add(it)
                Next
            Else
                Dim Lista As New RegWin(True)

                Dim interi As Integer = 0
                Dim valores As Object
                valores = Lista.Leo_lista_valores(_ARK_AlmacenGeneral_CamNom, False, Nothing, False, True)
                If Not valores Is Nothing Then
                    For interi = 0 To UBound(valores)
                        .Items.Add(valores(interi))
                    Next
                End If
            End If


            ' Only the two delete modes get the separator and the delete-all entry; the import
            ' list shows bare names.
            If Not Me.SoyComboVisible Or SoyUnaLista Then
                .Items.Add("-")
                .Items.Add("Eliminar Todas...")
            End If
            ' The button corner goes from this control's coordinates to screen coordinates and
            ' then to the top-level form's client area, so the list can be parented on the form
            ' and overlap controls outside this one.
            posi = Me.PointToScreen(posi)
            .Parent = Me.Parent.TopLevelControl
            posi = .Parent.PointToClient(posi)
            .Location = posi
            .Size = .PreferredSize
            ' If the list would pass the parent's right edge, it is moved to end at the button's
            ' right edge: parent width 400, left 350, list width 120 and button width 20 give 470
            ' > 400, so the new left is 350 - 120 + 20 = 250.
            If .Left + .Width > .Parent.Bounds.Width Then .Left = (.Left - .Width) + sender.Width
            .Top += sender.Height

            .BringToFront()
            ' Focus is needed so that clicking elsewhere raises LostFocus, which removes the list.
            .Focus()
        End With
    End Sub

    ''' <summary>
    ''' The list is hidden and unlinked at once, but disposed later through BeginInvoke so it is not
    ''' destroyed inside its own event. The next click on a button then creates a fresh list.
    ''' </summary>
    Private Sub ListaBorrar_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListaBorrar.LostFocus
        Me.ListaBorrar.Visible = False
        Dim Suelta As Control = Me.ListaBorrar
        Me.ListaBorrar = Nothing
        Me.BeginInvoke(New MethodInvoker(AddressOf Suelta.Dispose))
    End Sub

    ''' <summary>
    ''' Handles a choice from the popup according to the mode flags: delete one entry or all entries
    ''' from the own or general store, or copy a general entry into the own store.
    ''' </summary>
    Private Sub ListaBorrar_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListaBorrar.SelectedIndexChanged
        Dim itemas As String = CStr(Me.ListaBorrar.SelectedItem)
        ' Defaults to the entry in the own store; the general-delete mode replaces it just below.
        Dim CaminoAlmacen As String = Me._ARK_Almacen_CamNom & "\" & itemas
        Dim Registro As New RegWin(True)
        If Not Me.SoyComboVisible Or SoyUnaLista Then
            If Me.SoyUnaLista Then CaminoAlmacen = _ARK_AlmacenGeneral_CamNom & "\" & itemas
            Dim NoClick As Boolean = False
            RaiseEvent BeforeItemEliminado(IIf(itemas = BorrarTodosItem, "", itemas), NoClick)
            If NoClick Then Exit Sub
            ' CStr turns a missing selection into an empty string, which ends here after the event
            ' without deleting anything.
            If itemas = "" Then Exit Sub
            Dim TextoGuay As String
            ' For delete-all, the target becomes the store's root path itself, so every entry
            ' under it is removed.
            If itemas = "Eliminar Todas..." Then
                TextoGuay = IdiomasRe.msg(6, "Vas a eliminar todos los disefños de este almacen." & vbCrLf & "?Estas seguro?")
                CaminoAlmacen = _ARK_Almacen_CamNom
                If Me.SoyUnaLista Then CaminoAlmacen = _ARK_AlmacenGeneral_CamNom
            Else
                TextoGuay = IdiomasRe.msg(7, "Vas a eliminar el directorio del disefño seleccionado del almacen." & vbCrLf & "?Estas seguro?" & vbCrLf & _
                            "Saldra el directorio de cada una de las aplicaciones que tengan el almacen dado de alta." & vbCrLf & _
                            "Usalos con cuidado, veras el mensaje las veces que esa aplicacion instanciada tenga el almacen.")
            End If
            Dim decision As MsgBoxResult = MsgBox(TextoGuay, vbYesNo, IdiomasRe.msg(8, "Borrar"))
            If decision = vbYes Then
                Registro.Borro_lista_claves(CaminoAlmacen, Nothing, False)
                Me.LeoEntradasAlmacen()
                Me.Lista.Text = ""
            End If
            ' Both delete modes end here and never reach the copy below.
            Exit Sub
        Else
            ' Import mode: if the own store already has an entry with the same name, compared
            ' without case, the user must confirm. No aborts the import; Yes deletes the existing
            ' entry before the copy.
            Me.ListaBorrar.Visible = False
            For Each Borrandito As String In Me.Lista.Items
                If Borrandito.ToUpper = itemas.ToUpper Then
                    If MsgBox(IdiomasRe.msg(9, "Se va a sobreescribir el contenido del parametros configurables con los del almacen seleccionado." & vbCrLf & _
                                              "te parece bien?"), vbYesNo, IdiomasRe.msg(10, "Copiar")) = vbNo Then Exit Sub
                    Registro.Borro_lista_claves(CaminoAlmacen, Nothing, False)
                End If
            Next

        End If

        'copio el general a la propiedadform
        Dim general As String = _ARK_AlmacenGeneral_CamNom & "\" & itemas

        ' Copies the general entry general\item onto the own store path, then reloads and selects
        ' it.
        Registro.Copiar_clave(general, CaminoAlmacen, False, True)
        Me.LeoEntradasAlmacen()
        Me.Lista.Text = itemas  'lo selecciono para defecto
        ' Setting SelectedItem can raise SelectedIndexChanged, so an import may be followed by the
        ' usual load prompt.
        Me.Lista.SelectedItem = itemas  'lo selecciono para defecto

    End Sub

    ''' <summary>
    ''' Unlike the save and selection paths, BarraSuperior is checked for Nothing here, and any
    ''' exception is only printed to the debug output.
    ''' </summary>
    Private Sub Resetear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Resetear.Click
        Try
            If Not Me.BarraSuperior Is Nothing Then Me.BarraSuperior.ResetValores()
            Me.Lista.Text = ""
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Resizes on client size, region and parent changes, since each can change the bar width or
    ''' the visible items.
    ''' </summary>
    Private Sub Almacen_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged, Me.RegionChanged, Me.ParentChanged
        AjustoTamano()
    End Sub

    ''' <summary>
    ''' Outside list mode, the combo gets the bar width minus each other visible item's laid-out width plus
    ''' 3. With a bar of 300, the title at 52 and three buttons of 18, the result is 300 - 55 - 21 -
    ''' 21 - 21 = 182.
    ''' </summary>
    Private Sub AjustoTamano()
        Dim TamanoHueco As Single = Me.Barra.Width
        Dim Tamano As Size = Me.Lista.Size
        ' In list mode the list box fills the control and sits on top, the bar is anchored
        ' top-left and the combo is hidden. Nothing in the list branch undoes these settings.
        If Not Me._ARK_ModoListBox Then
            Dim ColdBox As ToolStripItem

            For Each ColdBox In Me.Barra.Items
                ' The combo itself and hidden items are skipped, so hiding a button or the title
                ' widens the combo by that item's width plus 3.
                If Not ColdBox Is Lista And ColdBox.Visible Then TamanoHueco -= (ColdBox.Bounds.Width + 3)
            Next
            Tamano.Width = TamanoHueco
            Me.Lista.Visible = True
            Me.Lista.Size = Tamano
            Me.ListaElementos.Visible = False
            Exit Sub
        Else
            With Me.ListaElementos
                .Dock = DockStyle.Fill
                .BringToFront()
                .Visible = True
            End With
            Me.Barra.Anchor = AnchorStyles.Left Or AnchorStyles.Top
            Me.Lista.Visible = False

            Exit Sub
        End If


    End Sub

    Private Sub Lista_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lista.Click

    End Sub
End Class
