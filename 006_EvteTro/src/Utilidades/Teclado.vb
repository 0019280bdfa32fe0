Option Explicit On

Namespace Utilidades
''' <summary>
''' Reports the keys pressed in the program's own windows (the thread's message loop, through an
''' IMessageFilter) until it is disposed. A handler that sets GrabarLeerTecla keeps the key from
''' reaching the window.
''' </summary>
Public Class Teclado
    Implements IMessageFilter, IDisposable

    Public Event TecladoPulsado(ByVal Tecla As System.Windows.Forms.Keys, ByRef GrabarLeerTecla As Boolean)

    Private Const WM_KEYDOWN As Integer = &H100
    Private Const WM_SYSKEYDOWN As Integer = &H104
    Private mActivo As Boolean

    Public Sub New()
        Application.AddMessageFilter(Me)
        mActivo = True
    End Sub

    Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
        If m.Msg <> WM_KEYDOWN AndAlso m.Msg <> WM_SYSKEYDOWN Then Return False
        Dim tecla As Keys = CType(m.WParam.ToInt64 And &HFFFF, Keys)
        ' The window messages give Control and Alt without a side; bit 24 of lParam marks the
        ' right-hand key.
        Dim derecha As Boolean = (m.LParam.ToInt64 And &H1000000) <> 0
        Select Case tecla
            Case Keys.ControlKey : tecla = If(derecha, Keys.RControlKey, Keys.LControlKey)
            Case Keys.Menu : tecla = If(derecha, Keys.RMenu, Keys.LMenu)
        End Select
        Dim GrabarLeerTecla As Boolean = False
        RaiseEvent TecladoPulsado(tecla, GrabarLeerTecla)
        Return GrabarLeerTecla
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If mActivo Then Application.RemoveMessageFilter(Me)
        mActivo = False
    End Sub
End Class
End Namespace
