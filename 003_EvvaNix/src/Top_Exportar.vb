' Edits a list of export columns kept in the RegWin store: each numbered element has a label, an
' export value chosen from the entries under DirectorioValores, and a checkbox for whether it is
' exported. The constructor builds the list columns and the ValoresExportar dictionary that maps
' stored keys to display texts. Shown and every option handler call activar_controles to enable or
' show panels from the marked options. Leer_Dir_Ficheros fills the list from a store directory,
' turning keys into texts and checking the elements named in ColumnasMarcadas.
' Escribir_Dir_Ficheros does the reverse and rebuilds ColumnasMarcadas. Both use
' DirectorioExportar unless an Almacen1 event passes another path.
Imports EvteTro
Partial Public Class Top_Exportar

    ''' <summary>
    ''' Maps an entry path under DirectorioValores (the value stored as VALOR_A_EXPORTAR) to its
    ''' display text; Leer_Dir_Ficheros looks up key to text and Escribir_Dir_Ficheros searches text
    ''' to key.
    ''' </summary>
    Dim ValoresExportar As Dictionary(Of String, String)
    Public BarraSuperior As BarraSuperior
    ''' <summary>
    ''' Default store directory for reading and writing, used on Shown and on Aceptar when no path
    ''' is passed.
    ''' </summary>
    Dim DirectorioExportar As String = "Exportar"
    Dim DirectorioValores As String = "RESPALDO.DIRECTORIO.NUEVO"


    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        'Cargamos idiomas
        Dim m_dirDialogo As String = "Exportacion"

        Idiomas1.CaminoDialogo = m_dirDialogo
        BarraSuperior = New BarraSuperior(Me, m_dirDialogo, EvteTro.BarraSuperior.tipoForm.Normal, Nothing, True, True, Nothing)
        Almacen1.BarraSuperior = BarraSuperior

        ''''''''''''CUADRO DE MANDO''''''''''''''

        With Columnas
            ' Column widths are in hundredths of the list width, e.g. a width of 800 gives ancho 8
            ' and columns of 120, 400 and 440 pixels.
            Dim ancho As Integer = CInt(.Width / 100)
            .Columns.Add("ELEMENTO", CInt(ancho * 15))
            .Columns.Add(Idiomas1.msg(5, "ETIQUETA"), CInt(ancho * 50))
            .Columns.Add(Idiomas1.msg(6, "VALOR"), CInt(ancho * 55))

            ' Rows can't be added or removed by hand; they come only from Leer_Dir_Ficheros, and
            ' the checkboxes mark which elements are exported.
            .CrearRegistro = False
            .EliminarRegistro = False
            .CheckBoxes = True
        End With

        'Cargamos las razones

        ValoresExportar = New Dictionary(Of String, String)
        Dim rr As RegWin = New RegWin(True)
        For Each elem In rr.Leo_lista_valores(DirectorioValores, False, False, True, False)
            Dim s1 As String = elem.texto
            Dim s2 As String = elem.path

            ' The path is the key because that is what Escribir_Dir_Ficheros stores;
            ' Dictionary.Add throws if two entries share a path.
            ValoresExportar.Add(s2, s1)

        Next


    End Sub


#Region "propiedades_componentes"

    Private Sub Formulario_Load(ByVal e As System.Object, ByVal o As System.EventArgs)

    End Sub

    Private Sub Top_Exportar_Load(ByVal e As System.Object, ByVal o As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Controls are enabled from the current options before the list is filled from
    ''' DirectorioExportar.
    ''' </summary>
    Private Sub Top_Exportar_Shown(ByVal e As System.Object, ByVal o As System.EventArgs) Handles MyBase.Shown
        activar_controles()
        Leer_Dir_Ficheros()
    End Sub

    Private Sub BarraEstado1_BotonPinchado(ByVal e As BarraSuperior.BotonMarcado) Handles BarraEstado1.BotonPinchado
        ' Only Aceptar saves to DirectorioExportar; the window is closed for every button.
        If e = EvteTro.BarraSuperior.BotonMarcado.Aceptar Then
            Escribir_Dir_Ficheros()
        End If
        BarraSuperior.CerrarVentana(e, False, "")
    End Sub

    Private Sub Examinar_Click(ByVal e As System.Object, ByVal o As System.EventArgs) Handles Examinar.Click

        Dim dialogo As New OpenFileDialog
        With dialogo
            .Title = Idiomas1.msg(1, "Exportar Archivo")
            .Filter = Idiomas1.msg(2, "Archivo CSV (*.csv)|*.csv")
            .InitialDirectory = Application.StartupPath
            .AddExtension = True
            ' CheckFileExists False lets the user type a name that doesn't exist yet; only the
            ' path is taken, and no file is opened here.
            .CheckFileExists = False

            .DefaultExt = ""
            If .ShowDialog = DialogResult.OK Then

                NombreArchivo.Text = .FileName

            End If

        End With

    End Sub

#End Region

#Region "Activacion_controles"

    ''' <summary>
    ''' Each option group re-runs activar_controles so the panels always follow the current marks.
    ''' </summary>
    Private Sub Destino_OpcionMarcada(ByVal nn As String) Handles Destino.OpcionMarcada
        activar_controles()
    End Sub

    Private Sub Entidades_OpcionMarcada(ByVal nn As String) Handles Entidades.OpcionMarcada
        activar_controles()
    End Sub

    Private Sub Identificar_OpcionMarcada(ByVal nn As String) Handles Identificar.OpcionMarcada
        activar_controles()
    End Sub

    Private Sub Recuadro_OpcionMarcada(ByVal nn As String) Handles Recuadro.OpcionMarcada
        activar_controles()
    End Sub

    Private Sub FormaPosicion_OpcionMarcada(ByVal nn As String) Handles FormaPosicion.OpcionMarcada
        activar_controles()
    End Sub
    '
    Private Sub Remarcar_OpcionMarcada(ByVal nn As String) Handles Remarcar.OpcionMarcada
        activar_controles()
    End Sub

