' Provides the CAD-Zoom LISP function, which opens Form_CAD_Zoom after a license check and returns
' T, or nil on failure.
Option Strict Off
Option Explicit On

Imports Autodesk.AutoCAD.Runtime
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.EditorInput

Public Class CAD_Zoom
    Private prot As New EvteTro.ProteccionPlus
    <LispFunction("CAD-Zoom")> _
    Public Function cad_zoom(ByVal args As ResultBuffer) As Object
        Dim result As ResultBuffer
        Try
            If Not prot.ChequeoProteccion("CAD-Zoom", Nothing, 15) Then
                result = New ResultBuffer(New TypedValue(LispDataType.Nil, False))
                Return result
            End If

            Dim dlg As New Form_CAD_Zoom
            ' The dialog is modeless, so the function returns at once while the form stays open
            ' alongside the drawing.
            Application.ShowModelessDialog(dlg)

        Catch ex As Autodesk.AutoCAD.Runtime.Exception
            result = New ResultBuffer(New TypedValue(LispDataType.Nil, False))
            Return result
        End Try

        result = New ResultBuffer(New TypedValue(LispDataType.T_atom, True))
        Return result
    End Function
    ''' <summary>
    ''' Wraps a raw window handle as an IWin32Window, the type Windows Forms accepts as a dialog
    ''' owner.
    ''' </summary>
    Public Class WindowWrapper
        Implements System.Windows.Forms.IWin32Window

        Public Sub New(ByVal Handle As IntPtr)
            private_Handle = Handle
        End Sub

        Public ReadOnly Property Handle() As IntPtr _
        Implements System.Windows.Forms.IWin32Window.Handle
            Get
                Return private_Handle
            End Get
        End Property

        Dim private_Handle As IntPtr
    End Class
End Class
