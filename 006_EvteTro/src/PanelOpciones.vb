' Builds a panel of selectable options and reports which ones the user picks or asks to delete.
' Ordenar_construir runs each time the window handle is created or refresh is called. It loads
' entries into listaOpciones from the source chosen by _ARK_Origen, may sort them, and then either
' creates one child control per entry or fills one shared ComboBox or ListBox, as _ARK_TipoLista
' says. Marked values go in and out through _ARK_Valor, which keeps them upper-cased in
' lista_Marcadas so that both the build and marcar_desmarcar_leer can apply them. A mouse-up on an
' option raises OpcionMarcada with its key; a right click, when _ARK_PuedoBorrar is set, opens a
' one-item menu whose confirmation raises OpcionEliminada.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
''' <summary>
''' DefaultEvent makes the forms designer wire OpcionMarcada when a developer double-clicks the
''' panel.
''' </summary>
<DefaultEvent("OpcionMarcada")> _
Public Class PanelOpciones
    Inherits FlowLayoutPanel

#Region "SINCRO"
    Public ctlBase As Object

#End Region

#Region "Variables"
    ''' <summary>
    ''' handler clears this menu and refills it with a single delete item on every right click, so
    ''' any items a caller adds are dropped at that point.
    ''' </summary>
    Public WithEvents Menu As ContextMenuStrip = New ContextMenuStrip
    ''' <summary>
    ''' WithEvents lets handler assign a fresh menu item here on each right click and still have
    ''' Menumenta receive its Click.
    ''' </summary>
    Private WithEvents MenuEliminar As ToolStripMenuItem = New ToolStripMenuItem
    ''' <summary>
    ''' Ordenar_construir strips this suffix, together with "¬", from registry texts and keys. As a
    ''' result, for registry options the "^" that joins text and key in the sort key can only be
    ''' that separator.
    ''' </summary>
    Private S_ElimPartesSuffix As String = "^"           'MALISIMO CABRON...
    ''' <summary>
    ''' Keys always run 0 to Count-1 with no gaps, because every loader and the sort number entries
    ''' from 0, and every loop reads entries by Item(i). Opciones is a structure, so Item(i) returns
    ''' a copy, and a change such as setting cont must be written back with Item(i) = value to
    ''' persist.
    ''' </summary>
    Public listaOpciones As SortedDictionary(Of Integer, Opciones) = New SortedDictionary(Of Integer, Opciones)
    ''' <summary>
    ''' Holds the upper-cased values split from _ARK_Valor. While controls are built they are
    ''' compared with option keys; afterwards marcar_desmarcar_leer compares them with control Name
    ''' and Text. refresh does not clear this list, so marks survive a rebuild.
    ''' </summary>
    Private lista_Marcadas As Collections.ObjectModel.Collection(Of String) = New Collections.ObjectModel.Collection(Of String)
    ''' <summary>
    ''' Screen coordinates of the cursor at the last right click. Menumenta uses them to find which
    ''' option the menu was opened over.
    ''' </summary>
    Private PosicionFoco As Point

#End Region