#End Region

#Region "propiedades del cuadro de mando"

    Private Sub SelBloque_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelBloque.Click
        Dim dialogo As New OpenFileDialog
        With dialogo
            .Title = Idiomas1.msg(3, "Exportar Archivo EXCEL")
            .Filter = Idiomas1.msg(4, "Access (*.accdb)|*.accdb")
            .InitialDirectory = Application.StartupPath
            .AddExtension = True
            .CheckFileExists = False

            .DefaultExt = "mdb"
            If .ShowDialog = DialogResult.OK Then

                ' The chosen path replaces BloqueRemarcar's text, which activar_controles then
                ' keeps because it is no longer empty.
                BloqueRemarcar.Text = .FileName

            End If

        End With


    End Sub

    '1º importamos lo que hay en almacen local

    Private Sub Almacen1_ItemSeleccionado(ByVal e As String) Handles Almacen1.ItemSeleccionado

        ' The selected item's path is read instead of DirectorioExportar, then the panels are
        ' refreshed.
        Leer_Dir_Ficheros(e)
        activar_controles()


    End Sub


    Private Sub Almacen1_ItemSalvado(ByVal e As String) Handles Almacen1.ItemSalvado

        ' Saves the current list to the saved item's path instead of DirectorioExportar.
        Escribir_Dir_Ficheros(e)

    End Sub

#End Region


#Region "Leer, Escribir, Borrar"

#Region "Borrar"



#End Region

