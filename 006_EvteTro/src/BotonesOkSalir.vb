''' <summary>
''' A user control that shows up to three buttons (OK, exit and help) and reports which one was
''' clicked through the BotonPinchado event. Its properties choose which buttons are visible, which
''' help file and topic to open, and one flag read in the OK case. Visibility is applied by
''' Actierbot, which runs on Load and, in the designer only, whenever a visibility property changes.
''' A click on OK or exit raises the event, while a help click opens compiled help itself and
''' returns without raising it.
''' </summary>
<System.ComponentModel.DefaultEvent("BotonPinchado")> _
Public Class BotonesOkSalir

    Sub New()

        ' Llamada necesaria para al diseñador.
        InitializeComponent()

        ' Agregue el código de inicialización después de llamar a InitializeComponent().
    End Sub


    ''' <summary>
    ''' Visibility flags for the three buttons; all start visible and are copied to the buttons only
    ''' by Actierbot.
    ''' </summary>
    Private lboton_ok As Boolean = True
    Private lboton_salir As Boolean = True
    Private lboton_ayuda As Boolean = True

    Private lProteccion As String = "botonespyme"
    Private lArchivoAyuda As String = "EMARKI.chm"

    ''' <summary>
    ''' Read only in the OK branch of the click handler.
    ''' </summary>
    Private jcheckProte As Boolean = True
    ''' <summary>
    ''' When left empty, a help click reads the topic from the registry instead.
    ''' </summary>
    Private idAyuda As String = ""
    <System.ComponentModel.DefaultValue(GetType(Boolean), "Si se desea comprobar la protección."), _
     System.ComponentModel.CategoryAttribute("_ZalmeTro")> _
    Public Property _ARK_checkProteccion() As Boolean
        Get
            Return jcheckProte
        End Get
        Set(ByVal Value As Boolean)
            jcheckProte = Value
        End Set
    End Property

    <System.ComponentModel.DefaultValue(GetType(String), "Si se desea comprobar la protección."), _
     System.ComponentModel.CategoryAttribute("_ZalmeTro")> _
    Public Property _ARK_Proteccion() As String
        Get
            Return lProteccion
        End Get
        Set(ByVal Value As String)
            lProteccion = Value
        End Set
    End Property
    <System.ComponentModel.DefaultValue(GetType(String), "Id del comando para la ayuda."), _
     System.ComponentModel.CategoryAttribute("_ZalmeTro")> _
    Public Property _ARK_IdAyuda() As String
        Get
            Return idAyuda
        End Get
        Set(ByVal Value As String)
            idAyuda = Value
        End Set
    End Property

    <System.ComponentModel.DefaultValue(GetType(String), "Archivo de ayuda."), _
    System.ComponentModel.CategoryAttribute("_ZalmeTro")> _
    Public Property _ARK_ArchivoAyuda() As String
        Get
            Return lArchivoAyuda
        End Get
        Set(ByVal Value As String)
            lArchivoAyuda = Value
        End Set
    End Property

    <System.ComponentModel.DefaultValue(GetType(Boolean), "¿Boton de OK?"), _
    System.ComponentModel.CategoryAttribute("_ZalmeTro")> _
    Public Property _ARK_Boton_Ok() As Boolean
        Get
            Return lboton_ok
        End Get
        Set(ByVal Value As Boolean)
            lboton_ok = Value
            ' At run time the new value is stored but not applied, because Actierbot is only
            ' called from Load; a change made after Load leaves the button as it was.
            If Me.DesignMode Then Actierbot()
        End Set
    End Property

    <System.ComponentModel.DefaultValue(GetType(Boolean), "¿Boton de Salir?"), _
    System.ComponentModel.CategoryAttribute("_ZalmeTro")> _
    Public Property _ARK_Boton_Salir() As Boolean
        Get
            Return lboton_salir
        End Get
        Set(ByVal Value As Boolean)
            lboton_salir = Value
            If Me.DesignMode Then Actierbot()
        End Set
    End Property

    <System.ComponentModel.DefaultValue(GetType(Boolean), "¿Boton de Ayuda?"), _
    System.ComponentModel.CategoryAttribute("_ZalmeTro")> _
    Public Property _ARK_Boton_Ayuda() As Boolean
        Get
            Return lboton_ayuda
        End Get
        Set(ByVal Value As Boolean)
            lboton_ayuda = Value
            If Me.DesignMode Then Actierbot()
        End Set
    End Property

    Private Sub nMostrarll(ByVal e As Object, ByVal o As System.EventArgs) Handles Me.Load
        Actierbot()
    End Sub

    Public Event BotonPinchado(ByVal boton As BarraSuperior.BotonMarcado)

    ''' <summary>
    ''' The button is told apart by its Tag, trimmed, so the designer Tags must be exactly "Sal",
    ''' "Ok" or "Ayu" apart from surrounding spaces.
    ''' </summary>
    Private Sub eClickPnd(ByVal e As Object, ByVal o As System.EventArgs) Handles OK.Click, Ayuda.Click, Salir.Click
        Dim v As BarraSuperior.BotonMarcado
        Try
            Select Case Trim(e.Tag)
                Case "Sal"
                    v = BarraSuperior.BotonMarcado.Salir
                    GoTo Enviarv
                Case "Ok"
                    v = BarraSuperior.BotonMarcado.Ok
                    ' When the flag is False the Select simply ends and execution still falls
                    ' through to Enviarv, so the event is raised either way.
                    If _ARK_checkProteccion Then
                        GoTo Enviarv
                    End If
                Case "Ayu" 'ayuda
                    Try

                        Dim regist As New RegWin(True)
                        ' The help file path is the registry folder joined with a fixed subfolder;
                        ' with a folder C:\App and the default file this gives
                        ' C:\App\Compilado\interfaz\EMARKI.chm.
                        Dim DirProgr As String = regist.Leer_Valor(Ayring, _
                                                                   Carpetaitaliana, _
                                                                   False, _
                                                                   False) _
                                                 & "\Compilado\interfaz\" _
                                                 + _ARK_ArchivoAyuda
                        Dim temaver As String = idAyuda
                        If idAyuda = "" Then
                            temaver = regist.Leer_Valor(Ayring, _
                                                        TemaAyuda, _
                                                        False, _
                                                        False)

                        End If
                        ' The topic name gets ".htm" appended, so an idAyuda of clientes opens
                        ' clientes.htm inside the help file.
                        If My.Computer.FileSystem.FileExists(DirProgr) Then
                            Help.ShowHelp(DirectCast(Me.Parent, Control), _
                                          DirProgr, _
                                          temaver & ".htm")
                        Else
                            MsgBox("Menú Ayuda capturado por el Sr. Gómez", MsgBoxStyle.Critical)

                        End If
                        ' Returning here keeps a help click from reaching Enviarv, so listeners
                        ' never see a help button event.
                        Exit Sub
                    Catch exn As Exception
                        Debug.Print(exn.Message)
                        MsgBox("Menú Ayuda capturado por el Sr. Gómez.", MsgBoxStyle.Critical)
                        Exit Sub
                    End Try
            End Select
        Catch ex As Exception
            ' After an error, execution continues to Enviarv and the event is raised with whatever
            ' v holds.
            Debug.Print(ex.Message)
        End Try
' A Tag matching no case leaves v at its default zero value, and that value is still sent to
' listeners.
Enviarv:
        Try
            ' Exceptions from event handlers are printed to the debug output and shown to the user.
            RaiseEvent BotonPinchado(v)
        Catch exn As Exception
            Debug.Print(exn.Message)
            MsgBox(exn.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    ''' <summary>
    ''' Shared by Load and the designer-time property setters to sync the buttons with the three
    ''' flags.
    ''' </summary>
    Private Sub Actierbot()
        OK.Visible = _ARK_Boton_Ok
        Salir.Visible = _ARK_Boton_Salir
        Ayuda.Visible = _ARK_Boton_Ayuda
    End Sub


End Class
