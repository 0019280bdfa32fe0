
Namespace Utilidades
''' <summary>
''' Helpers shared by the dialogs: showing the dialog a program starts with, finding controls,
''' the look of fields with several sources, pop-up placement, list columns and drag data.
''' </summary>
Public Class Dialogos

    ''' <summary>
    ''' Controls found by the last BuscoTodosControles or BuscoControlesByTipo, keyed 0, 1, 2 ...
    ''' in the order they were met.
    ''' </summary>
    Public listacont As Dictionary(Of Integer, Control)

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Shows the dialog a program was started for and returns how it was closed. With
    ''' SigueAplicacion True the form is the application's main form: it is shown without
    ''' waiting, the program goes on running it and None is returned.
    ''' </summary>
    Public Function ShowDialogo(ByVal Formulario As Form, Optional ByVal SigueAplicacion As Boolean = False) As DialogResult
        If SigueAplicacion Then
            Formulario.Show()
            Return DialogResult.None
        End If
        Return Formulario.ShowDialog()
    End Function

#Region "Busqueda de controles"

    ''' <summary>
    ''' Every control inside contenedor, at any depth, into listacont. Returns listacont. The
    ''' inner controls of user controls, option panels and text boxes are not the dialog's and
    ''' are left out, as BarraSuperior does (BarraSuperior.MiroDentro).
    ''' </summary>
    Public Function BuscoTodosControles(ByVal contenedor As Control) As Object
        listacont = New Dictionary(Of Integer, Control)
        Recorro(contenedor, Nothing)
        Return listacont
    End Function

    ''' <summary>
    ''' The controls inside contenedor whose type is tipo, by full name ("System.Windows.Forms.Panel")
    ''' or by class name, with or without the "ARK_" prefix of the library's controls
    ''' ("ARK_CasillaTexto"), into listacont. Returns listacont.
    ''' </summary>
    Public Function BuscoControlesByTipo(ByVal tipo As String, ByVal contenedor As Control, Optional ByVal x As Object = Nothing) As Object
        listacont = New Dictionary(Of Integer, Control)
        If tipo.ToUpper.StartsWith("ARK_") Then tipo = tipo.Substring(4)
        Recorro(contenedor, tipo)
        Return listacont
    End Function

    Private Sub Recorro(ByVal contenedor As Control, ByVal tipo As String)
        For Each c As Control In contenedor.Controls
            If tipo Is Nothing OrElse String.Compare(c.GetType.FullName, tipo, True) = 0 OrElse String.Compare(c.GetType.Name, tipo, True) = 0 Then
                listacont.Add(listacont.Count, c)
            End If
            If BarraSuperior.MiroDentro(c) Then Recorro(c, tipo)
        Next
    End Sub

    ''' <summary>
    ''' The first control inside contenedor, at any depth, named nombre without regard to case;
    ''' Nothing when there is none.
    ''' </summary>
    Public Function BuscoControlByName(ByVal nombre As String, ByVal contenedor As Control) As Control
        If nombre Is Nothing OrElse contenedor Is Nothing Then Return Nothing
        For Each c As Control In contenedor.Controls
            If String.Compare(c.Name, nombre, True) = 0 Then Return c
            Dim dentro As Control = BuscoControlByName(nombre, c)
            If dentro IsNot Nothing Then Return dentro
        Next
        Return Nothing
    End Function

#End Region

#Region "Varias fuentes"

    ''' <summary>
    ''' A control that shows data of several entities is tinted; it takes its usual colour back
    ''' when the state ends.
    ''' </summary>
    Public Sub CambioEstadoVariasFuentes(ByVal control As Control, ByVal valor As Boolean)
        If valor Then
            control.BackColor = SystemColors.Info
        Else
            control.ResetBackColor()
        End If
    End Sub

    Public Sub ColocoGloboVariasFuentes(ByVal control As Control, ByVal globo As ToolTip, ByVal texto As String)
        globo.SetToolTip(control, texto)
    End Sub

#End Region

    ''' <summary>
    ''' True when the mouse pointer is over the window (over its client area only when
    ''' SoloAreaCliente is True).
    ''' </summary>
    Public Function ComprueboRatonEnVentana(ByVal ventana As Form, Optional ByVal SoloAreaCliente As Boolean = False) As Boolean
        Dim zona As Rectangle = ventana.Bounds
        If SoloAreaCliente Then zona = ventana.RectangleToScreen(ventana.ClientRectangle)
        Return zona.Contains(Cursor.Position)
    End Function

    ''' <summary>
    ''' The paths of files or folders dropped from the file system, or Nothing for other data.
    ''' tipo gets "0" when the first path is a file and "6" when it is a folder, the marks
    ''' ArbolVista's drop handler tests.
    ''' </summary>
    Public Function GestionarDatosArrastre(ByVal datos As IDataObject, ByRef tipo As String) As Object
        If datos Is Nothing OrElse Not datos.GetDataPresent(DataFormats.FileDrop) Then Return Nothing
        Dim rutas() As String = CType(datos.GetData(DataFormats.FileDrop), String())
        If rutas Is Nothing OrElse rutas.Length = 0 Then Return Nothing
        tipo = CStr(IIf(IO.Directory.Exists(rutas(0)), "6", "0"))
        Return rutas
    End Function

    ''' <summary>
    ''' Reads a linetype file (.lin): each "*NAME,description" line gives NAME and its description.
    ''' With no file given the user picks one; Nothing when none is picked.
    ''' </summary>
    Public Function LeoArchivoLIN(ByVal archivo As Object) As SortedDictionary(Of String, String)
        Dim ruta As String = CStr(archivo)
        If ruta Is Nothing OrElse ruta = "" Then
            Using dlg As New OpenFileDialog
                dlg.Filter = "Tipos de línea (*.lin)|*.lin|Todos (*.*)|*.*"
                If dlg.ShowDialog() <> DialogResult.OK Then Return Nothing
                ruta = dlg.FileName
            End Using
        End If
        Dim tipos As New SortedDictionary(Of String, String)
        For Each linea As String In IO.File.ReadAllLines(ruta, System.Text.Encoding.Default)
            If linea.StartsWith("*") Then
                Dim partes() As String = linea.Substring(1).Split(New Char() {","c}, 2)
                If partes(0).Trim <> "" Then tipos(partes(0).Trim) = CStr(IIf(partes.Length > 1, partes(partes.Length - 1), "")).Trim
            End If
        Next
        Return tipos
    End Function

    ''' <summary>
    ''' A name for a new entry under the registry key clave. With a title or a message the user is
    ''' asked for it (descripcion is shown under the message); without them descripcion is the name.
    ''' When compruebo is True and the key already has an entry of that name, the name is taken
    ''' only if sobrescribir is True and the user agrees to replace it. Nothing when cancelled.
    ''' </summary>
    Public Function NuevoNombre(ByVal titulo As String, ByVal mensaje As String, ByVal descripcion As String, ByVal clave As String, ByVal compruebo As Boolean, ByVal sobrescribir As Boolean) As String
        Dim nombre As String = descripcion
        If titulo IsNot Nothing OrElse mensaje IsNot Nothing Then
            Dim texto As String = mensaje
            If descripcion IsNot Nothing Then texto = texto & vbCrLf & vbCrLf & descripcion
            nombre = (New Mensajes).InputBox(texto, titulo, "")
        End If
        If nombre Is Nothing Then Return Nothing
        nombre = nombre.Trim
        If nombre = "" Then Return Nothing
        If compruebo AndAlso clave IsNot Nothing AndAlso (New RegWin(True)).Existe_clave(clave & "\" & nombre) Then
            If Not sobrescribir Then
                MsgBox("Ya existe """ & nombre & """.", MsgBoxStyle.Exclamation)
                Return Nothing
            End If
            If MsgBox("Ya existe """ & nombre & """. ¿Desea reemplazarlo?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Return Nothing
        End If
        Return nombre
    End Function

    ''' <summary>
    ''' Places the pop-up window just below ancla (below propietario when ancla is Nothing),
    ''' kept inside the screen.
    ''' </summary>
    Public Sub PosicionarPopup(ByVal propietario As Control, ByVal popup As Form, ByVal ancla As Control)
        If ancla Is Nothing Then ancla = propietario
        Dim punto As Point = ancla.PointToScreen(New Point(0, ancla.Height))
        Dim pantalla As Rectangle = Screen.FromPoint(punto).WorkingArea
        punto.X = Math.Max(pantalla.Left, Math.Min(punto.X, pantalla.Right - popup.Width))
        punto.Y = Math.Max(pantalla.Top, Math.Min(punto.Y, pantalla.Bottom - popup.Height))
        popup.StartPosition = FormStartPosition.Manual
        popup.Location = punto
    End Sub

    ''' <summary>
    ''' Fits the columns to the list's width, each keeping its share; the columns in fijas keep
    ''' their width.
    ''' </summary>
    Public Sub ResizeColumnas(ByVal lista As ListView, ByVal fijas As Object)
        Dim deFijas As New List(Of ColumnHeader)
        If fijas IsNot Nothing Then
            For Each c As ColumnHeader In fijas
                deFijas.Add(c)
            Next
        End If
        Dim libre As Integer = lista.ClientSize.Width
        Dim total As Integer = 0, cuantas As Integer = 0
        For Each c As ColumnHeader In lista.Columns
            If deFijas.Contains(c) Then
                libre -= c.Width
            Else
                total += c.Width
                cuantas += 1
            End If
        Next
        If cuantas = 0 OrElse libre <= 0 Then Exit Sub
        For Each c As ColumnHeader In lista.Columns
            If Not deFijas.Contains(c) Then
                c.Width = CInt(IIf(total > 0, c.Width * libre \ Math.Max(total, 1), libre \ cuantas))
            End If
        Next
    End Sub

End Class
End Namespace
