''' <summary>
''' A status-bar user control that shows the program's name and developer, offers accept and cancel
''' labels, and reports which one was clicked through the BotonPinchado event. The constructor
''' translates both labels' texts, and Load then builds the identification line only when
''' _ARK_ShowNameProgram is true. Hovering a label shows a translated hint and draws its border, and
''' leaving either label clears both. Every resize keeps the control one pixel shorter than the
''' inner strip Barra.
''' </summary>
Public Class BarraEstado
    Public Event BotonPinchado(ByVal boton As BarraSuperior.BotonMarcado)
    Private mstrProteccion As String = "Si se desea comprobar la protección."
    Private mblnCheckProteccion As Boolean = True
    Private winSplash As System.Windows.Forms.Form = Nothing
    Private mblnShowNameProgram As Boolean = True

    Dim m_idioma As New Idiomas()

    <System.ComponentModel.DefaultValue(GetType(Boolean), "Si se desea comprobar la protección.")> _
    <System.ComponentModel.Category("_ZalmeTro")> _
    Public Property _ARK_checkProteccion() As Boolean
        Get
            Return mblnCheckProteccion
        End Get
        Set(ByVal Value As Boolean)
            mblnCheckProteccion = Value
        End Set
    End Property

    ''' <summary>
    ''' This default value equals the field's initial text, so the designer treats that text as
    ''' unchanged.
    ''' </summary>
    <System.ComponentModel.DefaultValue(GetType(String), "Si se desea comprobar la protección.")> _
    <System.ComponentModel.Category("_ZalmeTro")> _
    Public Property _ARK_Proteccion() As String
        Get
            Return mstrProteccion
        End Get
        Set(ByVal Value As String)
            mstrProteccion = Value
        End Set
    End Property

    <System.ComponentModel.DefaultValue(GetType(Boolean), "Ver esquina de resize.")> _
    <System.ComponentModel.Category("_ZalmeTro")> _
    Public Property SizingGrip() As Boolean
        Get
            Return Barra.SizingGrip
        End Get
        Set(ByVal Value As Boolean)
            Barra.SizingGrip = Value
        End Set
    End Property


    <System.ComponentModel.DefaultValue(GetType(Boolean), "Mostrar identificación de programa.")> _
    <System.ComponentModel.Category("_ZalmeTro")> _
    Public Property _ARK_ShowNameProgram() As Boolean
        Get
            Return mblnShowNameProgram
        End Get
        Set(ByVal Value As Boolean)
            mblnShowNameProgram = Value
        End Set
    End Property

    Public Sub New()
        InitializeComponent()

        m_idioma.FuerzoClaveIdioma("RegWin", Nothing)

        ' Each label's Name is passed as the lookup key, together with its designer text. This
        ' runs after InitializeComponent because both labels must already exist.
        Me.Aceptar.Text = m_idioma.TraduzcoTextoSimple(Me.Aceptar.Name, Me.Aceptar.Text, Nothing)
        Me.Cancelar.Text = m_idioma.TraduzcoTextoSimple(Me.Cancelar.Name, Me.Cancelar.Text, Nothing)

    End Sub

    Private Sub BarraEstado_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A new RegWin is built on every load. The shown text is the program name, then the
        ' translated message 1, then the company name, joined with no added spaces.
        Dim regWin As New RegWin(True)
        If (mblnShowNameProgram = True) Then
            Me.Programa.Text = regWin.NombrePrograma + m_idioma.msg(1, "desarrolladoPor") + regWin.NombreEmpresa
        Else
            Me.Programa.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Protection state is cleared and the splash form is disposed only if one was set. Any
    ''' exception here is caught and ignored.
    ''' </summary>
    Private Sub BarraEstado_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        Try
            Me.mstrProteccion = Nothing
            mblnCheckProteccion = False
            If Not winSplash Is Nothing Then
                winSplash.Dispose()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Boton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancelar.Click, Aceptar.Click
        Dim boton As BarraSuperior.BotonMarcado
        'CREO EL ELEMENTO TOOLSTRIPITEM SELECIONADO
        Try
            ' The Tag is read late-bound and upper-cased, so "true" and "True" both match. Any
            ' other Tag leaves boton at its type's default value, and the event below is still
            ' raised with that value.
            Select Case UCase(sender.Tag)
                Case "FALSE"
                    boton = BarraSuperior.BotonMarcado.Salir
                Case "TRUE"
                    boton = BarraSuperior.BotonMarcado.Ok
            End Select
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try

        Try
            ' The event is raised even when the Tag lookup above failed. Exceptions from handlers
            ' are caught and only printed to debug output.
            RaiseEvent BotonPinchado(boton)
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Sub

    Private Sub BarraEstado_HandleCreated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.HandleCreated
    End Sub

    Private Sub BarraEstado_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The height is recomputed from Barra on every resize, so it cannot be set independently.
        Me.Height = Barra.Height - 1
    End Sub

    Private Sub VisualKeyMsg(ByVal sender As Object, ByVal e As System.EventArgs) Handles Aceptar.MouseHover
        ' Only Aceptar's hover uses message 2, and Cancelar's handler below uses message 3.
        Me.Mensaje.Text = Me.m_idioma.msg(2, "VisualKeyMsg_Accept")
        Me.Aceptar.BorderSides = ToolStripStatusLabelBorderSides.All
    End Sub
    Private Sub VisualKeyMsg_cancel(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancelar.MouseHover
        Me.Mensaje.Text = Me.m_idioma.msg(3, "VisualKeyMsg_Cancel")
        Me.Cancelar.BorderSides = ToolStripStatusLabelBorderSides.All
    End Sub
    ''' <summary>
    ''' Leaving either label clears the hint and removes the borders of both labels, whichever one
    ''' was hovered.
    ''' </summary>
    Private Sub VisualKeyMsg_exit(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancelar.MouseLeave, Aceptar.MouseLeave
        Me.Mensaje.Text = ""
        Me.Aceptar.BorderSides = ToolStripStatusLabelBorderSides.None
        Me.Cancelar.BorderSides = ToolStripStatusLabelBorderSides.None
    End Sub
End Class
