Imports Microsoft.Win32

''' <summary>
''' Registry access for every part. A key path is taken from HKEY_CURRENT_USER (New(True)) or
''' HKEY_LOCAL_MACHINE (New(False)) unless it starts with a hive name such as
''' "HKEY_LOCAL_MACHINE\...". Backslashes and slashes both separate key names, and empty or "."
''' names are skipped, so "A\\B\" and "A/B" are the same key as "A\B"; a Nothing path is no key.
''' Values are written as text. The extra Boolean flags of the methods are taken as the callers
''' pass them; nothing in the callers tells what they select, so they change nothing.
''' </summary>
Public Class RegWin

    Private mBase As RegistryKey

    Public Sub New(ByVal Usuario As Boolean)
        If Usuario Then
            mBase = Registry.CurrentUser
        Else
            mBase = Registry.LocalMachine
        End If
    End Sub

    ''' <summary>
    ''' One entry of Leo_lista_valores: a value (name and data) or a subkey (name and default
    ''' value). Callers read it late-bound under many names; ToString gives the name.
    ''' </summary>
    Public Class ElementoRegistro
        Public Nombre, Name, Key, Clave, Clave_nombre, NombreClave, Cod, Text, Texto, TAG, DeObjeto, FN_IZQUIERDA As String
        Public Valor, Value, Dato, Data, Registro, Path, DescripcionObjeto, FN_DERECHA As String
        Private mTipo As String

        Public Sub New(ByVal elNombre As String, ByVal elDato As String, ByVal elTipo As String)
            Nombre = elNombre : Name = elNombre : Key = elNombre : Clave = elNombre : Clave_nombre = elNombre
            NombreClave = elNombre : Cod = elNombre : Text = elNombre : Texto = elNombre : TAG = elNombre
            DeObjeto = elNombre : FN_IZQUIERDA = elNombre
            Valor = elDato : Value = elDato : Dato = elDato : Data = elDato : Registro = elDato
            Path = elDato : DescripcionObjeto = elDato : FN_DERECHA = elDato
            mTipo = elTipo
        End Sub

        ''' <summary>
        ''' The registry kind of the value ("String", "DWord" ...); "Key" for a subkey.
        ''' </summary>
        Public Function GetValueType() As String
            Return mTipo
        End Function

        Public Overrides Function ToString() As String
            Return Nombre
        End Function
    End Class

#Region "Rutas"

    Private Function Raiz(ByVal clave As String, ByRef camino As String) As RegistryKey
        Dim partes As New List(Of String)
        If clave IsNot Nothing Then
            For Each parte As String In clave.Split(New Char() {"\"c, "/"c}, StringSplitOptions.RemoveEmptyEntries)
                If parte <> "." Then partes.Add(parte)
            Next
        End If
        Dim laRaiz As RegistryKey = mBase
        If partes.Count > 0 Then
            Dim hive As RegistryKey = Nothing
            Select Case partes(0).ToUpper
                Case "HKEY_CURRENT_USER", "HKCU" : hive = Registry.CurrentUser
                Case "HKEY_LOCAL_MACHINE", "HKLM" : hive = Registry.LocalMachine
                Case "HKEY_CLASSES_ROOT", "HKCR" : hive = Registry.ClassesRoot
                Case "HKEY_USERS", "HKU" : hive = Registry.Users
                Case "HKEY_CURRENT_CONFIG" : hive = Registry.CurrentConfig
            End Select
            If hive IsNot Nothing Then
                laRaiz = hive
                partes.RemoveAt(0)
            End If
        End If
        camino = String.Join("\", partes.ToArray())
        Return laRaiz
    End Function

    ''' <summary>
    ''' Nothing when the key does not exist.
    ''' </summary>
    Private Function Abro(ByVal clave As String, Optional ByVal escribir As Boolean = False) As RegistryKey
        If clave Is Nothing Then Return Nothing
        Dim camino As String = Nothing
        Dim laRaiz As RegistryKey = Raiz(clave, camino)
        If camino = "" Then Return laRaiz
        Return laRaiz.OpenSubKey(camino, escribir)
    End Function

    Private Function Creo(ByVal clave As String) As RegistryKey
        Dim camino As String = Nothing
        Dim laRaiz As RegistryKey = Raiz(clave, camino)
        If camino = "" Then Return laRaiz
        Return laRaiz.CreateSubKey(camino)
    End Function

    ''' <summary>
    ''' The stored name of a value, matched without regard to case as Windows does.
    ''' </summary>
    Private Function NombreValor(ByVal k As RegistryKey, ByVal nombre As String) As String
        If nombre Is Nothing Then nombre = ""
        For Each n As String In k.GetValueNames()
            If n = nombre Then Return n
        Next
        For Each n As String In k.GetValueNames()
            If String.Compare(n, nombre, True) = 0 Then Return n
        Next
        Return Nothing
    End Function

#End Region

    ''' <summary>
    ''' The value as text, or Nothing when the key or the value is missing. "" names the default
    ''' value.
    ''' </summary>
    Public Function Leer_Valor(ByVal clave As String, ByVal nombre As String, Optional ByVal b1 As Boolean = False, Optional ByVal b2 As Boolean = False) As String
        Dim k As RegistryKey = Abro(clave)
        If k Is Nothing Then Return Nothing
        Dim n As String = NombreValor(k, nombre)
        If n Is Nothing Then Return Nothing
        Dim v As Object = k.GetValue(n)
        If v Is Nothing Then Return Nothing
        If TypeOf v Is String() Then Return String.Join(vbCrLf, CType(v, String()))
        Return CStr(v)
    End Function

    ''' <summary>
    ''' Writes the value as text, creating the key when it is missing.
    ''' </summary>
    Public Sub Escribir_Valor(ByVal clave As String, ByVal nombre As String, ByVal valor As Object, Optional ByVal b1 As Boolean = False, Optional ByVal b2 As Boolean = False, Optional ByVal b3 As Boolean = True)
        If clave Is Nothing Then Exit Sub
        Dim k As RegistryKey = Creo(clave)
        If nombre Is Nothing Then nombre = ""
        Dim n As String = NombreValor(k, nombre)
        If n IsNot Nothing AndAlso n <> nombre Then k.DeleteValue(n, False)
        k.SetValue(nombre, CStr(IIf(valor Is Nothing, "", valor)))
    End Sub

    ''' <summary>
    ''' Lists the values of the key (claves False) or its subkeys (claves True): as
    ''' ElementoRegistro items when elementos is True, else as their names. A key that does not
    ''' exist gives an empty list, and existe tells it.
    ''' </summary>
    Public Function Leo_lista_valores(ByVal clave As String, Optional ByVal b1 As Boolean = False, Optional ByRef existe As Boolean = False, Optional ByVal elementos As Boolean = True, Optional ByVal claves As Boolean = False) As Object
        Dim k As RegistryKey = Abro(clave)
        existe = k IsNot Nothing
        Dim nombres() As String = New String() {}
        If k IsNot Nothing AndAlso claves Then
            nombres = k.GetSubKeyNames()
            Array.Sort(nombres, StringComparer.OrdinalIgnoreCase)
        ElseIf k IsNot Nothing Then
            nombres = k.GetValueNames()
        End If
        If Not elementos Then Return nombres
        Dim lista(nombres.Length - 1) As ElementoRegistro
        For i As Integer = 0 To nombres.Length - 1
            If claves Then
                Dim sk As RegistryKey = k.OpenSubKey(nombres(i))
                Dim porDefecto As Object = Nothing
                If sk IsNot Nothing Then porDefecto = sk.GetValue("")
                lista(i) = New ElementoRegistro(nombres(i), CStr(porDefecto), "Key")
            Else
                lista(i) = New ElementoRegistro(nombres(i), CStr(k.GetValue(nombres(i))), k.GetValueKind(nombres(i)).ToString)
            End If
        Next
        Return lista
    End Function

    Public Sub Creo_clave_registro(ByVal clave As String, Optional ByVal b1 As Boolean = True, Optional ByVal b2 As Boolean = False)
        If clave IsNot Nothing Then Creo(clave)
    End Sub

    Public Function Existe_clave(ByVal clave As String, Optional ByVal b1 As Boolean = False, Optional ByVal b2 As Boolean = False) As Boolean
        Return Abro(clave) IsNot Nothing
    End Function

    ''' <summary>
    ''' Deletes the key with its values and all its subkeys.
    ''' </summary>
    Public Sub Borro_lista_claves(ByVal clave As String, Optional ByVal x As Object = Nothing, Optional ByVal b As Boolean = False)
        Dim camino As String = Nothing
        Dim laRaiz As RegistryKey = Raiz(clave, camino)
        If camino = "" Then Exit Sub
        laRaiz.DeleteSubKeyTree(camino, False)
    End Sub

    ''' <summary>
    ''' Deletes every value of the key and keeps its subkeys.
    ''' </summary>
    Public Sub Borro_lista_valores(ByVal clave As String, Optional ByVal b As Boolean = False)
        Dim k As RegistryKey = Abro(clave, True)
        If k Is Nothing Then Exit Sub
        For Each n As String In k.GetValueNames()
            k.DeleteValue(n, False)
        Next
    End Sub

    ''' <summary>
    ''' Deletes one value and returns what it held (Nothing when it was missing).
    ''' </summary>
    Public Function Borro_valor(ByVal clave As String, ByVal nombre As String, Optional ByVal b As Boolean = False) As Object
        Dim anterior As String = Leer_Valor(clave, nombre)
        If anterior Is Nothing Then Return Nothing
        Dim k As RegistryKey = Abro(clave, True)
        k.DeleteValue(NombreValor(k, nombre), False)
        Return anterior
    End Function

    ''' <summary>
    ''' Copies the key origen, its values and subkeys, to destino. False when origen is missing.
    ''' </summary>
    Public Function Copiar_clave(ByVal origen As String, ByVal destino As String, Optional ByVal b1 As Boolean = False, Optional ByVal b2 As Boolean = False) As Boolean
        Dim k As RegistryKey = Abro(origen)
        If k Is Nothing OrElse destino Is Nothing Then Return False
        CopioClave(k, Creo(destino))
        Return True
    End Function

    Private Sub CopioClave(ByVal origen As RegistryKey, ByVal destino As RegistryKey)
        For Each n As String In origen.GetValueNames()
            destino.SetValue(n, origen.GetValue(n), origen.GetValueKind(n))
        Next
        For Each n As String In origen.GetSubKeyNames()
            CopioClave(origen.OpenSubKey(n), destino.CreateSubKey(n))
        Next
    End Sub

    ''' <summary>
    ''' The product name of the program that runs (its entry assembly), or the process name.
    ''' </summary>
    Public ReadOnly Property NombrePrograma As String
        Get
            Dim ensamblado As Reflection.Assembly = Reflection.Assembly.GetEntryAssembly()
            If ensamblado Is Nothing Then Return Process.GetCurrentProcess().ProcessName
            Dim producto = CType(Attribute.GetCustomAttribute(ensamblado, GetType(Reflection.AssemblyProductAttribute)), Reflection.AssemblyProductAttribute)
            If producto IsNot Nothing AndAlso producto.Product <> "" Then Return producto.Product
            Return ensamblado.GetName().Name
        End Get
    End Property

    ''' <summary>
    ''' The company of the program that runs (its entry assembly), or "".
    ''' </summary>
    Public ReadOnly Property NombreEmpresa As String
        Get
            Dim ensamblado As Reflection.Assembly = Reflection.Assembly.GetEntryAssembly()
            If ensamblado Is Nothing Then Return ""
            Dim empresa = CType(Attribute.GetCustomAttribute(ensamblado, GetType(Reflection.AssemblyCompanyAttribute)), Reflection.AssemblyCompanyAttribute)
            If empresa Is Nothing Then Return ""
            Return empresa.Company
        End Get
    End Property

End Class
