Imports System.Collections.ObjectModel
Imports System.Globalization

''' <summary>
''' The non-visual manager of a dialog (the painted header is BandaSuperior). It keeps the values
''' of the form's controls in the registry under the dialog path (a key of RegWin(True)), one
''' value per control named by its upper-cased Name: at construction it puts the kept values back
''' into the controls (and the window where SalvoPosicionVentanaActual left it), CerrarVentana
''' keeps them again on Ok and closes the form. Parameters with no control (CambioParametro) are kept beside them.
''' With an empty dialog path or tipoForm.NormalSinParametros nothing is kept.
''' </summary>
Public Class BarraSuperior

    ''' <summary>
    ''' BarraEstado and BotonesOkSalir raise only Ok and Salir; the forms' own names for the same
    ''' two buttons share their values.
    ''' </summary>
    Public Enum BotonMarcado
        Salir = 0
        Cancelar = Salir
        Ok = 1
        Aceptar = Ok
        Aplicar = Ok
        Salvar = Ok
        Si = 2
        Transferir = 3
        BotonDerecho = 4
        Cerrar = 5
        Cruz = 6
    End Enum

    Public Enum tipoForm
        Normal = 0
        Emergente
        Estandar
        NormalSinParametros
        Dialogo_con_almacen
        Fijo
        MODAL
        MultiplesDocumentos
        NombreEntrada
        Propiedades
        SOLO_CANCEL
        SinClaves
        _sinAcotar
        conjunto
    End Enum

    ''' <summary>
    ''' One kept control (ptControl) or parameter (ptControl Nothing) and its value.
    ''' </summary>
    Public Class DatosControl
        Public Enabled As Boolean
        Public Nombre As String
        Public ptControl As Control
        Public ValorActual As String
        Public VariasFuentes As Boolean
    End Class

    ''' <summary>
    ''' The kept controls and parameters, keyed by upper-cased name.
    ''' </summary>
    Public TodosControles As SortedDictionary(Of String, DatosControl)

    Private Const NombrePosicion As String = "PosicionVentana"
    Private mFormulario As Form
    Private mCamino As String
    Private mTipo As tipoForm
    Private mUltimoBoton As BotonMarcado = BotonMarcado.Salir
    ''' <summary>
    ''' Each control's value when the bar first took it, for ResetValores.
    ''' </summary>
    Private mIniciales As New Dictionary(Of Control, String)

    ''' <summary>
    ''' Formulario is the dialog's form, or a user control that holds the controls (then there is
    ''' no window to place or close). LeerParametros False leaves the controls as they are; the
    ''' caller reads the values later (LeerParametrosRegistro). The other arguments are taken as
    ''' the callers pass them and change nothing.
    ''' </summary>
    Public Sub New(ByVal Formulario As Control, ByVal CaminoDialogo As String, Optional ByVal TipoVentana As tipoForm = tipoForm.Normal, Optional ByVal x4 As Object = Nothing, Optional ByVal b5 As Boolean = True, Optional ByVal LeerParametros As Boolean = True, Optional ByVal x7 As Object = Nothing)
        mFormulario = TryCast(Formulario, Form)
        mCamino = CaminoDialogo
        mTipo = TipoVentana
        TodosControles = New SortedDictionary(Of String, DatosControl)
        If Formulario Is Nothing Then Exit Sub
        RecojoControles(Formulario)
        If mFormulario IsNot Nothing AndAlso GuardoValores() Then
            Dim posicion() As String = CStr((New RegWin(True)).Leer_Valor(mCamino, NombrePosicion) & "").Split(";"c)
            Dim x, y As Integer
            If posicion.Length = 2 AndAlso Integer.TryParse(posicion(0), x) AndAlso Integer.TryParse(posicion(1), y) Then
                mFormulario.StartPosition = FormStartPosition.Manual
                mFormulario.Location = New Drawing.Point(x, y)
            End If
        End If
        If LeerParametros Then
            LeerParametrosRegistro(Nothing, Nothing)
            ColocoParametrosEnControles(Nothing)
        End If
    End Sub

    Public ReadOnly Property ElUltimoBotonMarcado As BotonMarcado
        Get
            Return mUltimoBoton
        End Get
    End Property

    Private Function GuardoValores() As Boolean
        Return mCamino IsNot Nothing AndAlso mCamino <> "" AndAlso mTipo <> tipoForm.NormalSinParametros
    End Function

    ''' <summary>
    ''' Takes every named control that holds a value.
    ''' </summary>
    Private Sub RecojoControles(ByVal contenedor As Control)
        For Each c As Control In contenedor.Controls
            If LeoValor(c, Nothing) AndAlso c.Name <> "" AndAlso Not TodosControles.ContainsKey(c.Name.ToUpper) Then
                Dim datos As New DatosControl
                datos.Enabled = True
                datos.Nombre = c.Name.ToUpper
                datos.ptControl = c
                TodosControles.Add(datos.Nombre, datos)
                GestionoUnControl(c, False, datos, False)
            End If
            If MiroDentro(c) Then RecojoControles(c)
        Next
    End Sub

