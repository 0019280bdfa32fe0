' Stand-in for AntiCopia, the hardware-key (hardlock) driver API that 009 MyHardlock calls.
' There is no key driver here and no key plugged in: the driver is reported missing, every check of a
' key or code answers False and leaves the "no key" error code (9898), and the key's internal code is 0.
Public Class AntiCopia

    ''' <summary>Key types; MyHardlock.TipoHard converts to these by number.</summary>
    Public Enum TipoHard As Integer
        Aladdin = 1
        HardKeySTD = 2
    End Enum

    Private Const SinLlave As Integer = 9898

    Public CodigoError As Integer = 0
    Public TipoPastilla As TipoHard = TipoHard.Aladdin

    Public Sub New()
    End Sub

    Public Function isDriverInstalled() As Boolean
        CodigoError = SinLlave
        Return False
    End Function

    Public Function isUSBHardlock() As Boolean
        CodigoError = SinLlave
        Return False
    End Function

    ''' <summary>The current error code, as text.</summary>
    Public Function GetError() As String
        Return CStr(CodigoError)
    End Function

    Public ReadOnly Property MsgError() As String
        Get
            Select Case CodigoError
                Case 0 : Return ""
                Case SinLlave : Return "No hardware key driver or key found"
                Case Else : Return "Hardware key error " & CodigoError
            End Select
        End Get
    End Property

    Public ReadOnly Property CodigoInternal() As Long
        Get
            Return 0
        End Get
    End Property

    Public Function compruebo_proteccion_sh(ByVal c1 As Integer, ByVal c2 As Integer, ByVal c3 As Integer, ByVal c4 As Integer,
                                            ByVal c5 As Integer, ByVal c6 As Integer, ByVal c7 As Integer, ByVal c8 As Integer,
                                            ByVal cs1 As Integer, ByVal cs2 As Integer, ByVal cs3 As Integer, ByVal cs4 As Integer,
                                            ByVal cs5 As Integer, ByVal cs6 As Integer, ByVal cs7 As Integer, ByVal cs8 As Integer) As Boolean
        CodigoError = SinLlave
        Return False
    End Function

    Public Function compruebo_proteccion_ipmodel(ByVal c1 As Integer, ByVal c2 As Integer, ByVal c3 As Integer, ByVal c4 As Integer,
                                                 ByVal c5 As Integer, ByVal c6 As Integer, ByVal c7 As Integer, ByVal c8 As Integer,
                                                 ByVal cs1 As Integer, ByVal cs2 As Integer, ByVal cs3 As Integer, ByVal cs4 As Integer,
                                                 ByVal cs5 As Integer, ByVal cs6 As Integer, ByVal cs7 As Integer, ByVal cs8 As Integer) As Boolean
        CodigoError = SinLlave
        Return False
    End Function

    Public Function CheckSerialNumber(ByVal tipo As String, ByVal c1 As Integer, ByVal c2 As Integer, ByVal c3 As Integer, ByVal c4 As Integer,
                                      ByVal c5 As Integer, ByVal c6 As Integer, ByVal c7 As Integer, ByVal c8 As Integer) As Boolean
        CodigoError = SinLlave
        Return False
    End Function

    Public Function isCodigoInternal(ByVal c1 As Integer, ByVal c2 As Integer, ByVal c3 As Integer, ByVal c4 As Integer,
                                     ByVal c5 As Integer, ByVal c6 As Integer, ByVal c7 As Integer, ByVal c8 As Integer,
                                     ByVal clase As String) As Boolean
        CodigoError = SinLlave
        Return False
    End Function

End Class
