Imports EvteTro
Partial Public Class Form_CAD_Backup

#Region "Documentacion"
    '*****************************************************************************************************************************
    'Descripción: Este fichero contiene el formulario y la forma de invocarlo que se encarga de guardar y proteger los ficheros *
    '*****************************************************************************************************************************
    '05-02-2009 
#End Region
    Public BarraSuperior As EvteTro.BarraSuperior
    Private GestorProteccion As New EvteTro.ProteccionPlus
    Private _Caminoregistro As String = "Software\ProteccionFicheros\Varios"

#Region "Contructor CS"
    Public Sub New()
        Try
            InitializeComponent()
            Idiomas1.CaminoDialogo = _Caminoregistro

            BarraSuperior = New EvteTro.BarraSuperior(Me, _Caminoregistro, EvteTro.BarraSuperior.tipoForm.Estandar, Nothing, True, True, Nothing)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

#Region "Control de Botones"
    ' Evento creado para controlar el formulario de dialogo.
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Dim dat As String       ' Declaración de variables.
        ' Handles Shown rather than Load, so this runs once, after the form is first displayed.
        ' The If(False, 0, 10) always passes 10. If the check fails, the window is closed with
        ' button value -1.
        If GestorProteccion.ChequeoProteccion("Backups CAD", Idiomas1.Idioma, If(False, 0, 10)) Then
            dat = Directorio.Text
            ' Directorio is a hidden field holding the folder mode as text. These strings must
            ' match the ones written in Interpretador exactly. Any other value leaves every radio
            ' button as designed.
            Select Case dat
                Case "Automático" : DIR_MISMO.Checked = True
                Case "Especificar" : DIR_OTRO.Checked = True
                Case "Subdirectorio" : DIR_SUB.Checked = True
            End Select
            ' This is left empty unless in demo mode.
            Id.Text = CStr(IIf(GestorProteccion.isDemostracion, GestorProteccion.IdentificadorVersionDemo, "")) ' Código de protección para registrar el programa.
            completo()
        Else
            BarraSuperior.CerrarVentana(CType(-1, EvteTro.BarraSuperior.BotonMarcado), False, "")
        End If
    End Sub
    'Sirve para controlar el Evento del formulario.
    Private Sub completo()
        ' This loop runs before the per-option lines below. Every panel it returns takes the
        ' CopiasOn state, and the per-option lines then narrow it.
        Dim dialo As New EvteTro.Utilidades.Dialogos : dialo.BuscoControlesByTipo("System.Windows.Forms.Panel", Me, Nothing)
        For Each ind As Integer In dialo.listacont.Keys
            With dialo.listacont(ind)
                .Enabled = CopiasOn.Checked()
            End With
        Next
        PanelsubDir.Enabled = CopiasOn.Checked AndAlso DIR_SUB.Checked
        PanelOtroDir.Enabled = CopiasOn.Checked AndAlso DIR_OTRO.Checked
        PanelNombre.Enabled = CopiasOn.Checked AndAlso AddSufijo.Checked
        PanelInteligente.Enabled = CopiasOn.Checked AndAlso CopiaInteligente.Checked
        PanelInborrable.Enabled = CopiasOn.Checked AndAlso CopiaInborrable.Checked
    End Sub
    'Sirve para controlar el Evento del formulario.
    Private Sub Interpretador(ByVal Ape As EvteTro.BarraSuperior.BotonMarcado) Handles BarraEstado1.BotonPinchado
        If Ape = BarraSuperior.BotonMarcado.Aplicar Then
            If DIR_MISMO.Checked Then
                Directorio.Text = "Automático"
            End If
            If DIR_OTRO.Checked Then
                Directorio.Text = "Especificar"
            End If
            If DIR_SUB.Checked Then
                Directorio.Text = "Subdirectorio"
            End If
        End If
        ' Directorio is updated before the window closes, so the closing step sees the chosen
        ' mode.
        BarraSuperior.CerrarVentana(Ape, False, "")
        If Ape = BarraSuperior.BotonMarcado.Aplicar Then
            Dim reg As New RegWin(True)
            ' If OneDriveCommercial is not set, the value name is just "\repositorio\CAD".
            reg.Escribir_Valor(_Caminoregistro & "\", Environment.GetEnvironmentVariable("onedrivecommercial") & "\repositorio\CAD", If(Me.CopiasOn.Checked, "ON", "OFF"), False, False, True)
        End If
    End Sub
    'Sirve para controlar el Evento del formulario.
    Private Sub DIR_MISMO_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DIR_MISMO.CheckedChanged, DIR_SUB.CheckedChanged, DIR_OTRO.CheckedChanged
        ' A radio switch raises CheckedChanged on both buttons, so completo runs twice. Because it
        ' recomputes every state, repeated calls give the same result.
        completo()
    End Sub
    'Sirve para controlar el Evento del formulario.
    Private Sub CopiasOn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopiasOn.CheckedChanged
        completo()
    End Sub
    'Sirve para controlar el Evento del formulario.
    Private Sub CopiaInborrable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopiaInborrable.CheckedChanged
        completo()
    End Sub
    'Sirve para controlar el Evento del formulario.
    Private Sub CopiaInteligente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopiaInteligente.CheckedChanged
        completo()
    End Sub
    'Sirve para controlar el Evento del formulario.
    Private Sub AddSufijo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddSufijo.CheckedChanged
        completo()
    End Sub
#End Region
End Class