#Region "Valor de un control"

    ''' <summary>
    ''' Whether the controls inside c are the dialog's own. Those of a user control (a part of
    ''' its own), of a PanelOpciones (the option boxes it builds from its list) and of text and
    ''' number boxes are not.
    ''' </summary>
    Friend Shared Function MiroDentro(ByVal c As Control) As Boolean
        Return Not (TypeOf c Is UserControl OrElse TypeOf c Is PanelOpciones OrElse TypeOf c Is TextBoxBase OrElse TypeOf c Is UpDownBase)
    End Function

    ''' <summary>
    ''' The value of a control as text: _ARK_Valor for the library's controls, "1"/"0" for check
    ''' boxes and option buttons, Value for number boxes and track bars, Text for text and combo
    ''' boxes, the selected entries' texts joined by ";" for list boxes. False for a control that
    ''' holds no value.
    ''' </summary>
    Private Shared Function LeoValor(ByVal c As Control, ByRef valor As String) As Boolean
        Dim p As Reflection.PropertyInfo = PropiedadValor(c)
        If p IsNot Nothing Then
            valor = CStr(p.GetValue(c, Nothing))
        ElseIf TypeOf c Is CheckBox Then
            valor = CStr(IIf(CType(c, CheckBox).Checked, "1", "0"))
        ElseIf TypeOf c Is RadioButton Then
            valor = CStr(IIf(CType(c, RadioButton).Checked, "1", "0"))
        ElseIf TypeOf c Is NumericUpDown Then
            valor = CType(c, NumericUpDown).Value.ToString(CultureInfo.InvariantCulture)
        ElseIf TypeOf c Is TrackBar Then
            valor = CType(c, TrackBar).Value.ToString(CultureInfo.InvariantCulture)
        ElseIf TypeOf c Is TextBoxBase OrElse TypeOf c Is ComboBox Then
            valor = c.Text
        ElseIf TypeOf c Is ListBox Then
            Dim lista As ListBox = CType(c, ListBox)
            Dim textos As New List(Of String)
            For Each elemento As Object In lista.SelectedItems
                textos.Add(lista.GetItemText(elemento))
            Next
            valor = String.Join(";", textos.ToArray())
        Else
            Return False
        End If
        Return True
    End Function

    Private Sub PongoValor(ByVal c As Control, ByVal valor As String)
        Try
            Dim p As Reflection.PropertyInfo = PropiedadValor(c)
            If p IsNot Nothing Then
                If p.CanWrite Then p.SetValue(c, Convert.ChangeType(valor, p.PropertyType, CultureInfo.InvariantCulture), Nothing)
            ElseIf TypeOf c Is CheckBox Then
                CType(c, CheckBox).Checked = Marcado(valor)
            ElseIf TypeOf c Is RadioButton Then
                CType(c, RadioButton).Checked = Marcado(valor)
            ElseIf TypeOf c Is NumericUpDown Then
                CType(c, NumericUpDown).Value = Decimal.Parse(valor, CultureInfo.InvariantCulture)
            ElseIf TypeOf c Is TrackBar Then
                CType(c, TrackBar).Value = Integer.Parse(valor, CultureInfo.InvariantCulture)
            ElseIf TypeOf c Is TextBoxBase OrElse TypeOf c Is ComboBox Then
                c.Text = valor
            ElseIf TypeOf c Is ListBox Then
                ' Entries the list lacks (ones the user had added) are added back.
                Dim lista As ListBox = CType(c, ListBox)
                lista.ClearSelected()
                For Each texto As String In valor.Split(New Char() {";"c}, StringSplitOptions.RemoveEmptyEntries)
                    Dim i As Integer = lista.FindStringExact(texto)
                    If i < 0 Then i = lista.Items.Add(texto)
                    lista.SetSelected(i, True)
                Next
            End If
        Catch ex As Exception
            ' A kept value the control no longer takes (out of range, not a number) is left out.
            Debug.Print(c.Name & ": " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A check box is kept as "1" or "0" (callers read it as a number); "True" is read too.
    ''' </summary>
    Private Shared Function Marcado(ByVal valor As String) As Boolean
        Return valor = "1" OrElse String.Compare(valor, "True", True) = 0
    End Function

    Private Shared Function PropiedadValor(ByVal c As Control) As Reflection.PropertyInfo
        For Each p As Reflection.PropertyInfo In c.GetType.GetProperties()
            If p.Name = "_ARK_Valor" AndAlso p.GetIndexParameters.Length = 0 Then Return p
        Next
        Return Nothing
    End Function

