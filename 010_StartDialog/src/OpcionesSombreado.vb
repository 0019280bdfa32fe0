Imports EvteTro.BarraSuperior
Imports System.Resources
Public Class OpcionesSombreado

    ''' <summary>
    ''' Set in the constructor only after InitializeComponent has run.
    ''' </summary>
    Public BarraSuperior As EvteTro.BarraSuperior

#Region "Ciclo de vida del Formulario"
    'Constructor
    Public Sub New()
        'Necesario para diseñador.
        InitializeComponent()

        'Rescata el BarraSuperior 
        BarraSuperior = New EvteTro.BarraSuperior(Me, "STARTDIALOG", EvteTro.BarraSuperior.tipoForm.Propiedades, Nothing, True, True, Nothing)
    End Sub

    'Se produce al pulsar un botón de la barra de estado
    Private Sub Cerrando(ByVal o As BotonMarcado) Handles StatusBar.BotonPinchado
        ' Every status bar button press lands here, and closing the window is left to
        ' BarraSuperior.
        Me.BarraSuperior.CerrarVentana(o, False, "")
    End Sub
#End Region
End Class
