' TextBox that formats its content by a chosen data type. Integers are rounded; reals get a set
' number of decimals and, for some unit settings read through RegWin when the control is built,
' are shown as whole twelves plus a remainder and read back as one total. The Text override does
' this both ways and keeps the raw value in mTextoOriginal, so a change of decimals can format it
' again. With _ARK_Slider on, two arrow PictureBoxes sit on the parent beside the box; holding one
' runs a 50 ms timer that steps the value within the limits and raises SliderCambiado. A
' multi-source flag, passed to Dialogos, shows a tooltip on hover and is cleared by typing.
Imports System.ComponentModel
Imports System.Drawing
Imports Microsoft.Win32
Imports EvteTro.Utilidades
Imports k4YZTfdHaYFaukZ6Ib


Public Class CasillaTexto
    Inherits TextBox


#Region "_ARK variables"
    Public ctlBase As Object
    ''' <summary>
    ''' Set on each MouseDown of either arrow and kept until the next press; the timer reads its
    ''' Name to choose the direction.
    ''' </summary>
    Private botonPulsado As PictureBox = Nothing

    ''' <summary>
    ''' The first five members take 0 to 4, and the own types start at 5, so no two kinds share a
    ''' value; an alias such as Decimal selects the Real branch of the Text setter.
    ''' </summary>
    Public Enum TipoDato
        Entero
        Real
        Texto
        RealUniversal
        Angulo
        ' Names the callers' designers use: another spelling or language of a member above takes its
        ' value; the rest are types of their own, which the Text setter stores as given.
        [Integer] = Entero
        T_Entero = Entero
        [Decimal] = Real
        [Double] = Real
        Float = Real
        float_positivoNegativo = Real
        Decimales = Real
        ConDecimales = Real
        NumeroDecimal = Real
        Numerico_Decimales = Real
        Numerico_Real = Real
        Dato_numerico_real = Real
        Números_Reales = Real
        Cadena = Texto
        [String] = Texto
        TD_STRING = Texto
        ARKString = Texto
        TextoLibre = Texto
        TextoNormal = Texto
        Alfanumerico = Texto
        Entero_positivo = 5
        RealPositivo = 6
        Decimal_positivo = RealPositivo
        Numerico = 7
        T_numerico = Numerico
        Numero = 8
        Numeros = Numero
        Letras = 9
        Fichero = 10
        TD_STRING_UPPER = 11
    End Enum

    Private mVariasFuentes As Boolean = False
    Private mTipoDato As TipoDato = TipoDato.Real
    Private mNumeroDecimales As Integer = 2
    Private mSlider As Boolean = False
    ''' <summary>
    ''' Amount added or taken away on each 50 ms timer tick.
    ''' </summary>
    Private mIncrementoSlider As Single = 0.1
    Private mValorMinimo As Single = 0.0

    ''' <summary>
    ''' The tick treats -1 as no upper limit; with the defaults of 0 for both limits, every step is
    ''' clamped back to 0.
    ''' </summary>
    Private mValorMaximo As Single = 0

    Private WithEvents _botonAdd As PictureBox = Nothing
    Private WithEvents _botonDel As PictureBox = Nothing
    ''' <summary>
    ''' One timer per control, started by MouseDown on an arrow and stopped by MouseUp.
    ''' </summary>
    Private WithEvents elReloj As Windows.Forms.Timer = New Windows.Forms.Timer
    ''' <summary>
    ''' Raw value before any formatting, given back to Text when the number of decimals changes and
    ''' written straight to the box in design mode.
    ''' </summary>
    Private mTextoOriginal As String = Nothing
    ''' <summary>
    ''' What the Text setter last showed, to tell a value the user typed since.
    ''' </summary>
    Private mTextoMostrado As String = Nothing

    Private elGlobo As ToolTip
    ''' <summary>
    ''' Passed as the third argument of every ConviertoDecimal call in this class.
    ''' </summary>
    Public valorDecimal As String