#Region "  Controles"
    ''' <summary>
    ''' WithEvents: assigning a new ComboBox in Ordenar_construir moves the Handles wiring of
    ''' SeleccionCambiada and MarcoLaOpcion to that instance. The field stays Nothing unless the
    ''' kind is ComboBox.
    ''' </summary>
    Private WithEvents combo As ComboBox = Nothing
    ''' <summary>
    ''' Same WithEvents rule as combo. It exists only when the kind is ListBox, and it then holds
    ''' every option text as an item.
    ''' </summary>
    Private WithEvents listabo As ListBox = Nothing
    Private botonizar As Button
#End Region

    ''' <summary>
    ''' Set by handler and SeleccionCambiada to the key of the matched option, or reset to Nothing
    ''' when none matches, just before OpcionMarcada is raised.
    ''' </summary>
    Dim OpcionPulsada_Anterior As String = Nothing  ' Ultima opcion pulsada..

    Dim Idioma As New Idiomas

    ''' <summary>
    ''' Created on the first mouse move while the panel shows multi-source data; handler calls
    ''' RemoveAll on it once that state is cleared.
    ''' </summary>
    Private aTooltip As ToolTip

#Region "Eventos"
    ''' <summary>
    ''' Cuando se selecciona una opcion..
    ''' </summary>
    ''' <param name="valor">Marcadas separadas por ; SIN ENTRE CORCHETES</param>
    ''' <remarks></remarks>
    Public Event OpcionMarcada(ByVal valor As String)
    ''' <summary>
    ''' Si queremos borrar una opcion.
    ''' </summary>
    ''' <param name="marcadas">opciones marcadas separadas por ;</param>
    ''' <remarks></remarks>
    Public Event OpcionEliminada(ByVal marcadas As String, ByVal keyMarcadas As String)

#End Region
#Region "Constructor de loC"
    ''' <summary>
    ''' Handle creation is what builds the options. The design-time setters call RecreateHandle, so
    ''' a property change in the designer rebuilds the panel, whereas at run time property changes
    ''' take effect only through refresh.
    ''' </summary>
    Private Sub PanelOpciones_HandleCreated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.HandleCreated
        Try
            Ordenar_construir()
        Catch ex As Exception
            MsgBox("Error al crear control:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Only the list entries are cleared here. The option controls are children of the panel and go
    ''' with the base Dispose.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            listaOpciones.Clear()
        End If
        MyBase.Dispose(disposing)

    End Sub
    ''' <summary>
    ''' VB names ignore case, so this method implicitly shadows Control.Refresh: a call through a
    ''' PanelOpciones reference rebuilds every option instead of just repainting.
    ''' </summary>
    Public Sub refresh()
        Try
            listaOpciones.Clear()
            Ordenar_construir()
        Catch ex As Exception
            MsgBox("Error al recargar datos del control:" & ex.Message)
        End Try
    End Sub
#End Region

#Region "Propiedades"
    ''' <summary>
    ''' Si es dinamico no se debe traducir..
    ''' </summary>
    ''' <remarks></remarks>
    <CategoryAttribute("_ZalmeTro")> _
    <DefaultValueAttribute(GetType(Boolean), "Si es dinamico no se debe traducir..")> _
    Public Property _ARK_Dinamico As Boolean
        Get
            Return _datosDinamicos
        End Get
        Set(ByVal value As Boolean)
            _datosDinamicos = value
        End Set
    End Property
    Private _datosDinamicos As Boolean = False
    ''' <summary>
    ''' Si se debe ordenar alfabeticamente el array leido.
    ''' </summary>
    ''' <remarks></remarks>
    <CategoryAttribute("_ZalmeTro")> _
    <DefaultValueAttribute(GetType(Boolean), "Indica si los elementos de la lista deben o no estar ordenados.")> _
    Public Property _ARK_Ordenar As Boolean
        Get
            Return _ordenar
        End Get
        Set(ByVal value As Boolean)
            _ordenar = value
        End Set
    End Property
    Private _ordenar As Boolean = False
    ''' <summary>
    ''' Con una llamada a la funcion de leer valores o a las clavesl 
    ''' </summary>
    ''' <remarks></remarks>
    <CategoryAttribute("_ZalmeTro")> _
    <DefaultValueAttribute(GetType(Boolean), "Si la leer del registro debe leer claves en vez de valores.")> _
    Public Property _ARK_UsarClavesRegistro As Boolean
        Get
            Return _usarclaves
        End Get
        Set(ByVal value As Boolean)
            _usarclaves = value
        End Set
    End Property
    Private _usarclaves As Boolean = False
    <DefaultValueAttribute(GetType(Boolean), "Indica si se puede mostrar el menu de borrar opciones.")> _
    <CategoryAttribute("_ZalmeTro")> _
    Public Property _ARK_PuedoBorrar As Boolean
        Get
            Return _puedoborrrar
        End Get
        Set(ByVal value As Boolean)
            _puedoborrrar = value
        End Set
    End Property
    Private _puedoborrrar As Boolean = False
    <DefaultValueAttribute(GetType(Boolean), "Indica si el control tiene varias fuentes, es decir si esta mostrando datos de varias entidades")> _
    <CategoryAttribute("_ZalmeTro")> _
    Public Property _ARK_Varias_Fuentes As Boolean
        Get
            Return _multifuente
        End Get
        Set(ByVal value As Boolean)
            ' The new value reaches Utilidades.Dialogos before it is stored, so anything in that
            ' call that reads _ARK_Varias_Fuentes still sees the old value.
            Dim oDialogos As New Utilidades.Dialogos
            oDialogos.CambioEstadoVariasFuentes(Me, value)
            _multifuente = value
        End Set
    End Property
    Private _multifuente As Boolean = False
    <DefaultValueAttribute(GetType(ImageList), "")> _
<CategoryAttribute("_ZalmeTro")> _
    Public Property _ARK_ImageList As ImageList
        Get
            Return _my_imagelist
        End Get
        Set(ByVal value As ImageList)
            _my_imagelist = value
            ' Outside design mode the setter only stores the list; image options pick it up on the
            ' next Ordenar_construir.
            If Me.DesignMode Then
                Me.RecreateHandle()
            End If
        End Set
    End Property
    Private _my_imagelist As ImageList = Nothing

    ' ******************************************************************************************
    Public Enum Origen
        ''' <summary>
        ''' Ordenar_construir reads only XML, Archivos and RegistroW (their aliases share these
        ''' values). Archivos loads eleven fixed sample entries, XML loads none, and RegistroW reads
        ''' through RegWin.
        ''' </summary>
        XML = 0
        Archivos = 1
        RegistroW = 2
        ' Names the callers' designers use: another word for a member above takes its value; the
        ' rest are origins of their own, which load no options.
        Archivo = Archivos
        File = Archivos
        ArchivoXML = XML
        Path_Registro = RegistroW
        RegEditor = RegistroW
        Automatico = 5
        Codigo = 7
        Construccion = 8
        cuadro_lista_util = 9
        Errores = 11
        FuteDatosCSV = 12
        Ini = 13
        Interno = 14
        Internos = Interno
        MANUAL = 16
        Objetos = 17
        Path = 18
        SitiosMaterialesIfc = 19
        Texto = 20
    End Enum
    <DefaultValueAttribute(GetType(Origen), "1")> _
    <CategoryAttribute("_ZalmeTro")> _
    Public Property _ARK_Origen As Origen
        Get
            Return _my_origen
        End Get
        Set(ByVal value As Origen)
            _my_origen = value
            If Me.DesignMode Then
                Me.RecreateHandle()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Because the default is Archivos, a panel with no origin set shows the eleven sample entries.
    ''' </summary>
    Private _my_origen As Origen = Origen.Archivos
    ' ******************************************************************************************
    Public Enum TiposLista
        ''' <summary>
        ''' Four families: check-box kinds allow many marks, radio kinds allow one, LabelLink only
        ''' reports clicks, and ComboBox and ListBox put every option in one shared control.
        ''' </summary>
        CheckBox = 0
        RadioButton = 1
        LabelLink = 4
        CheckBox_Button = 5
        RadioButton_button = 6
        Image_MultiSelect = 7
        Image_SingleSelect = 8
        Image_Label_MultiSelect = 9
        Image_Label_SingleSelect = 10
        ComboBox = 11
        ListBox = 12
        ' Names the callers' designers use: Lista and Lista_Sencilla are the ListBox; the rest say no kind, and
        ' take the property's default (CheckBox): a kind of its own would build no control for an option
        ' (Ordenar_construir).
        Lista = ListBox
        Lista_Sencilla = ListBox
        Alineacion = CheckBox
        Configuracion = CheckBox
        cuadrado = CheckBox
        Formatos = CheckBox
        Importaciones = CheckBox
        Lista_Fuentes = CheckBox
        ListaCompatibleAlmacenPalabras = CheckBox
        NoFijo = CheckBox
        Pictures = CheckBox
        Separadores = CheckBox
        simple = CheckBox
        T_Payload = CheckBox
        Text = CheckBox
        Texto = CheckBox
    End Enum
    <DefaultValueAttribute(GetType(TiposLista), "0")> _
    <DescriptionAttribute("Tipo de control a usar para hacer la lista.")> _
    <CategoryAttribute("_ZalmeTro")> _
    Public Property _ARK_TipoLista As TiposLista
        Get
            Return _my_tiposeleccion
        End Get
        Set(ByVal value As TiposLista)
            _my_tiposeleccion = value
            If Me.DesignMode Then
                Me.RecreateHandle()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Starts at 0, which is CheckBox, matching the DefaultValue above.
    ''' </summary>
    Private _my_tiposeleccion As TiposLista
    ' ******************************************************************************************
    <CategoryAttribute("_ZalmeTro")> _
    <DescriptionAttribute("Si se puede seleccionar mas de un elemento.")> _
    <DefaultValueAttribute(GetType(Boolean), "True")> _
    Public Property _ARK_MultiSelect As Boolean
        Get
            Return _my_multiselect
        End Get
        Set(ByVal value As Boolean)
            _my_multiselect = value
            If Me.DesignMode Then
                Me.RecreateHandle()
            End If
        End Set
    End Property
    Private _my_multiselect As Boolean = False
    ' ******************************************************************************************
    <DescriptionAttribute("Indica si las opciones interiores se ajustan con AutoSize.")> _
    <CategoryAttribute("_ZalmeTro")> _
    <DefaultValueAttribute(GetType(Boolean), "True")> _
    Public Property _ARK_AjustarLineas As Boolean
        Get
            Return _my_ajustarlineas
        End Get
        Set(ByVal value As Boolean)
            _my_ajustarlineas = value
            If Me.DesignMode Then
                Me.RecreateHandle()
            End If
        End Set
    End Property
    Private _my_ajustarlineas As Boolean = True
    ' ******************************************************************************************
    <DescriptionAttribute("Cual es el ancho de cada opcion en caso de no ajustarse automaticamente.")> _
    <CategoryAttribute("_ZalmeTro")> _
    <DefaultValueAttribute(GetType(Integer), "100")> _
    Public Property _ARK_AnchoControles As Integer
        Get
            Return _my_anchocontroles
        End Get
        Set(ByVal value As Integer)
            _my_anchocontroles = value
            If Me.DesignMode Then
                Me.RecreateHandle()
            End If
        End Set
    End Property
    Private _my_anchocontroles As Integer = 100
    ' ******************************************************************************************
    <DescriptionAttribute("Opcion u opciones marcadas en la lista.")> _
    <DefaultValueAttribute(GetType(String), "")> _
    <CategoryAttribute("_ZalmeTro")> _
    Public Property _ARK_Valor As String
        Get
            Dim Marcada As String = Nothing

            ' no existe nunca el List de marcadas ya que existe como variable.
            Marcada = marcar_desmarcar_leer(False)
            ' Nothing here means there are no options yet, or that reading them failed. In that
            ' case the stored string is returned exactly as it was set, not upper-cased.
            If Marcada Is Nothing Then
                Marcada = _my_valor
            End If

            Return Marcada

        End Get
        Set(ByVal value As String)
            _my_valor = value
            If Me.DesignMode Then
                Me.RecreateHandle()
            End If

            ' An empty value leaves lista_Marcadas and the controls as they were. Otherwise, for
            ' example, "rojo;Azul" becomes {"ROJO","AZUL"}. These marks are applied at once to
            ' existing controls, or wait in the list for the next build when there are none. Marks
            ' are only ever added: a control that is already checked stays checked even if the new
            ' value omits it.
            If Not value = "" Then
                lista_Marcadas.Clear()
                For Each sa As String In value.Split(New Char() {";"}) ' damos por perdido lo que hubiera
                    lista_Marcadas.Add(UCase(sa))
                Next
                marcar_desmarcar_leer(True)
            End If

        End Set
    End Property
    Private _my_valor As String = ""
    ' ******************************************************************************************
    <CategoryAttribute("_ZalmeTro")> _
    <DescriptionAttribute("Directorio de los archivos o directorio del archivo XML")> _
    <DefaultValueAttribute(GetType(String), "")> _
    Public Property _ARK_Path As String
        Get
            Return _my_path
        End Get
        Set(ByVal value As String)
            _my_path = value
            If Me.DesignMode Then
                Me.RecreateHandle()
            End If

        End Set

    End Property
    Private _my_path As String = ""
    ' ******************************************************************************************
    <CategoryAttribute("_ZalmeTro")> _
    <DescriptionAttribute("Margenes de los controles internos.")> _
    <DefaultValueAttribute(GetType(Padding), "10")> _
    Public Property _ARK_padding As Padding
        Get
            Return _my_padding
        End Get
        Set(ByVal value As Padding)
            _my_padding = value
            If Me.DesignMode Then
                Me.RecreateHandle()
            End If
        End Set
    End Property
    Private _my_padding As Padding
    ' ******************************************************************************************
    Private intero As Integer = 10
    ' ******************************************************************************************
