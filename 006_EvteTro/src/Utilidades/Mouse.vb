Option Explicit On

Namespace Utilidades
''' <summary>
''' Reports the mouse clicks in the program's own windows (the thread's message loop, through an
''' IMessageFilter) from its creation until UnhookMouse. The event gives the button and the screen
''' position of the pointer.
''' </summary>
Public Class Mouse
    Implements IMessageFilter

    Public Event MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)

    Private Const WM_LBUTTONDOWN As Integer = &H201
    Private Const WM_RBUTTONDOWN As Integer = &H204
    Private Const WM_MBUTTONDOWN As Integer = &H207
    Private mActivo As Boolean

    Public Sub New()
        Application.AddMessageFilter(Me)
        mActivo = True
    End Sub

    Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
        Dim boton As MouseButtons
        Select Case m.Msg
            Case WM_LBUTTONDOWN : boton = MouseButtons.Left
            Case WM_RBUTTONDOWN : boton = MouseButtons.Right
            Case WM_MBUTTONDOWN : boton = MouseButtons.Middle
            Case Else : Return False
        End Select
        Dim punto As Point = Control.MousePosition
        RaiseEvent MouseDown(Me, New MouseEventArgs(boton, 1, punto.X, punto.Y, 0))
        Return False
    End Function

    Public Sub UnhookMouse()
        If mActivo Then Application.RemoveMessageFilter(Me)
        mActivo = False
    End Sub
End Class
End Namespace