#End Region


    ''' <summary>
    ''' Raised on every tick with the clamped value, after it has been written through Text.
    ''' </summary>
    Public Event SliderCambiado(ByVal Valor As Single)

#Region "Propiedades"

    <DefaultValue(GetType(Single), "valor minimo del slider."), Category("_ZalmeTro")>
    Public Property _ARK_MinimunValue As Single
        Get
            Return mValorMinimo
        End Get
        Set(value As Single)
            mValorMinimo = value
        End Set
    End Property

    <DefaultValue(GetType(Single), "valor maximo del slider."), Category("_ZalmeTro")>
    Public Property _ARK_MaximunValue As Single
        Get
            Return mValorMaximo
        End Get
        Set(value As Single)
            mValorMaximo = value
        End Set
    End Property


    <DefaultValue(GetType(Boolean), "Si la casilla tiene opción de ser slider."), Category("_ZalmeTro")>
    Public Property _ARK_Slider As Boolean
        Set(value As Boolean)
            ' The buttons are placed or hidden on every assignment, so turning the slider off also
            ' sets the alignment back to left.
            mSlider = value
            'si es slider pongo los dos controles
            ColocoBotonesSlider()
        End Set
        Get
            Return mSlider
        End Get
    End Property

    <DefaultValue(GetType(Single), "Incremento para la barra de slider.."), Category("_ZalmeTro")>
    Public Property _ARK_IncrementoSlider As Single
        Set(value As Single)
            mIncrementoSlider = value
        End Set
        Get
            Return mIncrementoSlider
        End Get
    End Property

    <DefaultValue(GetType(Integer), "Numero de decimales para presentar los datos en caso de tipo REAL."), Category("_ZalmeTro")>
    Public Property _ARK_Numero_Decimales As Integer
        Set(value As Integer)
            mNumeroDecimales = value
            ' Goes through the Text override, so the value is formatted again with the new number
            ' of decimals: the raw value last given to Text, or the one typed over it since.
            If MyBase.Text <> mTextoMostrado Then mTextoOriginal = Text
            Text = mTextoOriginal
        End Set
        Get
            Return mNumeroDecimales
        End Get
    End Property

    <DefaultValue(GetType(TipoDato), "Indica el tipo de dato que contiene el control."), Category("_ZalmeTro")>
    Public Property _ARK_TipoDato As TipoDato
        Set(value As TipoDato)
            mTipoDato = value
            ' At run time the shown text keeps its old format until Text is set again; in design
            ' mode the raw text is written straight in, without formatting.
            If Me.DesignMode Then
                MyBase.Text = mTextoOriginal
                Invalidate()
            End If
        End Set
        Get
            Return mTipoDato
        End Get
    End Property

    <DefaultValue(GetType(Boolean), "Indica si el control tiene varias fuentes, es decir si esta mostrando datos de varias entidades"), Category("_ZalmeTro")>
    Public Property _ARK_Varias_Fuentes As Boolean
        Set(valor As Boolean)
            Dim die As New Dialogos
            ' Dialogos is called before the field changes, so during that call the getter still
            ' returns the old state.
            die.CambioEstadoVariasFuentes(Me, valor)
            mVariasFuentes = valor
        End Set
        Get
            Return mVariasFuentes
        End Get
    End Property

    <DefaultValue(GetType(String), "Texto del control"), Category("_ZalmeTro")>
    Public Overrides Property Text As String
        Set(value As String)
            ' Saved before conversion, so the raw value can be formatted again later.
            mTextoOriginal = value
            Try
                ' Empty or Nothing skips every conversion and is stored as given.
                If value <> "" AndAlso value IsNot Nothing Then
                    Select Case _ARK_TipoDato
                        Case TipoDato.Texto

                        Case TipoDato.RealUniversal

                        Case TipoDato.Entero
                            ' CInt rounds halves to even, so "2.5" shows 2 and "3.5" shows 4;
                            ' non-numeric text throws and is kept unconverted.
                            Dim dat As Integer = CInt(value)
                            value = CStr(dat)

                        Case TipoDato.Real
                            Dim num As New Numeros
                            value = num.ConviertoDecimal(value, _ARK_Numero_Decimales, valorDecimal)

                            'lo convierto a pies y pulgadas
                            If Not DesignMode Then
                                ' Only outside design mode, and only when the registry setting
                                ' equals one of the two strings compared here.
                                If mSistemaUnidades = Ph0HMQbvJGHAgPfXdv.BSaoLtU7UG(11384) Or mSistemaUnidades = Ph0HMQbvJGHAgPfXdv.BSaoLtU7UG(11390) And Not value = "" Then
                                    value = PiesPulgadas(value)
                                End If
                            End If 'desing
                    End Select
                End If

            Catch ex As Exception
                ' Any conversion error only prints, and the value as it stood when the error
                ' happened is still written below.
                Debug.Print("Error en _ARK_TipoDato Casilla : " & ex.Message)
            End Try

            MyBase.Text = value
            ' Records what was shown, so the decimals setter can tell whether the user has typed
            ' over it since.
            mTextoMostrado = MyBase.Text

        End Set

        Get
            ' For Real text outside design mode, when the unit setting matches, the shown text is
            ' turned back into one plain total, so callers such as GetSingle get a number.
            Dim laCad = MyBase.Text

            If Not DesignMode Then

                If _ARK_TipoDato = TipoDato.Real And Not laCad = "" Then
                    If mSistemaUnidades = Ph0HMQbvJGHAgPfXdv.BSaoLtU7UG(11372) Or mSistemaUnidades = Ph0HMQbvJGHAgPfXdv.BSaoLtU7UG(11378) Then
                        laCad = PulgadasMetros(laCad)
                    End If
                End If
            End If
            Return laCad
        End Get

    End Property
#End Region

    ''' <summary>
    ''' Starting values only; the constructor replaces both with registry reads.
    ''' </summary>
    Private mSistemaUnidades As String = Ph0HMQbvJGHAgPfXdv.BSaoLtU7UG(11410)
    Private mDecimalesPulgadas As String = Ph0HMQbvJGHAgPfXdv.BSaoLtU7UG(11416)

    Public Sub New()

        Dim reg As New RegWin(True)
        ' Read only here, so a control keeps the setting it found when it was built.
        mSistemaUnidades = reg.Leer_Valor(Ph0HMQbvJGHAgPfXdv.BSaoLtU7UG(11422), Ph0HMQbvJGHAgPfXdv.BSaoLtU7UG(11444), False, False)
        mDecimalesPulgadas = reg.Leer_Valor(Ph0HMQbvJGHAgPfXdv.BSaoLtU7UG(11464), Ph0HMQbvJGHAgPfXdv.BSaoLtU7UG(11486), False, False)


    End Sub

    Private Function PiesPulgadas(ByVal numeroDecimalEnPies As String) As String

        Try
            ' Example: 30 gives pies = 2 and a remainder of 6; for -30, Int floors -2.5 to -3,
            ' leaving 6.
            Dim metros As Double = Val(numeroDecimalEnPies)

            Dim pies As Integer = Int(metros / 12)

            Dim numero As Double = metros - pies * 12
            Dim dat As New Numeros
            ' Val gives 0 for a stored count that is not numeric, which formats the remainder with
            ' no decimals.
            numero = dat.ConviertoDecimal(CStr(numero), Val(mDecimalesPulgadas), valorDecimal)

            Dim lastring As String
            ' With no whole twelves, only the remainder is shown, with its own suffix.
            If Not pies = 0 Then
                lastring = pies & Ph0HMQbvJGHAgPfXdv.BSaoLtU7UG(11508) & numero & Ph0HMQbvJGHAgPfXdv.BSaoLtU7UG(11516)
            Else
                lastring = numero & Ph0HMQbvJGHAgPfXdv.BSaoLtU7UG(11522)
            End If

            Return lastring
        Catch ex As Exception
            ' Any failure returns the input unchanged, so the setter shows it as formatted so far.
            Return numeroDecimalEnPies
        End Try

    End Function

    Private Function PulgadasMetros(ByVal pies As String) As String

        Try
            Dim metros As Double
            Dim pulgadas As Double = 0.0
            Dim pies2 As Double = 0.0

            ' Text containing this marker is split at '-': the first part, with its suffix
            ' removed, is the whole count and the second part is the remainder.
            If pies.Contains(Ph0HMQbvJGHAgPfXdv.BSaoLtU7UG(11528)) Then

                Dim colCad As Object = pies.Split("-"c)
                pies2 = colCad(0).ToString.Replace(Ph0HMQbvJGHAgPfXdv.BSaoLtU7UG(11534), "")
                pulgadas = colCad(1).ToString.Replace(Ph0HMQbvJGHAgPfXdv.BSaoLtU7UG(11540), "")
            ElseIf pies.Contains(Ph0HMQbvJGHAgPfXdv.BSaoLtU7UG(11546)) Then

                ' Text split at the apostrophe: the first part is the whole count and the rest,
                ' with its suffix removed, is the remainder.
                Dim colCad As Object = pies.Split("'"c)
                pies2 = colCad(0)
                pulgadas = colCad(1).ToString.Replace(Ph0HMQbvJGHAgPfXdv.BSaoLtU7UG(11552), "")
            Else
                ' No separator: the whole text, with its suffix removed, is taken as the remainder
                ' alone.
                pulgadas = pies.ToString.Replace(Ph0HMQbvJGHAgPfXdv.BSaoLtU7UG(11558), "")
            End If

            ' Example: parts "2" and "6" give 2 * 12 + 6 = 30.
            metros = pies2 * 12.0
            metros += pulgadas

            Return CStr(metros)
        Catch ex As Exception
            ' A failure returns the text unchanged, so the getter passes it through.
            Return pies
        End Try

    End Function


    ''' <summary>
    ''' The arrows are placed in the parent's coordinates and centred on the height: a box 20 high
    ''' with 12-high images gives an offset of 4. The add arrow covers the right end of the box and
    ''' reaches 3 pixels past it; the other starts 3 pixels left of the box.
    ''' </summary>
    Private Sub ColocoBotonesSlider()

        Dim botAdd As Boolean = False

        If mSlider = True Then

            Dim ba As Image = My.Resources.FlechaAdd
            Dim bd As Image = My.Resources.FlechaDel

            Dim offset As Single = (Me.Height - ba.Height) / 2
            Me.TextAlign = HorizontalAlignment.Center

            ' Created once and reused; later calls only move them and set their images again.
            If _botonAdd Is Nothing Then _botonAdd = New PictureBox

            With _botonAdd
                .Name = Ph0HMQbvJGHAgPfXdv.BSaoLtU7UG(11564)
                .Cursor = Cursors.Hand
                .Image = ba
                .Parent = Parent
                .Top = Top + offset
                .Left = Left + Width - ba.Width + 3
                .Width = ba.Width
                .Height = ba.Height
                .BringToFront()
            End With

            If _botonDel Is Nothing Then _botonDel = New PictureBox
            With _botonDel
                .Name = Ph0HMQbvJGHAgPfXdv.BSaoLtU7UG(11574)
                .Cursor = Cursors.Hand
                .Image = bd
                .Parent = Parent
                .Top = Top + offset
                .Left = Left - 3
                .Width = bd.Width
                .Height = bd.Height
                .BringToFront()
            End With
            botAdd = True

        Else
            botAdd = False
            Me.TextAlign = HorizontalAlignment.Left
        End If

        ' Buttons are hidden rather than removed, so turning the slider on again reuses them.
        If _botonDel IsNot Nothing Then _botonDel.Visible = botAdd
        If _botonAdd IsNot Nothing Then _botonAdd.Visible = botAdd

    End Sub

    ''' <summary>
    ''' Returns 0 for empty text, for text not starting with a digit, '.' or '-' (codes 48-57, 46,
    ''' 45), and for any failed parse. Reads the value returned by Text, so feet and inches are
    ''' read as their inch total.
    ''' </summary>
    Public Function GetSingle() As Single
        Dim retorno As Single = 0.0
        Try
            Dim laCad As String = Text
            If Not laCad = "" Then
                Dim Tecla As Integer = Asc(laCad.Substring(0, 1))
                If (Tecla > 47 And Tecla < 58) Or Tecla = 46 Or Tecla = 45 Then
                    retorno = CSng(laCad)
                    Return retorno
                End If
            End If

        Catch ex As Exception
            Debug.Print(ex.Message)

        End Try

        Return retorno
    End Function

    ''' <summary>
    ''' Assigning through the property lets Dialogos show the change before the tooltips are
    ''' removed.
    ''' </summary>
    Private Sub Casillatexto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        If _ARK_Varias_Fuentes Then
            _ARK_Varias_Fuentes = False
            If elGlobo IsNot Nothing Then elGlobo.RemoveAll()
        End If
    End Sub

    Private Sub Casillatexto_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        If Not _ARK_Varias_Fuentes Then Exit Sub
        Dim die As New Dialogos
        ' One ToolTip is created on the first hover and reused after that.
        If elGlobo Is Nothing Then elGlobo = New ToolTip

        die.ColocoGloboVariasFuentes(CType(sender, Control), elGlobo, Ph0HMQbvJGHAgPfXdv.BSaoLtU7UG(11584))

    End Sub

    Private Sub CasillaTexto_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' Places the arrows again and sets their visibility to match the slider flag.
        ColocoBotonesSlider()
    End Sub

    Private Sub aBotHoldDown(sender As Object, e As MouseEventArgs) Handles _botonAdd.MouseDown, _botonDel.MouseDown
        botonPulsado = CType(sender, PictureBox)
        elReloj.Interval = 50
        elReloj.Enabled = True

    End Sub
    Private Sub aBotHoldReleaseUp(sender As Object, e As MouseEventArgs) Handles _botonAdd.MouseUp, _botonDel.MouseUp
        elReloj.Enabled = False

    End Sub

    ''' <summary>
    ''' Reads the current value, steps it, clamps it and writes it back through Text so it is
    ''' formatted. Example: 1.0 with a step of 0.1, minimum 0 and maximum 2 rises by 0.1 each tick
    ''' until it holds at 2.
    ''' </summary>
    Private Sub elReloj_Tick(sender As Object, e As EventArgs) Handles elReloj.Tick
        Dim num As Single = GetSingle()
        ' A Name that matches this string adds the step; any other name subtracts it.
        If botonPulsado.Name = Ph0HMQbvJGHAgPfXdv.BSaoLtU7UG(11672) Then
            num += mIncrementoSlider
        Else
            num -= mIncrementoSlider
        End If

        ' The minimum is applied first, so a maximum set below it wins.
        If num < mValorMinimo Then num = mValorMinimo
        If Not mValorMaximo = -1 Then
            If num > mValorMaximo Then num = mValorMaximo
        End If

        Text = CStr(num)

        'aquí evalúo el evento
        RaiseEvent SliderCambiado(num)

    End Sub

End Class
