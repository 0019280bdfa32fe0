Imports System
Imports System.Collections.Generic

Imports System.Windows.Forms
Imports System.IO
Imports System.Collections
Imports System.Collections.ObjectModel

Imports Autodesk.AutoCAD.Runtime
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.Geometry
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.Colors
Imports Autodesk.AutoCAD.GraphicsInterface
Imports Autodesk.AutoCAD.EditorInput
Imports CadApp = Autodesk.AutoCAD.ApplicationServices.Application

Imports Microsoft.VisualBasic



Imports EvteTro
Imports EvteTro.RegWin

Public Class Form_CAD_Tiempos

#Region "DECLARACIONES"
    ''' <summary>
    ''' Set in the constructor; Examinar_Location and mCancelar call it without checking, so it must
    ''' exist before either runs.
    ''' </summary>
    Public BarraSuperior As BarraSuperior
    ''' <summary>
    ''' Shown in both total columns when a file has no time properties.
    ''' </summary>
    Private _DatoVacio_ As String = "--/--"
    ''' <summary>
    ''' The same key is given to Idiomas1 and BarraSuperior, and mCancelar writes the Activo state
    ''' under EnvioDocumentos below it.
    ''' </summary>
    Private _EscrituraRegistro_ As String = "Software\CALDATO_Soft\CadCalendar"

#End Region

#Region "INICIALIZACIONES"
    ''' <summary>
    ''' Inicializamos el formulario; inicializamos la barra superior
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Exceptions are swallowed here, so a failure leaves BarraSuperior as Nothing.
        Try
            Idiomas1.CaminoDialogo = _EscrituraRegistro_

            ' Iniciamos la barra superior pasándole el formulario y el tipo de formulario a mostrar
            BarraSuperior = New BarraSuperior(Me, _EscrituraRegistro_, EvteTro.BarraSuperior.tipoForm.MultiplesDocumentos, Nothing, True, True, Nothing)

        Catch axx As Autodesk.AutoCAD.Runtime.Exception
        Catch ax As AccessViolationException
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' Inicializamos el formulario: redimensionamos el ListView; actualizamos el listado de ficheros; activamos el grupo según la casilla Activo
    ''' </summary>
    ''' <param name="e">No se utiliza</param>
    ''' <param name="o">No se utiliza</param>
    ''' <remarks></remarks>
    Private Sub ConfiguracionInicial(e As Object, o As EventArgs) Handles MyBase.Shown
        ' The order matters: the columns must exist before ActualizarListado adds subitems, and
        ' ResizeColumnas needs the rows already loaded.
        Try
            ' Redimensionamos el ListView 
            Redimension_ListView()

            ' Actualizamos el listado de ficheros del proyecto
            ActualizarListado()

            ' Ajustamos las columnas del ListView
            Dim _util As New Utilidades.Dialogos
            _util.ResizeColumnas(ListView1, Nothing)

            ' Activamos o desactivamos el grupo según la casilla Activo
            AAsingna()

        Catch axx As Autodesk.AutoCAD.Runtime.Exception
        Catch ax As AccessViolationException
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Activamos o desactivamos el grupo de controles según la casilla Activo
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AAsingna()
        GrupoActivo.Enabled = Activo.Checked
    End Sub
#End Region

#Region ""

    ''' <summary>
    ''' Redimensión de las columnas del ListView según su ancho
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Redimension_ListView()

        Dim _1tab As Integer
        With ListView1
            ' Descripción de cada columna
            _1tab = CInt(.Width / 100)
            ' Clearing first lets this run again without adding duplicate columns.
            .Columns.Clear()

            .Columns.Add("Nombre proyecto", _1tab * 40)
            .Columns.Add("Tiempo ficha", _1tab * 30)
            .Columns.Add("Tiempo registros de dibujo", _1tab * 30)

        End With

    End Sub


    ''' <summary>
    ''' Al pulsar en el botón Examinar, permitimos obtener el directorio en el que se buscarán los archivos *.dwg a cuyos tiempos queramos acceder
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Examinar_Location(e As Object, o As EventArgs) Handles Examinar.Click

        Dim _logBrowserFolder As New FolderBrowserDialog
        With _logBrowserFolder
            ' Falls back to the application folder only when Text is Nothing; an empty text is
            ' passed through unchanged.
            Dim _path As String = CStr(IIf(Directorio.Text Is Nothing, My.Application.Info.DirectoryPath, Directorio.Text))

            .SelectedPath = _path

            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                Directorio.Text = .SelectedPath
                ' Actualizamos el listado de ficheros del proyecto
                Me.BarraSuperior.CambioParametro("Directorio", Directorio.Text)
                ActualizarListado()
            End If
        End With
        _logBrowserFolder.Dispose()

    End Sub

    ''' <summary>
    ''' Actualizamos el contenido del listado de dibujos con los datos actuales de tiempos del proyecto
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ActualizarListado()

        ' An empty or unset folder leaves the current list untouched.
        If Directorio.Text = "" Then Exit Sub
        If Directorio.Text Is Nothing Then Exit Sub

        Cursor.Current = Cursors.WaitCursor
        Try
            ' Al comenzar eliminamos la tabla
            ListView1.Items.Clear()

            ' Only the chosen folder is searched, not its subfolders.
            Dim NameFiles As ReadOnlyCollection(Of String) = (My.Computer.FileSystem.GetFiles(Directorio.Text, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, New String() {"*.dwg"}))

            With BarraProgreso
                .Minimum = 0
                .Maximum = NameFiles.Count
                .Step = 1
                .Value = 0
                ' The bar has the same position and size as Directorio, so it covers the path box
                ' while the files load.
                .Visible = True
            End With

            For Each _File As String In NameFiles
                Dim FileInfo As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(_File)

                ' Para cada archivo, obtenemos los tiempos de ficha y los tiempos de dibujo registrados en el dibujo
                Dim _openDocument As Boolean = False

                ' Realizamos la lectura de las propiedades que contienen el tiempo del dibujo
                Dim _datosTiempos As Dictionary(Of String, String) = obtener_datos_documento(_File, _openDocument)

                ' Control de proteccion con soloValido
                Dim _SiguePaso As Boolean = False
                ' Files without time data are listed only when SoloValidos is unchecked; files
                ' with data are always listed.
                If _datosTiempos Is Nothing Then
                    If SoloValidos.Checked = False Then _SiguePaso = True
                Else
                    _SiguePaso = True
                End If

                If _SiguePaso = True Then

                    ' Añado el elemento que contiene el directorio
                    Dim ItemX As ListViewItem = ListView1.Items.Add(FileInfo.Name, _File)

                    ' Lo añadimos como objeto destino
                    ItemX.Tag = _datosTiempos

                    ' abierto is set when the drawing could not be read, so it takes priority over
                    ' the no-data icon.
                    If _openDocument = True Then
                        ' Abierto
                        ItemX.ImageKey = "ficha_roja.jpeg"
                    ElseIf _datosTiempos Is Nothing Then
                        ' Sin info
                        ItemX.ImageKey = "cadtools.ICO"
                    Else
                        ' Sin abrir
                        ItemX.ImageKey = "ficha_amarilla.jpeg"
                    End If

                    Dim _totalFicha As String = _DatoVacio_
                    Dim _totalDibujo As String = _DatoVacio_

                    If _datosTiempos Is Nothing = False Then
                        ' Cargamos la información real
                        _totalFicha = Totales(_datosTiempos, 1)
                        _totalDibujo = Totales(_datosTiempos, 0)
                    End If

                    ' Añadimos los subitems al item actual
                    ItemX.SubItems.Add(_totalFicha)
                    ItemX.SubItems.Add(_totalDibujo)
                    ' Ejecutamos el refresco de la ventana que alberga el ListView
                    ListView1.Refresh()
                End If
                ' Aumentamos la barra de progreso
                BarraProgreso.Value += 1
            Next

        Catch ax As Autodesk.AutoCAD.Runtime.Exception
        End Try

        BarraProgreso.Visible = False

        Cursor.Current = Cursors.Default

    End Sub


    ''' <summary>
    ''' Calculamos el total de los tiempos del listado en la posición indicada
    ''' </summary>
    ''' <param name="lista"></param>
    ''' <param name="E"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Totales(lista As Dictionary(Of String, String), e As Integer) As String
        ' Only values containing ":" are added. Every other entry contributes
        ' nothing, and if none match the result is "0d 0h 0min".
        Dim _totalesComplet As Decimal = 0
        Dim _totales As String = Nothing

        For Each _id As String In lista.Keys
            Dim _Data As String = lista(_id)

            If _Data.Contains(":") = True Then
                Dim _datasplit = _Data.Split(New Char() {":"c})
                ' The selected part must convert to Integer, otherwise the conversion throws.
                Dim _dataOut As Integer = _datasplit(e)
                _totalesComplet = _totalesComplet + CDec(_dataOut)
            End If
        Next
        _totales = totalshoras(Convert.ToDouble(_totalesComplet))

        Return _totales
    End Function

    ''' <summary>
    ''' Convertimos los minutos trabajados con el documento en días, horas y minutos
    ''' </summary>
    ''' <param name="e"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function totalshoras(e As Double) As String
        Dim _tdias As Decimal = 0
        Dim _tHoras As Decimal = 0
        Dim _tMinutos As Decimal = 0
        Dim _totales As String = Nothing

        ' The input is in minutes. For example, 1500 gives 25 h, which becomes "1d 1h 0min".
        ' Values under 60 are shown as given, fraction included.
        _tMinutos = e

        If _tMinutos >= 60 Then
            ' 60 o más; dias o horas más minutos;
            _tHoras = Fix(e / 60)
            _tMinutos = Fix(_tMinutos - _tHoras * 60)

            ' 24 o más; dias y horas
            If _tHoras >= 24 Then
                _tdias = Fix(_tHoras / 24)
                _tHoras = Fix(_tHoras - _tdias * 24)
            End If
        End If

        _totales = _tdias & "d " & _tHoras & "h " & _tMinutos & "min"

        Return _totales
    End Function

    ''' <summary>
    ''' A partir del nombre de un documento, obtenemos la información de cargas en la sección personalizada. Retornamos la información en un diccionario.
    '''  -- Si obtenemos un error al abrir el documento, este se informará con la salida "True"
    ''' </summary>
    ''' <param name="_File"></param>
    ''' <param name="abierto"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function obtener_datos_documento(_File As String, ByRef abierto As Boolean) As Dictionary(Of String, String)
        Dim _listado As New Dictionary(Of String, String)

        ' True means the drawing could not be read. The caller shows it with the red icon.
        abierto = False
        Dim _dataBase As Autodesk.AutoCAD.DatabaseServices.Database = Nothing
        Dim _Document As Autodesk.AutoCAD.ApplicationServices.Document = Nothing

        Try
            ' Comprobamos si el archivo está abierto en el programa
            For Each _doc As Document In CadApp.DocumentManager
                ' The paths are compared without regard to case.
                If _doc.Name.ToUpper = _File.ToUpper Then
                    ' Está abierto
                    _Document = _doc
                    _dataBase = _Document.Database
                End If
            Next

            ' Si no está abierto; abrimos la base de datos con el archivo
            If _Document Is Nothing = True Then
                Try
                    ' Leemos el archivo en una base de datos nueva
                    _dataBase = New Autodesk.AutoCAD.DatabaseServices.Database
                    ' If the read fails, abierto is set and the empty list below makes the result
                    ' Nothing.
                    _dataBase.ReadDwgFile(_File, System.IO.FileShare.Read, False, Nothing)
                Catch axx As Autodesk.AutoCAD.Runtime.Exception
                    If _dataBase IsNot Nothing Then _dataBase.Dispose()
                    _dataBase = Nothing
                    abierto = True
                Finally
                End Try
            End If

        Catch axx As Autodesk.AutoCAD.Runtime.Exception
            abierto = True
            Return Nothing
        Catch ax As AccessViolationException
            abierto = True
            Return Nothing
        End Try

        If _dataBase Is Nothing = False Then
            ' Si el dibujo ha sido leido o no está abierto en el programa gestionamos las información del mismo. Finalmente lo cerramos
            Try
                Dim dictEnu As System.Collections.IDictionaryEnumerator
                dictEnu = _dataBase.SummaryInfo.CustomProperties

                While dictEnu.MoveNext = True
                    ' Only custom properties whose name contains REGISTRO_DIBUJO are kept, matched
                    ' without regard to case.
                    If dictEnu.Key.ToString.ToUpper.Contains("REGISTRO_DIBUJO") Then
                        _listado.Add(dictEnu.Key, dictEnu.Current.Value)
                    End If
                End While

                If _Document Is Nothing = True Then
                    Try
                        ' Only databases read by this function are closed; an open document's
                        ' database is left alone.
                        _dataBase.CloseInput(True)
                    Catch ax As AccessViolationException
                    Finally
                    End Try
                End If

            Catch axx As Autodesk.AutoCAD.Runtime.Exception
                abierto = True
                Return Nothing
            Catch ax As AccessViolationException
                abierto = True
                Return Nothing
            Finally
                If _Document Is Nothing Then _dataBase.Dispose()
            End Try
        End If

        ' Controlar si es nothing; se actuará en la creación del elemento ItemX
        If _listado.Count = 0 Then _listado = Nothing

        ' Nothing means no matching properties. Callers rely on that rather than on an empty
        ' dictionary.
        Return _listado
    End Function


    ''' <summary>
    ''' Al cambiar el tamaño de la ventana, adecuamos el tamaño de las columnas del ListView para cubrir todos los espacios
    ''' </summary>
    ''' <param name="e"></param>
    ''' <param name="o"></param>
    ''' <remarks></remarks>
    Private Sub ListView3_ResizeEnd(ByVal e As Object, ByVal o As System.EventArgs) Handles MyBase.ResizeEnd

        Dim _util As New Utilidades.Dialogos
        _util.ResizeColumnas(ListView1, Nothing)
    End Sub

    ''' <summary>
    ''' Al cambiar la casilla SoloValidos, actualizamos el listado
    ''' </summary>
    ''' <param name="e"></param>
    ''' <param name="o"></param>
    ''' <remarks></remarks>
    Private Sub ActividadCambiante(e As Object, o As EventArgs) Handles SoloValidos.CheckedChanged

        Try
            ' Actualiza
            ActualizarListado()
        Catch axx As Autodesk.AutoCAD.Runtime.Exception
        Finally
        End Try
    End Sub


    ''' <summary>
    ''' Al pulsar sobre un elemento del ListView, mostramos el detalle de los tiempos del documento
    ''' </summary>
    ''' <param name="e"></param>
    ''' <param name="o"></param>
    ''' <remarks></remarks>
    Private Sub ListView1_MouseClick(ByVal e As Object, ByVal o As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseClick

        Try
            ' A click on empty space hits no item and does nothing.
            Dim _itemxx As ListViewItem = Me.ListView1.GetItemAt(o.X, o.Y)
            If _itemxx Is Nothing Then Exit Sub

            Dim _lista As Dictionary(Of String, String) = CType(_itemxx.Tag, Dictionary(Of String, String))

            If _lista Is Nothing Then
                MsgBox("No hay datos de tiempos en el dibujo", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            Dim _formTiempos As New Form_CAD_Tiempos_2

            _formTiempos.Archivo.Text = _itemxx.Text

            With _formTiempos.Listado
                .Items.Clear()
                .Columns.Clear()

                Dim _1tab As Integer
                _1tab = CInt(.Width / 100)

                .Columns.Clear()

                .Columns.Add("Fecha", _1tab * 40)
                .Columns.Add("Ficha", _1tab * 20)
                .Columns.Add("Total", _1tab * 20)
                .Columns.Add("Usuario", _1tab * 20)

                For Each _id As String In _lista.Keys
                    Dim _Data As String = _id
                    ' Keys without "Tiempo_de_ficha" are credited to the current Windows user.
                    Dim _DataUser As String = Environment.UserName

                    If _id.Contains("Tiempo_de_ficha") = True Then
                        ' Such keys must contain "#"; part 0 holds the date and part 1 the user.
                        Dim _Datass = _id.Split(New Char() {"#"c})
                        _Data = _Datass(0)
                        _DataUser = _Datass(1)
                    End If

                    Dim _Valor As String = _lista(_id)

                    ' The date fields are split by "." if present, otherwise by "_". Field 0 is
                    ' skipped, then come day, month and year; for example "X.15.3.2024" gives 15
                    ' March 2024.
                    Dim _datasplit = _Data.Split(New Char() {CChar(IIf(_Data.Contains("."), ".", "_"))})

                    Dim _año As Integer = _datasplit(3)
                    Dim _mes As Integer = _datasplit(2)
                    Dim _día As Integer = _datasplit(1)

                    Dim _fecha As New DateTime(_año, _mes, _día)

                    Dim ItemX As ListViewItem = .Items.Add(Format(_fecha, "dd/MM/yy"), CStr(_fecha))

                    ' Realizamos la búsqueda de datos de la propiedad
                    Dim _datasplit2 = _Valor.Split(New Char() {":"c})

                    Dim _totalFicha As String = _DatoVacio_
                    Dim _totalDibujo As String = _DatoVacio_

                    ' Part 1 of the value goes in the second column and part 0 in the third, the
                    ' same indices Totales uses for ficha and drawing time.
                    Dim _totalFichaDouble As Double = CDbl(_datasplit2(1))
                    _totalFicha = totalshoras(_totalFichaDouble)
                    ItemX.SubItems.Add(_totalFicha)

                    Dim _totalDibujoDouble As Double = CDbl(_datasplit2(0))
                    _totalDibujo = totalshoras(_totalDibujoDouble)
                    ItemX.SubItems.Add(_totalDibujo)

                    ItemX.SubItems.Add(_DataUser)

                Next
            End With
            Dim _util As New Utilidades.Dialogos
            _util.ResizeColumnas(_formTiempos.Listado, Nothing)

            _formTiempos.ShowDialog()
            _formTiempos.Dispose()

        Catch axx As Autodesk.AutoCAD.Runtime.Exception
        Finally
        End Try

    End Sub
 

    Private Sub mCancelar(E As EvteTro.BarraSuperior.BotonMarcado) Handles BarraEstado1.BotonPinchado
        ' This runs for every button. The registry write below happens only on Cancelar.
        Me.BarraSuperior.CerrarVentana(E, False, "")
        If E = EvteTro.BarraSuperior.BotonMarcado.Cancelar Then
            ' Guardamos en el registro de windows el estado de la casilla Activo
            Dim _regist As New EvteTro.RegWin(True)
            ' The value name is a path built from the user profile; the data is "ON" or "OFF".
            _regist.Escribir_Valor(_EscrituraRegistro_ & "\EnvioDocumentos", Environment.GetEnvironmentVariable("Userprofile") & "\Local Settings\Application Data\Vision CAD TOOLS", CStr(IIf(Activo.Checked = True, "ON", "OFF")), False, False, True)
        End If
    End Sub
    Private Sub ListView1_SelectedIndexChanged(ByVal e As Object, ByVal o As System.EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub
#End Region

#Region "Tratamiento de informacion"

    ''' <summary>
    ''' Si cambian la situación del control del envio de documentos; activamos/desactivamos este componente
    ''' </summary>
    ''' <param name="e"></param>
    ''' <param name="o"></param>
    ''' <remarks></remarks>
    Private Sub Activo_CheckedChanged(e As Object, o As EventArgs) Handles Activo.CheckedChanged
        AAsingna()
    End Sub

#End Region

End Class