#End Region
    Sub New()
        MyBase.New()
        Try

            Me.Tag = ""
            MyBase.AutoScroll = True
            Me.FlowDirection = FlowDirection.LeftToRight
            Ocultismo_de_controles()
            _my_valor = ""

            Idioma.FuerzoClaveIdioma("IdiomaAplicacion", Nothing)

        Catch ex As Exception
            MsgBox("Error en constructor de control:" & ex.Message)
        End Try
    End Sub
#Region "FUNCIONES COMUNES"


    Private Sub Ocultismo_de_controles()
        SetStyle(ControlStyles.DoubleBuffer, False)
        SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        SetStyle(ControlStyles.ResizeRedraw, True)
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
    End Sub
    ''' <summary>
    ''' With desde_list True, the marks in lista_Marcadas are pushed onto the built controls and the
    ''' result is Nothing. With False, the controls are read and the keys of the checked or selected
    ''' options are returned, joined by ";". Any exception returns Nothing, which the _ARK_Valor
    ''' getter treats like an empty panel.
    ''' </summary>
    Private Function marcar_desmarcar_leer(ByVal desde_list As Boolean) As String
        Dim marcada As String = Nothing

        Dim tipooctrl As Opciones
        Dim chk As CheckBox
        Dim radio_master As RadioButton
        Dim i As Integer

        Try
            ' With no options there is nothing to read or mark, and the getter falls back to
            ' _my_valor.
            If listaOpciones.Count = 0 Then Return Nothing

            Me.SuspendLayout()

            For i = 0 To listaOpciones.Count - 1
                tipooctrl = listaOpciones.Item(i)

                Select Case _ARK_TipoLista
                    Case TiposLista.CheckBox, TiposLista.CheckBox_Button, TiposLista.Image_MultiSelect, TiposLista.Image_Label_MultiSelect
                        chk = tipooctrl.cont
                        ' Name was set to the option key during the build, and Text is the shown
                        ' text, or the key for image options. A match on either checks the box.
                        If desde_list Then
                            ' leer entrante
                            If lista_Marcadas.Contains(UCase(chk.Name)) Or _
                                lista_Marcadas.Contains(UCase(chk.Text)) Then
                                chk.Checked = True
                            End If
                        Else
                            If chk.Checked Then
                                ' Each hit adds ";" before the key, so three options A, B, C with
                                ' B and C checked give ";B;C" here, which the step after the loop
                                ' trims.
                                marcada = marcada & ";" & tipooctrl.key
                            End If
                        End If
                    Case TiposLista.RadioButton, TiposLista.RadioButton_button, TiposLista.Image_SingleSelect, TiposLista.Image_Label_SingleSelect
                        radio_master = tipooctrl.cont
                        If desde_list Then
                            ' leer entrante
                            If lista_Marcadas.Contains(UCase(radio_master.Name)) Or _
                                lista_Marcadas.Contains(UCase(radio_master.Text)) Then
                                ' A radio button that is checked unchecks its siblings in the same
                                ' panel. If several marks match radios, the last one in list order
                                ' ends up checked.
                                radio_master.Checked = True
                            End If
                        Else
                            If radio_master.Checked Then
                                marcada = marcada & ";" & tipooctrl.key
                            End If
                        End If
                    Case TiposLista.LabelLink
                        ' no hay marcado en eta opcion..
                    Case TiposLista.ComboBox, TiposLista.ListBox
                        ' leemos por el texto...
                        If desde_list Then ' leer
                            ' desde el archivo en el combo
                            If UCase(tipooctrl.key) = UCase(lista_Marcadas.Item(0)) Then
                                Try
                                    Dim nj As Integer = 0
                                    For nj = 0 To listaOpciones.Count - 1
                                        If listaOpciones.Item(i).key.ToUpper = lista_Marcadas.Item(0).ToUpper Then
                                            If _ARK_TipoLista = TiposLista.ListBox Then
                                                listabo.SelectedItem = listaOpciones.Item(i).text
                                            Else
                                                combo.Text = listaOpciones.Item(i).text
                                            End If

                                        End If
                                    Next
                                Catch ex As Exception
                                    Debug.Print(ex.Message)
                                End Try
                            End If
                        Else
                            ' algo no enfin porque he supuesto un esisten en un textbox.
                            ' via a mariconearlo y no pienso en el estandar de laguinda ;)  :)
                            If _ARK_TipoLista = TiposLista.ListBox Then
                                ' A ListBox or ComboBox holds one selection, so marcada is
                                ' overwritten rather than appended. If two options share a text,
                                ' the later key wins.
                                Dim v As String = UCase(tipooctrl.text)
                                If v = UCase(listabo.SelectedItem) Then marcada = tipooctrl.key

                            Else
                                If UCase(tipooctrl.text) = UCase(combo.Text) Then
                                    marcada = tipooctrl.key
                                End If
                            End If


                        End If

                End Select
            Next i
            ' ";B;C" becomes "B;C". When nothing is checked, marcada is still Nothing and "" is
            ' returned instead.
            If Not desde_list Then
                ' composicion de el nombre..
                If Not marcada Is Nothing Then
                    If (Not marcada = "") And marcada.Substring(0, 1) = ";" Then marcada = marcada.Substring(1)
                Else
                    marcada = ""
                End If
            End If
            Me.ResumeLayout()
        Catch ex As Exception
            Debug.Print("Error buscando pulsadas... " & ex.Message)
            Return Nothing
        End Try

        Return marcada
    End Function

    ''' <summary>
    ''' For a flat radio button drawn as a button, a 1-pixel border shows the checked state and no
    ''' border shows the unchecked one.
    ''' </summary>
    Private Sub Setear_radiobutton_segun_estado(ByVal radio As RadioButton)
        If radio.Appearance = Appearance.Button And radio.FlatStyle = FlatStyle.Flat Then
            If radio.Checked Then
                radio.FlatAppearance.BorderSize = 1
            Else
                radio.FlatAppearance.BorderSize = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Check-box counterpart of Setear_radiobutton_segun_estado, with the same border rule.
    ''' </summary>
    Private Sub Setear_checkbox_segun_estado(ByVal chk As CheckBox)
        If chk.Appearance = Appearance.Button And chk.FlatStyle = FlatStyle.Flat Then
            If chk.Checked Then
                chk.FlatAppearance.BorderSize = 1
            Else
                chk.FlatAppearance.BorderSize = 0
            End If
        End If
    End Sub


#End Region

#Region "FUNCION PRINCIPAL DE LA LISTA"
    ''' <summary>
    ''' Rebuilds everything from scratch. It disposes the old children, reloads entries from the
    ''' origin, optionally sorts them, creates the controls, and finally gives every non-list
    ''' control the same margin and width. Loading errors and building errors are shown in separate
    ''' message boxes, and the build goes on with whatever loaded.
    ''' </summary>
    Private Function Ordenar_construir() As Boolean
        Dim i As Integer
        Dim r_Value As Boolean = False
        ' Visible reads False while a parent is hidden, so a panel inside a hidden parent is
        ' treated as having been visible and is shown again at the end.
        Dim estabaVisible As Boolean = Me.Visible OrElse (Me.Parent IsNot Nothing AndAlso Not Me.Parent.Visible)
        Try


            ' bloqueo de refresco
            Me.SuspendLayout()
            Me.Visible = False

            Dim Opciones_Temp As Opciones = New Opciones  ' objeto a rellenar

            listaOpciones.Clear()
            ' The children are copied out before Clear so they can be disposed without changing
            ' the collection while it is being walked. With no children, the bound is -1 and the
            ' array is empty.
            Dim viejos(Me.Controls.Count - 1) As Control
            Me.Controls.CopyTo(viejos, 0)
            Me.Controls.Clear()
            For Each viejo As Control In viejos
                viejo.Dispose()
            Next

            Try
                Select Case _ARK_Origen
                    Case Origen.Archivos
                        ' Opciones is a structure, so each Add stores its own copy of
                        ' Opciones_Temp, and reusing the one variable gives eleven distinct
                        ' entries, keys 0 to 10.
                        For i = 0 To 10
                            Opciones_Temp.text = "hola_" & i
                            Opciones_Temp.key = "key_PRUEBA_LOCALBUILD_" & CType(i, String)

                            Opciones_Temp.selected = False
                            listaOpciones.Add(i, Opciones_Temp)  ' la clave del diccionario es numerica entonces la clave interna..
                        Next
                    Case Origen.XML

                    Case Origen.RegistroW

                        Dim miRegistro As New RegWin(True)
                        Dim Valores As Object
                        Dim mivalor As Object
                        Dim fila As String

                        ' The call receives _ARK_Path and whether registry keys should be listed
                        ' instead of values. The items are read late-bound through text, key and
                        ' name.
                        Valores = miRegistro.Leo_lista_valores(_ARK_Path, False, Nothing, True, _ARK_UsarClavesRegistro)

                        If Not Valores Is Nothing Then
                            For Each mivalor In Valores
                                Opciones_Temp.text = mivalor.text.ToString.Replace(S_ElimPartesSuffix, "").Replace("¬", "")
                                ' An item with an empty key uses its name. For example, text
                                ' "Rojo^" with key "" and name "c¬1" becomes text "Rojo" and key
                                ' "c1".
                                fila = mivalor.key
                                If fila = "" Then fila = mivalor.name
                                fila = fila.ToString.Replace(S_ElimPartesSuffix, "").Replace("¬", "")
                                Opciones_Temp.key = fila  '? deberiamos hacer esto !!!

                                ' i is still 0 here, since the Archivos loop did not run, so
                                ' registry entries are numbered from 0 like every other source.
                                listaOpciones.Add(i, Opciones_Temp)

                                i += 1
                            Next
                        End If

                End Select
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

            ' The sort key is text, "^", key, so options sort by text first. For example,
            ' "beta^k1" and "alfa^k2" come out as alfa, then beta, and are renumbered 0, 1.
            If _ARK_Ordenar Then
                Try
                    Dim Opciones_Temp_sorted As SortedDictionary(Of String, Opciones) = New SortedDictionary(Of String, Opciones)
                    For i = 0 To listaOpciones.Count - 1
                        Opciones_Temp = listaOpciones.Item(i)
                        ' A repeated text and key makes Add throw before listaOpciones is cleared,
                        ' so the list stays in its load order.
                        Opciones_Temp_sorted.Add(Opciones_Temp.text & "^" & Opciones_Temp.key, Opciones_Temp)
                    Next

                    listaOpciones.Clear()
                    i = 0
                    Dim uheym As String
                    For Each uheym In Opciones_Temp_sorted.Keys
                        Opciones_Temp = Opciones_Temp_sorted.Item(uheym)
                        listaOpciones.Add(i, Opciones_Temp)
                        i += 1

                    Next

                Catch ex As Exception

                    Debug.Print(ex.Message)
                End Try
            End If

            Dim largo_maximo As Integer = 0
            Dim es_combo As Boolean = False

            Try
                ' The combo box is sized once from the panel's size at build time, minus 3 pixels,
                ' and every option goes into it as a text item.
                If _ARK_TipoLista = TiposLista.ComboBox Then
                    combo = New ComboBox
                    With combo
                        .Top = 0
                        .Left = 0
                        .Width = Me.Width - 3
                        .Height = Me.Height - 3
                        Me.Controls.Add(Me.combo)
                        .Visible = True

                        ' quitamos habilidades para las leches muchas..
                        Me.AutoScroll = False


                        ' control de color- parecido a intento de _ARK_color
                        Try
                            .ForeColor = Me.ForeColor
                        Catch ex As Exception
                            Debug.Print(ex.Message)
                        End Try

                    End With
                End If

                ' The ListBox path mirrors the ComboBox one: a single control fills the panel and
                ' holds every option text.
                If _ARK_TipoLista = TiposLista.ListBox Then
                    listabo = New ListBox
                    With listabo
                        .Top = 0
                        .Left = 0
                        .Width = Me.Width - 3
                        .Height = Me.Height - 3
                        Me.Controls.Add(Me.listabo)
                        .Visible = True
                        Me.AutoScroll = False

                        ' control de color- parecido a intento de _ARK_color
                        Try
                            .ForeColor = Me.ForeColor
                        Catch ex As Exception
                            Debug.Print(ex.Message)
                        End Try

                    End With
                End If

                Dim Anchura_Maxima As Single = 0
                For i = 0 To listaOpciones.Count - 1
                    Opciones_Temp = listaOpciones.Item(i)
                    Select Case _ARK_TipoLista
                        Case TiposLista.CheckBox, TiposLista.CheckBox_Button, TiposLista.Image_MultiSelect, TiposLista.Image_Label_MultiSelect
                            ' crear control ajustando y seteando en su sitio los valores introducidos y leidos
                            Dim Chk As CheckBox = Nothing

                            ' Each check box is stored in the entry's cont so that later steps and
                            ' marcar_desmarcar_leer can reach it.
                            Opciones_Temp.cont = New CheckBox
                            Chk = Opciones_Temp.cont
                            Chk.Text = Opciones_Temp.text

                            If _ARK_TipoLista = TiposLista.CheckBox_Button Or _
                                    _ARK_TipoLista = TiposLista.Image_MultiSelect Or _
                                _ARK_TipoLista = TiposLista.Image_Label_MultiSelect Then
                                Chk.Appearance = Appearance.Button
                            End If


                            ' Without AjustarLineas the control keeps the fixed width set later
                            ' and shows an ellipsis when the text does not fit; with it, the
                            ' control sizes to its text.
                            If Not _ARK_AjustarLineas Then
                                ' realmente no deberia haber problema. dijo el burro despistado.
                                Chk.AutoEllipsis = True
                            Else
                                ' ajustamos a...
                                Chk.AutoSize = True
                            End If

                            ' Initial marks are matched by key here, whereas marcar_desmarcar_leer
                            ' matches by control Name or Text.
                            If lista_Marcadas.Contains(UCase(Opciones_Temp.key)) Then
                                Chk.Checked = True
                            End If

                            If _ARK_TipoLista = TiposLista.Image_MultiSelect Or _ARK_TipoLista = TiposLista.Image_Label_MultiSelect Then
                                With Chk

                                    ' Image kinds require _ARK_ImageList to be set. A Nothing list
                                    ' throws inside the surrounding Try, which reports it in a
                                    ' message box and builds no further options. An option without
                                    ' a matching image keeps its text.
                                    If _ARK_ImageList.Images.ContainsKey(Opciones_Temp.key) Then
                                        .FlatStyle = FlatStyle.Flat
                                        .FlatAppearance.BorderSize = 0

                                        ' trozo per ver aspecto.
                                        .FlatAppearance.CheckedBackColor = Color.AliceBlue

                                        ' recogemos la imagen y la colocamos..
                                        .Image = _ARK_ImageList.Images(Opciones_Temp.key)

                                        ' fijamos tamaño a dicho del de la imagen..
                                        .Width = .Image.Width
                                        .Height = .Image.Height

                                        ' le ponemos el texto la key, ya eliminamos el texto..lo hacemos en la vista y no en el array. de momento..
                                        .Text = Opciones_Temp.key 'pues si...

                                    Else
                                        ' default..
                                        .Text = Opciones_Temp.text

                                    End If

                                    ' The label variant puts the option text back beside the image
                                    ' and lets the control size itself to both.
                                    If _ARK_TipoLista = TiposLista.Image_Label_MultiSelect Then
                                        ' separa texto de imagen. añade texto
                                        'tema alineamiento )
                                        .ImageAlign = ContentAlignment.MiddleLeft
                                        .TextAlign = ContentAlignment.MiddleRight
                                        .Text = Opciones_Temp.text
                                        'rEALMENTE SE COMPRIME TODO, al margen de que lo recomolono...
                                        .AutoSize = True
                                    End If
                                End With

                            End If
                        Case TiposLista.RadioButton, TiposLista.RadioButton_button, TiposLista.Image_SingleSelect, TiposLista.Image_Label_SingleSelect
                            ' crear control ajustando y seteando en su sitio los valores introducidos y leidos
                            Opciones_Temp.cont = New RadioButton
                            ' Radios stay hidden until the final loop sets their margin and width,
                            ' then show. Single selection comes from radio buttons sharing one
                            ' parent.
                            Opciones_Temp.cont.Visible = False
                            Dim radio As RadioButton = Opciones_Temp.cont
                            With radio
                                .AutoEllipsis = True 'realmente no deberia haber problema. dijo el burro despistado.
                                .Text = Opciones_Temp.text
                                If lista_Marcadas.Contains(UCase(Opciones_Temp.key)) Then
                                    .Checked = True
                                End If
                            End With

                            If _ARK_TipoLista = TiposLista.RadioButton_button Or _
                                _ARK_TipoLista = TiposLista.Image_SingleSelect Or _
                                _ARK_TipoLista = TiposLista.Image_Label_SingleSelect Then
                                radio.Appearance = Appearance.Button
                            End If

                            If _ARK_TipoLista = TiposLista.Image_SingleSelect Or _
                                _ARK_TipoLista = TiposLista.Image_Label_SingleSelect Then
                                With radio

                                    ' Same image rule as the check boxes, but a checked radio
                                    ' shows Coral behind the image.
                                    If _ARK_ImageList.Images.ContainsKey(Opciones_Temp.key) Then
                                        .FlatStyle = FlatStyle.Flat
                                        .FlatAppearance.BorderSize = 0

                                        .FlatAppearance.CheckedBackColor = Color.Coral  ' color activo de radios con imagenes.

                                        ' alineaciones
                                        .TextImageRelation = TextImageRelation.ImageBeforeText
                                        .ImageAlign = ContentAlignment.MiddleLeft

                                        ' recogemos la imagen y la colocamos..
                                        .Image = _ARK_ImageList.Images(Opciones_Temp.key)

                                        ' fijamos tamaño a dicho del de la imagen..
                                        .Width = .Image.Width
                                        .Height = .Image.Height
                                        ' le ponemos el texto la key, ya eliminamos el texto..lo hacemos en la vista y no en el array. de momento..
                                        .Text = Opciones_Temp.key

                                    Else
                                        ' default..
                                        .Text = Opciones_Temp.text

                                    End If

                                    If _ARK_TipoLista = TiposLista.Image_Label_SingleSelect Then
                                        ' separa texto de imagen. añade texto

                                        'tema alineamiento )
                                        .ImageAlign = ContentAlignment.MiddleLeft
                                        .TextAlign = ContentAlignment.MiddleRight

                                        .Text = Opciones_Temp.text
                                        'rEALMENTE SE COMPRIME TODO, al margen de que lo recomolono...
                                        .AutoSize = True
                                    End If

                                End With
                            End If
                        Case TiposLista.LabelLink
                            ' Link labels are never marked or preselected; they only report clicks
                            ' through handler.
                            Opciones_Temp.cont = New LinkLabel
                            Dim link As LinkLabel = Opciones_Temp.cont
                            link.Text = Opciones_Temp.text '' esto hay que modificarlo en el grueso del sistema. al poner los objetos.

                            ' ajustar a lo largo, con o sin puntos suspensivos no importa
                            If Not _ARK_AjustarLineas Then
                                link.AutoEllipsis = True 'realmente no deberia haber problema. dijo el burro despistado.
                            Else
                                ' ajustamos a...
                                link.AutoSize = True
                            End If

                        Case TiposLista.ComboBox
                            ' All entries share the one combo box, and es_combo stays True so the
                            ' per-control naming, handler and width steps below are skipped. cont
                            ' is not written back into listaOpciones for this kind.
                            Opciones_Temp.cont = Me.combo            ' creado_previamente..
                            Me.combo.Items.Add(Opciones_Temp.text)

                            If lista_Marcadas.Contains(UCase(Opciones_Temp.key)) Then
                                combo.Text = Opciones_Temp.text
                            End If
                            es_combo = True ' obligatorio..
                        Case TiposLista.ListBox
                            ' Like the combo branch, the entries share the one ListBox and skip
                            ' the per-control steps.
                            Opciones_Temp.cont = Me.listabo            ' creado_previamente..

                            listabo.Items.Add(Opciones_Temp.text)
                            If lista_Marcadas.Contains(UCase(Opciones_Temp.key)) Then
                                listabo.SelectedItem = Opciones_Temp.text
                            End If
                            es_combo = True ' obligatorio..
                    End Select
                    If Not es_combo Then
                        ' Naming the control after the key is what lets marcar_desmarcar_leer
                        ' match marks through chk.Name.
                        Opciones_Temp.cont.Name = Opciones_Temp.key
                        AddHandler Opciones_Temp.cont.MouseUp, AddressOf handler

                        Me.Controls.Add(Opciones_Temp.cont)
                        ' The write-back is required because Opciones_Temp is a copy of the entry.
                        ' Without it, cont would stay Nothing in listaOpciones and later lookups
                        ' would find no control.
                        listaOpciones.Item(i) = Opciones_Temp

                        If Not _ARK_AjustarLineas Then
                            ' Widths come from _ARK_AnchoControles when not auto-sizing. Otherwise
                            ' the widest preferred width wins: for preferred widths 60, 85 and 72,
                            ' largo_maximo ends at 85.
                            largo_maximo = _ARK_AnchoControles
                        Else
                            ' tamaño preferido del control para sacar el ancho maximo
                            Dim midime As Size = Opciones_Temp.cont.PreferredSize
                            If midime.Width > largo_maximo Then largo_maximo = midime.Width
                        End If
                    End If
                Next i
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

            If Not es_combo Then
                ' ahora leemos
                For i = 0 To listaOpciones.Count - 1
                    Opciones_Temp = listaOpciones.Item(i)
                    With Opciones_Temp.cont
                        .Margin = _ARK_padding
                        .Width = largo_maximo
                        .Visible = True
                    End With
                Next
            End If

        Catch ex As Exception
            MsgBox("Error construyendo lista: " & ex.Message)
        Finally
            ' Runs even after an error, so layout resumes and the earlier visibility is restored
            ' in every case.
            Me.ResumeLayout()
            Me.Visible = estabaVisible
        End Try
        Return r_Value
    End Function


#End Region
#Region "Eventos QUE SI GUSTA A TODO EL MUNDO, LES ALEGRA EL DIA :)   )"


    ''' <summary>
    ''' Only the panel's own mouse moves reach this handler. While data comes from several sources
    ''' it creates the tooltip once and asks Utilidades.Dialogos to show the notice for the panel.
    ''' </summary>
    Private Sub handleraux(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseMove
        Dim ControlactivoTT As Control = CType(sender, Control)

        If _ARK_Varias_Fuentes Then
            Dim oDialogos As New Utilidades.Dialogos
            If aTooltip Is Nothing Then
                aTooltip = New ToolTip
            End If
            oDialogos.ColocoGloboVariasFuentes(ControlactivoTT, aTooltip, _
                                        Idioma.msg(1, "Datos tomados de varios"))
        End If
    End Sub

    ''' <summary>
    ''' This handler handles the panel's MouseUp, and AddHandler in Ordenar_construir also attaches
    ''' it to every option control, so sender may be either. A ComboBox reports through
    ''' SeleccionCambiada instead.
    ''' </summary>
    Private Sub handler(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseUp
        If _ARK_TipoLista = TiposLista.ComboBox Then
            Exit Sub
        End If
        Dim i As Integer
        Dim controlactivo As Object

        Try

            ' The first click after multi-source data clears that state through the property
            ' setter and removes its tooltips.
            If _ARK_Varias_Fuentes Then
                _ARK_Varias_Fuentes = False
                If aTooltip IsNot Nothing Then aTooltip.RemoveAll()
            End If

            OpcionPulsada_Anterior = Nothing
            ' The option is found by comparing its control's Text with the sender's Text, ignoring
            ' case. When two controls share a text, the last one matched supplies the key.
            For i = 0 To listaOpciones.Count - 1
                controlactivo = listaOpciones.Item(i)

                ' CHECKEAMOS EL SITIO.
                If Not controlactivo.cont Is Nothing Then
                    If UCase(controlactivo.cont.Text) = UCase(sender.Text) Then
                        OpcionPulsada_Anterior = controlactivo.key
                    End If
                End If
            Next


            ' llamada a menu contextual de la cosa. o mensaje simplemente.
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If Me._ARK_PuedoBorrar Then
                    Me.Menu.Items.Clear()
                    Me.MenuEliminar = Me.Menu.Items.Add(Idioma.msg(2, "Borrar item actual"))
                    Dim PosicionLocalizada As Point
                    PosicionLocalizada = New Point
                    ' The cursor position is kept in screen coordinates for Menumenta, and
                    ' converted to client coordinates only to place the menu.
                    Me.PosicionFoco = Cursor.Position
                    ' convertimos...
                    PosicionLocalizada = Me.PointToClient(PosicionFoco)
                    Menu.Show(Me, PosicionLocalizada.X, PosicionLocalizada.Y)
                End If

            Else
                ' The event carries the single clicked key, or Nothing when no option matched. The
                ' full set of marks must still be read through _ARK_Valor.
                RaiseEvent OpcionMarcada(OpcionPulsada_Anterior)
            End If


        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Sub
    Private Sub MarcoLaOpcion(ByVal sender As Object, e As System.EventArgs) Handles combo.DropDown
        ' cosas de acceso al endo stro...
    End Sub
    ''' <summary>
    ''' For a ListBox, Text returns the selected item's text. The option with that text supplies the
    ''' key that goes out through OpcionMarcada.
    ''' </summary>
    Private Sub SeleccionCambiada(ByVal sender As Object, ByVal e As System.EventArgs) Handles listabo.SelectedIndexChanged, combo.SelectedIndexChanged  '' extraviada un dia...

        Try
            Dim i As Integer
            OpcionPulsada_Anterior = Nothing
            For i = 0 To listaOpciones.Count - 1
                Dim controlactivo As Object = listaOpciones.Item(i)

                If UCase(CType(controlactivo, Object).text) = UCase(CType(sender, Object).text) Then
                    OpcionPulsada_Anterior = CType(controlactivo, Object).key
                End If
            Next

        Catch ex As Exception
            MsgBox("Error al seleccionar opcion:" & ex.Message)
        End Try
        ' The event is raised even after an error, with Nothing when no option text matched.
        RaiseEvent OpcionMarcada(OpcionPulsada_Anterior)

    End Sub
    ''' <summary>
    ''' Cuando seleccionamos eliminar opcion...
    ''' </summary>
    ''' <param name="sender">the Menu</param>
    ''' <param name="e">Nothing</param>
    ''' <remarks></remarks>
    Private Sub Menumenta(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuEliminar.Click
        ' Finds the option whose on-screen area holds the right-click position and, after a Yes,
        ' raises OpcionEliminada with its text and key. Nothing is removed here: the list and the
        ' controls change only when Ordenar_construir runs again, for example through refresh.
        Dim i As Integer

        Dim controlactivo As Opciones
        Dim resul As MsgBoxResult

        ' apropiamos del punto en cuestion  vienen dados desde el menu
        Dim Posiciono As Point = New Point(Me.PosicionFoco) ' esto lo define justo al pulsar en el menu
        Dim elControl As Control
        Dim rect As Rectangle

        ' sustituido for
        For i = 0 To listaOpciones.Count - 1
            controlactivo = listaOpciones.Item(i)
            elControl = controlactivo.cont
            ' no llevan marcada pero las redefinimos..
            rect = elControl.RectangleToScreen(elControl.DisplayRectangle)
            If rect.Contains(Posiciono.X, Posiciono.Y) Then
                ' click dentro del el area del opcionx...
                resul = MsgBox(Idioma.msg(3, "Realmente desea borrar opcion? "), vbYesNoCancel, Idioma.msg(4, "Borrado de opcion"))
                ' No or Cancel leaves the loop running, so a later option under the same point
                ' could still be offered. Yes stops after one event.
                If resul = vbYes Then
                    RaiseEvent OpcionEliminada(controlactivo.text, listaOpciones.Item(i).key)
                    Exit For
                End If
            End If

        Next

    End Sub
#End Region

    ''' <summary>
    ''' A structure, so every assignment copies it. Code that changes an entry taken from
    ''' listaOpciones must store it back into the dictionary.
    ''' </summary>
    Public Structure Opciones
        Public text As String
        Public valor As String
        Public imagen As Image
        Public key As String
        Public selected As Boolean
        ''' <summary>
        ''' Holds the control shown for the entry: its own check box, radio button or link label, or
        ''' the shared combo box or list box.
        ''' </summary>
        Public cont As Control
    End Structure

End Class
