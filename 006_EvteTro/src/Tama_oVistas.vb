''' <summary>
''' Forma para manipular los tamaños del control Navegador rapido del dibujo
''' </summary>
Public Class TamañoVistas
    ''' <summary>
    ''' Raised after both sizes are written, once per slider change.
    ''' </summary>
    Public Event SliderCambiado()

    Private _DireccionRegistro As String
    Private _ProporcionArea As Decimal

    Public Sub New(ByVal direccionReg As String)

        ' Llamada necesaria al diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _DireccionRegistro = direccionReg
        'recperar los tamaños de las vistas

        Dim AreaIni As Single = 125
        ' Defaults for a failed registry read. A failure partway keeps the values already read and
        ' the defaults for the rest; with both limits at 10 the slider is fixed at 10.
        Dim largoIni As Single = 99
        Dim rminSlider As Single = 10
        Dim rmaxSlider As Single = 10
        Dim Reg As New EvteTro.RegWin(True)
        Try
            AreaIni = Reg.Leer_Valor(direccionReg, REG_TAMARea, False, False)
            largoIni = Reg.Leer_Valor(direccionReg, REG_TAMlargo, False, False)
            rminSlider = Reg.Leer_Valor(direccionReg, REG_TAMminVis, False, False)
            rmaxSlider = Reg.Leer_Valor(direccionReg, REG_TAMmaxVis, False, False)

        Catch ex As Exception
        End Try

        ' Length per unit of area, e.g. 99 / 125 = 0.792. This must be set before .Value is
        ' assigned below, because that assignment raises ValueChanged, whose handler uses the
        ' ratio.
        _ProporcionArea = largoIni / AreaIni 'esta variable solo cuando no sea imagen
        With Tamaño
            .Minimum = CInt(rminSlider)
            .Maximum = CInt(rmaxSlider)
            .SmallChange = 1
            .LargeChange = 10
            ' A saved area outside the limits is replaced by the midpoint, e.g. limits 10 and 200
            ' give Fix(105) = 105.
            If AreaIni < rminSlider Or AreaIni > rmaxSlider Then
                AreaIni = Fix((rminSlider + rmaxSlider) / 2)
            End If
            .Value = CInt(AreaIni)
        End With


    End Sub

    Private Sub Tamaño_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tamaño.ValueChanged
        Dim Reg As New EvteTro.RegWin(True)
        Reg.Escribir_Valor(_DireccionRegistro, REG_TAMArea, Tamaño.Value, False, False, True)
        ' The length is derived from the area, e.g. value 50 * 0.792 = 39.6 is stored as 39.
        Reg.Escribir_Valor(_DireccionRegistro, REG_TAMlargo, Fix((Tamaño.Value * _ProporcionArea)), False, False, True)
        RaiseEvent SliderCambiado()
    End Sub

    ''' <summary>
    ''' Opening at the cursor overrides the CenterParent start position.
    ''' </summary>
    Private Sub TamañoVistas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'este es el que hay que presetar
        Me.Location = Cursor.Position

    End Sub
End Class
