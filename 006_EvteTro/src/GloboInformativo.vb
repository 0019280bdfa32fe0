' Turns the Windows Forms tooltip into a balloon shown after a 600 ms delay, with a message kind
' that can be set in the designer.
Imports System.ComponentModel

Public Class GloboInformativo
    Inherits System.Windows.Forms.ToolTip

    <Category("_ZalmeTro"), _
        Description("Tipo de control"), _
        DefaultValue(GetType(quetipo), "")> _
    Public Property _TipoControl() As quetipo
        Get
            Return quetipoF
        End Get
        Set(ByVal Value As quetipo)
            quetipoF = Value
        End Set
    End Property
    Public Enum quetipo
        informativo = 0
        Deerror = 1
        Advertencia = 2
    End Enum
    ''' <summary>
    ''' Backing field of _TipoControl; until it is set it holds 0, which is informativo.
    ''' </summary>
    Dim quetipoF As quetipo


    Dim iconito
    Public Sub New()

        iconito = My.Resources.msgInfo
        ' The delay is in milliseconds, so the balloon appears about 0.6 seconds after the pointer
        ' rests on a control.
        InitialDelay = 600
        IsBalloon = True
        OwnerDraw = False
    End Sub

End Class