#End Region

    ''' <summary>
    ''' Colocar False takes the control's value into datos; True puts datos' value into the
    ''' control. VariasFuentes is taken as the callers pass it.
    ''' </summary>
    Public Sub GestionoUnControl(ByVal control As Control, ByVal Colocar As Boolean, ByVal datos As DatosControl, ByVal VariasFuentes As Boolean)
        If control Is Nothing Then Exit Sub
        If Colocar Then
            If datos.ValorActual IsNot Nothing Then PongoValor(control, datos.ValorActual)
        Else
            Dim valor As String = Nothing
            If LeoValor(control, valor) Then
                datos.ValorActual = valor
                If Not mIniciales.ContainsKey(control) Then mIniciales.Add(control, valor)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Takes the controls' values (only those named in ListaControles when given) and, when
    ''' Grabar is True, writes them under camino, or under the dialog path when camino is Nothing.
    ''' </summary>
    Public Sub RecojoParametrosControles(ByVal Grabar As Boolean, Optional ByVal camino As String = Nothing, Optional ByVal ListaControles As Collection(Of String) = Nothing)
        If camino Is Nothing Then
            If Not GuardoValores() Then Grabar = False
            camino = mCamino
        End If
        Dim reg As New RegWin(True)
        For Each datos As DatosControl In New List(Of DatosControl)(TodosControles.Values)
            If datos.ptControl Is Nothing OrElse Not datos.Enabled Then Continue For
            If ListaControles IsNot Nothing AndAlso Not ListaControles.Contains(datos.Nombre) Then Continue For
            Dim valor As String = Nothing
            If Not LeoValor(datos.ptControl, valor) Then Continue For
            datos.ValorActual = valor
            If Grabar Then reg.Escribir_Valor(camino, datos.Nombre, valor)
        Next
    End Sub

    ''' <summary>
    ''' Reads the values kept under camino (the dialog path when Nothing) into TodosControles, only
    ''' for the names in ListaControles when given. Values with no control become parameters.
    ''' </summary>
    Public Sub LeerParametrosRegistro(ByVal camino As String, Optional ByVal ListaControles As Collection(Of String) = Nothing)
        If camino Is Nothing Then
            If Not GuardoValores() Then Exit Sub
            camino = mCamino
        End If
        Dim valores As Object = (New RegWin(True)).Leo_lista_valores(camino, False, False, True, False)
        If valores Is Nothing Then Exit Sub
        For Each v As RegWin.ElementoRegistro In valores
            Dim nombre As String = v.Nombre.ToUpper
            If nombre = NombrePosicion.ToUpper Then Continue For
            If ListaControles IsNot Nothing AndAlso Not ListaControles.Contains(nombre) Then Continue For
            If TodosControles.ContainsKey(nombre) Then
                TodosControles(nombre).ValorActual = v.Valor
            ElseIf ListaControles Is Nothing Then
                Dim datos As New DatosControl
                datos.Enabled = True
                datos.Nombre = nombre
                datos.ValorActual = v.Valor
                TodosControles.Add(nombre, datos)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Puts the values of TodosControles into their controls.
    ''' </summary>
    Public Sub ColocoParametrosEnControles(ByVal x As Object)
        For Each datos As DatosControl In New List(Of DatosControl)(TodosControles.Values)
            If datos.Enabled AndAlso datos.ptControl IsNot Nothing Then GestionoUnControl(datos.ptControl, True, datos, datos.VariasFuentes)
        Next
    End Sub

    ''' <summary>
    ''' Puts back the values the controls had when the bar took them.
    ''' </summary>
    Public Sub ResetValores()
        For Each datos As DatosControl In New List(Of DatosControl)(TodosControles.Values)
            If datos.ptControl IsNot Nothing AndAlso mIniciales.ContainsKey(datos.ptControl) Then
                datos.ValorActual = mIniciales(datos.ptControl)
                PongoValor(datos.ptControl, datos.ValorActual)
            End If
        Next
    End Sub

    ''' <summary>
    ''' The kept value of a control or parameter; Nothing when there is none.
    ''' </summary>
    Public Function GetParametro(ByVal nombre As String) As String
        Dim datos As DatosControl = Nothing
        If TodosControles.TryGetValue(nombre.ToUpper, datos) Then Return datos.ValorActual
        Return Nothing
    End Function

    ''' <summary>
    ''' Sets a parameter and keeps it at once.
    ''' </summary>
    Public Sub CambioParametro(ByVal nombre As String, ByVal valor As String)
        Dim clave As String = nombre.ToUpper
        If Not TodosControles.ContainsKey(clave) Then
            Dim datos As New DatosControl
            datos.Enabled = True
            datos.Nombre = clave
            TodosControles.Add(clave, datos)
        End If
        TodosControles(clave).ValorActual = valor
        If GuardoValores() Then
            Call (New RegWin(True)).Escribir_Valor(mCamino, clave, valor)
        End If
    End Sub

    ''' <summary>
    ''' The dialog path values are read from and kept under from now on.
    ''' </summary>
    Public Sub PutNombreDialogo(ByVal nombre As String)
        mCamino = nombre
    End Sub

    ''' <summary>
    ''' Keeps where the window is, for the next bar built on this dialog path.
    ''' </summary>
    Public Sub SalvoPosicionVentanaActual()
        If mFormulario Is Nothing OrElse Not GuardoValores() Then Exit Sub
        If mFormulario.WindowState <> FormWindowState.Normal Then Exit Sub
        Call (New RegWin(True)).Escribir_Valor(mCamino, NombrePosicion, mFormulario.Left & ";" & mFormulario.Top)
    End Sub

    ''' <summary>
    ''' Ok (Aceptar) and Si keep the controls' values and close the form with OK; Transferir keeps
    ''' them and leaves the form open; any other button (Salir, Cancelar, Cerrar, Cruz, -1 ...)
    ''' closes it with Cancel and keeps nothing. ElUltimoBotonMarcado tells which it was. The last
    ''' two arguments are taken as the callers pass them.
    ''' </summary>
    Public Sub CerrarVentana(ByVal boton As BotonMarcado, Optional ByVal b As Boolean = False, Optional ByVal s As String = "")
        mUltimoBoton = boton
        Dim guardo As Boolean = (boton = BotonMarcado.Ok OrElse boton = BotonMarcado.Si OrElse boton = BotonMarcado.Transferir)
        If guardo Then RecojoParametrosControles(True, Nothing, Nothing)
        If boton = BotonMarcado.Transferir Then Exit Sub
        If mFormulario Is Nothing OrElse mFormulario.IsDisposed Then Exit Sub
        mFormulario.DialogResult = CType(IIf(guardo, DialogResult.OK, DialogResult.Cancel), DialogResult)
        If Not mFormulario.Modal Then mFormulario.Close()
    End Sub

End Class
