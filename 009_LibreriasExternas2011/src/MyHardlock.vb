Imports System.Threading
''' <summary>
''' Clase para administrar las pastillas hardlock
''' </summary>
<Serializable()> _
<ComClass()> _
Public Class MyHardlock
    ''' <summary>
    ''' Single protection object per instance. Error codes set here, such as 9898 and 9899, are what
    ''' GetError and MensajeError report.
    ''' </summary>
    Private localmh As New AntiCopia
    Public ElTipoversion As String
    Private elReintento As Boolean = False

    ''' <summary>
    ''' Tipos de pastilla soportados
    ''' </summary>
    Public Enum TipoHard As Integer
        ''' <summary>
        ''' These numbers are cast directly to AntiCopia.TipoHard by TipoPastilla, so they must keep
        ''' matching that enum's values.
        ''' </summary>
        Aladdin = 1
        HardKeySTD = 2
    End Enum

    ''' <summary>
    ''' Verificar el hardlock y el registro virtual
    ''' </summary>
    ''' <param name="clase">Clase que se va a verificar</param>
    Public Function CheckFromRegistroVirtual(ByVal clase As String)
        ' The thread reads this shared field only when it runs. A second call made before that can
        ' replace the value the first thread sees.
        claseParametro = clase
        Dim nuevothread As New System.Threading.Thread(AddressOf ChequeoLlave)
        nuevothread.Start()
        ' Always returns True at once. The real result is known only to the thread, which records
        ' it in the registry marker written by CheckFromRegistroWindows.
        Return True
    End Function

    Private claseParametro As String
    ''' <summary>
    ''' Procesa la llave en el registro y actualiza datos
    ''' </summary>
    Public Sub ChequeoLlave()
        CheckFromRegistroWindows(claseParametro)
    End Sub

    ''' <summary>
    ''' Verifica el registro en windows
    ''' </summary>
    ''' <param name="clase"></param>
    Public Function CheckFromRegistroWindows(ByVal clase As String) As Boolean
        Dim RWin As New RegWin(True)
        Dim llaveEjecucion As String = StringTable.Traducir(7288) & RWin.NombrePrograma
        Dim ValorSTR As String = ""
        Dim claveVirtual As String = StringTable.Traducir(7424)
        Dim retorno As Boolean = False
        Dim strCOMPUTER As String = StringTable.Traducir(7442)
        If isDriverInstalled() = False Then
            ' Returns before any registry write, so the stored marker keeps whatever value it had
            ' before.
            localmh.CodigoError = 9898
            Return False
        End If

        Dim vResultadoReg As Integer = RWin.Leer_Valor(StringTable.Traducir(7468), StringTable.Traducir(7516), False, False)
        ' The first space-separated word becomes Cadena. The complement is everything after that
        ' word and one separator, taken only when clase contains the Traducir(7544) text.
        Dim cadenavalores = clase.Split(" "c)
        Dim Cadena As String = CStr(cadenavalores(0))
        Dim cadenaComplemento As String = ""
        If clase.Contains(StringTable.Traducir(7544)) Then
            cadenaComplemento = clase.Substring(Cadena.Length + 1)
        End If
        'Adicionarlo a la cadena
        If RWin.NombrePrograma.ToUpper.Contains(StringTable.Traducir(7550)) Then
            'Para que en la estación trabaje con la misma cadena que envía del otro lado
            Select Case clase.ToUpper
                Case StringTable.Traducir(7570)
                    clase = clase
                Case StringTable.Traducir(7592)
                    clase = clase
                Case Else
                    ' When the program name matches, clase is kept only if it equals one of the
                    ' two accepted values. Any other value is replaced by a fixed one.
                    clase = StringTable.Traducir(7618)
            End Select
        Else
            ' Without the program-name match, clase always becomes strCOMPUTER, so both Select
            ' blocks below compare it against strCOMPUTER.
            clase = strCOMPUTER
            cadenaComplemento = cadenaComplemento.ToUpper
        End If
        ' These copies must run before cv1..cv8 are overwritten further down. seg1..seg8 therefore
        ' hold the codes from the previous call on this instance, or zeros on the first call. They
        ' are the second set of codes passed to CheckSeguridadSalud and CheckRealidadVirtual.
        seg1 = cv1
        seg2 = cv2
        seg3 = cv3
        seg4 = cv4
        seg5 = cv5
        seg6 = cv6
        seg7 = cv7
        seg8 = cv8
        Select Case clase.ToUpper
            Case StringTable.Traducir(7638)
                claveVirtual = StringTable.Traducir(7676)
            Case StringTable.Traducir(7726)
                claveVirtual = StringTable.Traducir(7762)
            Case StringTable.Traducir(7814)
                claveVirtual = StringTable.Traducir(7836)
            Case StringTable.Traducir(7874)
                claveVirtual = StringTable.Traducir(7900)
            Case strCOMPUTER
                ' Each complement gets its own value name, so different complements are read from
                ' separate registry values.
                claveVirtual = StringTable.Traducir(7942) & cadenaComplemento
        End Select
        Dim vResultadoRegVirtual As String = RWin.Leer_Valor(StringTable.Traducir(7962), claveVirtual, False, False)

        ' A missing value leaves retorno False, so the failure marker is still written below.
        If vResultadoRegVirtual IsNot Nothing Then
            Dim valores = vResultadoRegVirtual.Split(","c)
            Dim contador As Integer = 0
            For Each itemv As String In valores
                Dim codigo As Integer
                Try
                    ' A non-numeric or empty item fails CInt; an empty item comes from a value
                    ' such as "1,,2" or a trailing comma. The method then returns with error 9899
                    ' and does not update the marker.
                    codigo = CInt(itemv)
                Catch ex As Exception
                    localmh.CodigoError = 9899
                    Return False
                End Try
                ' With ten or more comma-separated items, contador goes past slot 8 and the
                ' assignment throws.
                codigos(contador) = codigo
                contador += 1
            Next
            cv1 = codigos(0)
            cv2 = codigos(1)
            cv3 = codigos(2)
            cv4 = codigos(3)
            cv5 = codigos(4)
            cv6 = codigos(5)
            cv7 = codigos(6)
            cv8 = codigos(7)
            Select Case clase.ToUpper
                Case StringTable.Traducir(8010)
                    If vResultadoReg = 1 Then
                        'Obligar que valide solo con el serial del computador
                        retorno = isCodigoInternal(cv1, cv2, cv3, cv4, cv5, cv6, cv7, cv8, clase)
                        If retorno = False Then Return False
                    Else
                        retorno = CheckTodasVersiones(cv1, cv2, cv3, cv4, cv5, cv6, cv7, cv8)
                    End If
                Case StringTable.Traducir(8030)
                    ' The cs arguments receive seg1..seg8, the codes from the previous read, not
                    ' from this one.
                    retorno = CheckSeguridadSalud(cv1, cv2, cv3, cv4, cv5, cv6, cv7, cv8, seg1, seg2, seg3, seg4, seg5, seg6, seg7, seg8)
                Case StringTable.Traducir(8068)
                    retorno = CheckRealidadVirtual(cv1, cv2, cv3, cv4, cv5, cv6, cv7, cv8, seg1, seg2, seg3, seg4, seg5, seg6, seg7, seg8)
                Case StringTable.Traducir(8104)
                    If vResultadoReg = 1 Then
                        'Obligar que valide solo con el serial del computador
                        retorno = isCodigoInternal(cv1, cv2, cv3, cv4, cv5, cv6, cv7, cv8, clase)
                        If retorno = False Then Return False
                    Else
                        retorno = CheckSerialNumber(StringTable.Traducir(8126), cv1, cv2, cv3, cv4, cv5, cv6, cv7, cv8)
                    End If
                Case StringTable.Traducir(8148)
                    If vResultadoReg = 1 Then
                        'Obligar que valide solo con el serial del computador
                        retorno = isCodigoInternal(cv1, cv2, cv3, cv4, cv5, cv6, cv7, cv8, clase)
                        If retorno = False Then Return False
                    Else
                        retorno = CheckSerialNumber(StringTable.Traducir(8174), cv1, cv2, cv3, cv4, cv5, cv6, cv7, cv8)
                    End If
                Case strCOMPUTER
                    Dim cadenaFind As String = strCOMPUTER & StringTable.Traducir(8200) & cadenaComplemento
                    If vResultadoReg = 1 Then
                        'Obligar que valide solo con el serial del computador
                        retorno = isCodigoInternal(cv1, cv2, cv3, cv4, cv5, cv6, cv7, cv8, cadenaFind)
                        If retorno = False Then Return False
                    Else
                        retorno = CheckSerialNumber(cadenaFind, cv1, cv2, cv3, cv4, cv5, cv6, cv7, cv8)
                    End If
            End Select
        End If
        ' Starts as the failure mark and is replaced only on success. The Integer conversion
        ' requires both Traducir texts to be numeric.
        Dim codigoMarcado As Integer = StringTable.Traducir(8206)
        If retorno = True Then
            codigoMarcado = StringTable.Traducir(8212)
        End If
        ' The value name uses the final clase, which may differ from the argument the caller
        ' passed. Each class keeps its own marker.
        RWin.Escribir_Valor(StringTable.Traducir(8218), StringTable.Traducir(8236) & clase, CStr(codigoMarcado), False, False, True)
        Return retorno
    End Function

    ''' <summary>
    ''' Valida que funcione el driver que administra la pastilla
    ''' </summary>
    ''' <returns>
    ''' True en caso de funcionar
    ''' False en caso de no funcionar
    ''' </returns>
    Public Function isDriverInstalled() As Boolean
        Return localmh.isDriverInstalled
    End Function

    ''' <summary>
    ''' Valida si la pastilla es usb
    ''' </summary>
    ''' <returns>
    ''' True es usb
    ''' False no es usb
    ''' </returns>
    Public Function isUSBHardlock() As Boolean
        ' Calling this also sets elReintento to True, besides returning the USB state.
        elReintento = True
        Return localmh.isUSBHardlock
    End Function

    ''' <summary>
    ''' Retorna el valor del error actual en codigoError
    ''' </summary>
    Public Function GetError() As String
        Return localmh.GetError
    End Function

    ''' <summary>
    ''' Retorna el mensaje del error actual
    ''' </summary>
    Public Function MensajeError() As String
        Return localmh.MsgError
    End Function

    ''' <summary>
    ''' Lee la version de hardlock que se sabe que es de la versión hm que son entrada de datos informacion personal y salud
    ''' </summary>
    ''' <param name="c1">codigo 1 a ser probado</param>
    ''' <param name="c2">codigo 2 a ser probado</param>
    ''' <param name="c3">codigo 3 a ser probado</param>
    ''' <param name="c4">codigo 4 a ser probado</param>
    ''' <param name="c5">codigo 5 a ser probado</param>
    ''' <param name="c6">codigo 6 a ser probado</param>
    ''' <param name="c7">codigo 7 a ser probado</param>
    ''' <param name="c8">codigo 8 a ser probado</param>
    ''' <param name="cs1">clave secuencia 1</param>
    ''' <param name="cs2">clave secuencia 2</param>
    ''' <param name="cs3">clave secuencia 3</param>
    ''' <param name="cs4">clave secuencia 4</param>
    ''' <param name="cs5">clave secuencia 5</param>
    ''' <param name="cs6">clave secuencia 6</param>
    ''' <param name="cs7">clave secuencia 7</param>
    ''' <param name="cs8">clave secuencia 8</param>
    ''' <returns>
    ''' True, el codigo es valido. Usted esta identificado con  el hardlock
    ''' False, el codigo no es valido o se produjo un error. Revise ErrLibHardlock para saber cual fue el error
    ''' </returns>
    ''' <remarks>
    ''' Antes de usar la función checkSH. También necesita tener el numero serial. 
    ''' Usted necesita obtener los códigos con el administrador.
    ''' </remarks>
    Public Function CheckSeguridadSalud( _
            ByVal c1 As Integer, ByVal c2 As Integer, ByVal c3 As Integer, ByVal c4 As Integer, _
            ByVal c5 As Integer, ByVal c6 As Integer, ByVal c7 As Integer, ByVal c8 As Integer, _
            ByVal cs1 As Integer, ByVal cs2 As Integer, ByVal cs3 As Integer, ByVal cs4 As Integer, _
            ByVal cs5 As Integer, ByVal cs6 As Integer, ByVal cs7 As Integer, ByVal cs8 As Integer) As Boolean

        Dim resultado As Boolean = False

        resultado = localmh.compruebo_proteccion_sh(c1, c2, c3, c4, c5, c6, c7, c8, cs1, cs2, _
            cs3, cs4, cs5, cs6, cs7, cs8)
        Return resultado
    End Function

    Public Function CheckRealidadVirtual(ByVal c1 As Integer, _
                                         ByVal c2 As Integer, ByVal c3 As Integer, _
                                         ByVal c4 As Integer, ByVal c5 As Integer, _
                                         ByVal c6 As Integer, ByVal c7 As Integer, _
                                         ByVal c8 As Integer, ByVal cs1 As Integer, _
                                         ByVal cs2 As Integer, ByVal cs3 As Integer, _
                                         ByVal cs4 As Integer, ByVal cs5 As Integer, _
                                         ByVal cs6 As Integer, ByVal cs7 As Integer, _
                                         ByVal cs8 As Integer) As Boolean
        Dim resultado As Boolean = localmh.compruebo_proteccion_ipmodel(c1, c2, c3, c4, c5, c6, c7, c8, cs1, cs2, _
             cs3, cs4, cs5, cs6, cs7, cs8)
        Return resultado
    End Function

    ''' <summary>
    ''' Chekea todas las versiones hardlock que tenemos en la lista
    ''' </summary>
    ''' <param name="c1">codigo 1 a ser probado</param>
    ''' <param name="c2">codigo 2 a ser probado</param>
    ''' <param name="c3">codigo 3 a ser probado</param>
    ''' <param name="c4">codigo 4 a ser probado</param>
    ''' <param name="c5">codigo 5 a ser probado</param>
    ''' <param name="c6">codigo 6 a ser probado</param>
    ''' <param name="c7">codigo 7 a ser probado</param>
    ''' <param name="c8">codigo 8 a ser probado</param>
    ''' <remarks>
    ''' Dependiendo de los códigos que pasemos a la función obtendremos el siguiente resultado:
    ''' True, el codigo es valido. Usted esta identificado con  el hardlock
    ''' False, el codigo no es valido.
    ''' </remarks>
    Public Function CheckTodasVersiones(ByVal c1 As Integer, ByVal c2 As Integer, ByVal c3 As Integer, ByVal c4 As Integer, ByVal c5 As Integer, _
                                        ByVal c6 As Integer, ByVal c7 As Integer, ByVal c8 As Integer) As Boolean
        ' The editions are tried in a fixed order and the first match wins. Reordering the checks
        ' changes which edition ElTipoversion reports when codes match more than one.
        Dim resultado As Boolean = CheckSerialNumber(StringTable.Traducir(8242), c1, c2, c3, c4, c5, c6, c7, c8)
        If resultado = True Then
            ElTipoversion = StringTable.Traducir(8262)
            Return True
        End If
        resultado = CheckSerialNumber(StringTable.Traducir(8282), c1, c2, c3, c4, c5, c6, c7, c8)
        If resultado = True Then
            ElTipoversion = StringTable.Traducir(8308)
            Return True
        End If

        resultado = CheckSerialNumber(StringTable.Traducir(8334), c1, c2, c3, c4, c5, c6, c7, c8)
        If resultado = True Then
            ElTipoversion = StringTable.Traducir(8350)
            Return True
        End If

        resultado = CheckSerialNumber(StringTable.Traducir(8366), c1, c2, c3, c4, c5, c6, c7, c8)
        If resultado = True Then
            ElTipoversion = StringTable.Traducir(8382)
            Return True
        End If

        ' ElTipoversion is set only on success, so a failed check leaves it with its previous
        ' value.
        Return False

    End Function

    ''' <summary>
    ''' Koencheck serialnumber
    ''' </summary>
    ''' <param name="TipoVersion">Tipo de version HM,NH,HT,HJ</param>
    ''' <param name="c1">Numero 1 serial del computador</param>
    ''' <param name="c2">Numero 2 serial del computador</param>
    ''' <param name="c3">Numero 3 serial del computador</param>
    ''' <param name="c4">Numero 4 serial del computador</param>
    ''' <param name="c5">Numero 5 serial del computador</param>
    ''' <param name="c6">Numero 6 serial del computador</param>
    ''' <param name="c7">Numero 7 serial del computador</param>
    ''' <param name="c8">Numero 8 serial del computador</param>
    Public Function CheckSerialNumber(ByVal TipoVersion As String, ByVal c1 As Integer, ByVal c2 As Integer, ByVal c3 As Integer, ByVal c4 As Integer, ByVal c5 As Integer, _
                                        ByVal c6 As Integer, ByVal c7 As Integer, ByVal c8 As Integer) As Boolean
        Return localmh.CheckSerialNumber(TipoVersion, c1, c2, c3, c4, c5, c6, c7, c8)
    End Function

    ''' <summary>
    ''' Check the codigointerno (obsoleta)
    ''' </summary>
    ''' <param name="c1">codigo 1 a ser probado</param>
    ''' <param name="c2">codigo 2 a ser probado</param>
    ''' <param name="c3">codigo 3 a ser probado</param>
    ''' <param name="c4">codigo 4 a ser probado</param>
    ''' <param name="c5">codigo 5 a ser probado</param>
    ''' <param name="c6">codigo 6 a ser probado</param>
    ''' <param name="c7">codigo 7 a ser probado</param>
    ''' <param name="c8">codigo 8 a ser probado</param>
    ''' <returns>
    ''' True, el codigo es valido. Usted esta identificado con  el hardlock
    ''' False, el codigo no es valido
    ''' </returns>
    Public Function isCodigoInternal(ByVal c1 As Integer, ByVal c2 As Integer, ByVal c3 As Integer, ByVal c4 As Integer, ByVal c5 As Integer, _
                                        ByVal c6 As Integer, ByVal c7 As Integer, ByVal c8 As Integer, Optional ByVal clase As String = Nothing) As Boolean
        Dim retorno As Boolean = localmh.isCodigoInternal(c1, c2, c3, c4, c5, c6, c7, c8, clase)
        If retorno = False Then
            Dim errorInter As String = localmh.GetError
        End If
        Return retorno
    End Function

    ''' <summary>
    ''' Retorna el valor del código interno
    ''' </summary>
    Public Function CodigoInternal() As Long
        Return localmh.CodigoInternal
    End Function

#Region "Propiedades"
    Public Property TipoPastilla() As TipoHard
        Get
            ' Converts by numeric value in both directions. A value with no counterpart in the
            ' other enum passes through unchecked.
            Return CType(localmh.TipoPastilla, TipoHard)
        End Get
        Set(ByVal value As TipoHard)
            localmh.TipoPastilla = CType(value, AntiCopia.TipoHard)
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Declared with upper bound 8, so this holds nine slots (0 to 8). Only slots 0 to 7 are copied
    ''' into cv1..cv8. Slots not filled by the current read keep the value from an earlier read, or
    ''' zero.
    ''' </summary>
    Private codigos(8) As Integer
    'Service
    Private cv1 As Integer
    Private cv2 As Integer
    Private cv3 As Integer
    Private cv4 As Integer
    Private cv5 As Integer
    Private cv6 As Integer
    Private cv7 As Integer
    Private cv8 As Integer
    'Security
    Private seg1 As Integer
    Private seg2 As Integer
    Private seg3 As Integer
    Private seg4 As Integer
    Private seg5 As Integer
    Private seg6 As Integer
    Private seg7 As Integer
    Private seg8 As Integer

End Class