#Region "SubRutinas"

    Private Sub activar_controles()

        PanelArchivo.Enabled = Destino._ARK_Valor.Contains("Directorio")
        ' Contains matches substrings, so any value holding "Directorio\CLAVE", the two longer
        ' paths included, enables this panel.
        PanelFormaPuntos.Enabled = Entidades._ARK_Valor.Contains("Directorio\CLAVE") Or Entidades._ARK_Valor.Contains("Directorio\CLAVE\SUB_CLAVE") Or Entidades._ARK_Valor.Contains("Directorio\CLAVE\SUB_CLAVE\ATRIBUTO")
        PanelRotular.Enabled = Identificar._ARK_Valor.Contains("Directorio\CLAVE\SUB_CLAVE\ATRIBUTO")
        ' The two position panels are shown independently; a value holding neither string hides
        ' both.
        PanelposicionAuto.Visible = FormaPosicion._ARK_Valor.Contains("TRADICIONAL")
        PanelPosicionManual.Visible = FormaPosicion._ARK_Valor.Contains("SOLO_COORDENADAS")
        PanelBloque.Enabled = Remarcar._ARK_Valor.Contains("Directorio\CLAVE\SUB_CLAVE\ATRIBUTO")

        ' This runs on every option change and on Shown. While this option is marked, an empty
        ' BloqueRemarcar becomes "2"; a chosen file stays.
        If Remarcar._ARK_Valor.Contains("Directorio\CLAVE\SUB_CLAVE\ATRIBUTO") Then
            If BloqueRemarcar.Text = "" Then BloqueRemarcar.Text = "2"
            PanelBloque.Enabled = True
        End If


    End Sub

    Private Sub Leer_Dir_Ficheros(Optional ByVal m_dir As String = Nothing)
        ' Nothing selects DirectorioExportar.
        Dim m_dirSelec As String = IIf(m_dir Is Nothing, DirectorioExportar, m_dir)

        ''Leemos las lineas que hay en el directorio

        ''1ª linea ya existe no hace falta,excepto primera.. vamos a comprobar

        Dim m_cont As Integer = 1
        Dim regGeneral = New RegWin(True)
        ' Read before the list is cleared; it holds names such as ",Elemento_1,Elemento_3" as
        ' written by Escribir_Dir_Ficheros.
        Dim texto_existe As String = ColumnasMarcadas.Text 'almacenamos el texto en un string separado por comas para luego dividirlo    
        '''aqui comprobamos q no hay ninguno
        Columnas.Items.Clear()

        ' Rows are numbered from 1 in the order the subkeys are returned.
        For Each Subclave In regGeneral.Leo_lista_valores(m_dirSelec, False, False, True, True)
            Dim Nombre As String = Subclave.texto
            Dim dato1 As String = regGeneral.Leer_Valor(m_dirSelec & "\" & Nombre, "ETIQUETA", False, False)
            Dim dato2 As String = regGeneral.Leer_Valor(m_dirSelec & "\" & Nombre, "VALOR_A_EXPORTAR", False, False)
            Dim cad = Columnas.Items.Add("", CStr(m_cont))

            ' A stored value that is not a key of ValoresExportar (text that Escribir_Dir_Ficheros
            ' stored as is) is shown as it is.
            If ValoresExportar.ContainsKey(dato2) Then dato2 = ValoresExportar(dato2)

            With cad.SubItems
                Dim k As Propiedades.CadaItem.CadaSubItem = .Add(dato1, Propiedades.CadaItem.CadaSubItem.TipoItem.Texto, Propiedades.CadaItem.CadaSubItem.Origen.Registro, Nothing, False, Nothing, Nothing)
                ' The export value is a list cell whose choices are read from DirectorioValores,
                ' so its text must match a ValoresExportar text to map back to a key on save.
                k = .Add(dato2, Propiedades.CadaItem.CadaSubItem.TipoItem.Lista, Propiedades.CadaItem.CadaSubItem.Origen.Registro, Nothing, False, Nothing, Nothing)

                With k
                    ._ARK_LosDatos._ARK_Origen = Propiedades.CadaItem.CadaSubItem.Origen.Registro
                    ._ARK_LosDatos._ARK_Path = DirectorioValores
                    ._ARK_LosDatos._ARK_LeerClaves = False
                End With
            End With

            'Activamos los que esten guardados
            If (texto_existe & ",").ToUpper.Contains("," & Nombre.ToUpper & ",") Then
                cad.Checked = True
            End If

            m_cont += 1
        Next

    End Sub

    Private Sub Escribir_Dir_Ficheros(Optional ByVal m_dir As String = Nothing)

        Dim m_dirSelec As String = IIf(m_dir Is Nothing, DirectorioExportar, m_dir)
        Dim texto_marcados As String = ""

        Dim m_cont As Integer = 1
        Dim regGeneral = New RegWin(True)
        ' Subkeys are named by list position, Elemento_1 to Elemento_N, whatever names the rows
        ' were read under, and ColumnasMarcadas uses the same names.
        For Each Elem As EvteTro.Propiedades.CadaItem In Columnas.Items

            Dim m_marcado As Boolean = Elem.Checked
            Dim m_elemento As String
            Dim m_valor As String
            ''''buscamos sus valores
            m_elemento = Elem.SubItems(0).Text
            m_valor = Elem.SubItems(1).Text
            regGeneral.Escribir_Valor(m_dirSelec & "\Elemento_" & CStr(m_cont), "ETIQUETA", m_elemento, False, False, True)


            'busco el verdadero elemento

            For Each k As String In ValoresExportar.Keys
                Dim j As String = ValoresExportar(k)

                If j.ToUpper = m_valor.ToUpper Then m_valor = k

            Next

            regGeneral.Escribir_Valor(m_dirSelec & "\Elemento_" & CStr(m_cont), "VALOR_A_EXPORTAR", m_valor, False, False, True)

            ' Each checked row adds ",Elemento_n", giving a leading comma, e.g. rows 1 and 3 give
            ' ",Elemento_1,Elemento_3".
            If m_marcado Then texto_marcados &= ",Elemento_" & CStr(m_cont)

            m_cont += 1
        Next

        ' Set only after every row is written, replacing the previous checked list.
        ColumnasMarcadas.Text = texto_marcados


    End Sub


#End Region

#End Region

End Class
