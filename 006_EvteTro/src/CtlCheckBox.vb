' CheckBox that can be marked as showing data from several entities. The setter lets Dialogos show
' the change, moving the mouse shows a tooltip while the mark is on, and releasing a mouse button
' clears it.
Imports System.ComponentModel
Imports EvteTro.Utilidades
Imports k4YZTfdHaYFaukZ6Ib

Public Class CtlCheckBox
    Inherits CheckBox

#Region "Propiedades"


    <DefaultValue(False), Description("Indica si el control tiene varias fuentes, es decir si esta mostrando datos de varias entidades"), Category("_ZalmeTro")>
    Public Property _ARK_Varias_Fuentes As Boolean
        Set(valor As Boolean)
            Dim die As New Dialogos
            die.CambioEstadoVariasFuentes(Me, valor)
            mVariasFuentes = valor
        End Set
        Get
            Return mVariasFuentes
        End Get
    End Property


#End Region

    Private elGlobo As ToolTip
    Private mVariasFuentes As Boolean = False
    Public Sub New()

    End Sub

    Private Sub CtlCheckBox_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        If Not _ARK_Varias_Fuentes Then Exit Sub
        Dim die As New Dialogos
        ' One ToolTip is created on the first hover and reused after that.
        If elGlobo Is Nothing Then elGlobo = New ToolTip

        die.ColocoGloboVariasFuentes(CType(sender, Control), elGlobo, Ph0HMQbvJGHAgPfXdv.BSaoLtU7UG(11682))

    End Sub

    Private Sub CtlCheckBox_MouseUp(sender As Object, e As MouseEventArgs) Handles Me.MouseUp
        If _ARK_Varias_Fuentes Then
            ' Cleared through the setter, so Dialogos is told before the tooltips are removed.
            _ARK_Varias_Fuentes = False
            If elGlobo IsNot Nothing Then elGlobo.RemoveAll()
        End If
    End Sub
End Class
