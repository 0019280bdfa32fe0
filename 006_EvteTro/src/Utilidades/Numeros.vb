Imports System
Imports System.Runtime.InteropServices
Namespace Utilidades
Public Class Numeros

    Private Const LOCALE_SDECIMAL As Integer = &HE
    Private Declare Function GetLocaleInfo Lib "kernel32" Alias "GetLocaleInfoA" ( _
    ByVal Locale As Integer, _
    ByVal LCType As Integer, _
    ByVal lpLCDataVar As String, _
    ByVal cchData As Integer _
    ) As Integer

    Private Declare Function SetLocaleInfo Lib "kernel32" Alias "SetLocaleInfoA" ( _
    ByVal Locale As Integer, _
      ByVal LCType As Integer, _
      ByVal lpLCDataVar As String _
    ) As Integer

    Private Declare Function GetUserDefaultLCID Lib "kernel32" () As Integer

    Public Property DecimalSeparator() As String
        Get
            Dim s As String
            Dim Lcid As Integer
            Dim Res As Integer
            Lcid = GetUserDefaultLCID()
            ' A zero-length call returns the size including the terminating null, hence the -1.
            Res = GetLocaleInfo(Lcid, LOCALE_SDECIMAL, "", 0) - 1 ' "" rather than Nothing: Mono's marshalling of a Declare string throws on Nothing.
            s = Space(Res)
            GetLocaleInfo(Lcid, LOCALE_SDECIMAL, s, Res + 1)
            DecimalSeparator = s
        End Get
        Set(ByVal value As String)
            Dim strDecSymbol As String = value
            ' Only "," or "." are written, and only when they differ from the current value.
            ' Anything else is ignored silently.
            If strDecSymbol <> DecimalSeparator Then
                If (strDecSymbol = ",") Or (strDecSymbol = ".") Then
                    Dim LCID As Integer = GetUserDefaultLCID()
                    Dim R As Integer = SetLocaleInfo(LCID, LOCALE_SDECIMAL, strDecSymbol)
                    ' Without this, CurrentCulture keeps reporting the old separator.
                    System.Globalization.CultureInfo.CurrentCulture.ClearCachedData()
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' Rounds to the nearest multiple of frac, with ties going up. Integer assignment rounds rather
    ''' than truncates, so resto can be negative. Example: 8 and 5 gives quotient 2, resto -2,
    ''' result 10.
    ''' </summary>
    Public Function Redondear(ByVal num As Single, ByVal frac As Single) As Single
        If frac = 0 Then 'no permite division entre cero
            Redondear = num
        Else
            Dim mitad As Single
            mitad = frac / 2

            Dim resto As Single
            Dim resultado As Integer
            resultado = num / frac
            resto = num - (resultado * frac)

            If resto >= mitad Then
                Redondear = frac + num - resto
            Else
                Redondear = num - resto
            End If
        End If

    End Function
    Public Function ConviertoDecimal(ByVal value As String, ByVal precision As Integer, Optional ByVal ValorDecimal As String = "") As Object
        Try

            Dim CerosEnteros = False
            If ValorDecimal = "" Then ValorDecimal = DecimalSeparator
            ' Dots become commas so that CSng parses under a comma culture.
            If ValorDecimal = "," Then value = value.Replace(".", ",")

            Dim DblNum As Single = CSng(value)

            ' One zero per decimal: precision 2 gives "0.00", so 12.345 gives "12.35".
            Dim strForma As String = "0."
            For i = 1 To precision
                strForma = strForma & "0"
            Next

            If DblNum = 0 And value.Contains("0") Then CerosEnteros = True

            value = Format$(DblNum, strForma)

            If value.Contains(",") Then value = value.Replace(",", ".")

            If CerosEnteros Then value = "0" & value

            Return value

        Catch ex As Exception
            Debug.Print(ex.Message)
            ' The fallback always uses three decimals. If CDbl also fails, the exception reaches
            ' the caller.
            Return Format(CDbl(value), "0.000")
        End Try

    End Function

End Class
End Namespace
