' Sends command text to a running AutoCAD or BricsCAD through COM late binding and waits until the
' program is idle. GetAutoCADBricsCAD picks the COM class from a registry value, returns the
' active document and sets a ByRef flag to True for AutoCAD. The other two methods call it when
' they get no document, and focus moves to the CAD window before a command is sent.
Imports EvteTro
Imports System.Runtime.InteropServices


Public Class UtilObreTro

    <DllImport("user32.dll")>
    Public Shared Function SetForegroundWindow ( _
    ByVal hWnd As IntPtr) _
    As Boolean
    End Function

    Function EjecutoOrdenAutoCAD(doc As Object, mensaje As String, formul As Form) As Boolean
        Try
            Dim b As Boolean
            Dim termino As Boolean
            ' When a document is passed in, b stays False, so it takes the BricsCAD path:
            ' "(command)" is sent first and no "_.-" prefix is added.
            If doc Is Nothing Then doc = GetAutoCADBricsCAD(b)
            ' Having no running CAD also returns True.
            If doc Is Nothing Then Return True
            MandoFocoAutoCAD(formul, doc)

            If Not b Then doc.SendCommand("(command)" & vbCr)
            If b Then mensaje = "_.-" & mensaje
            Dim Indicador As Integer = doc.SendCommand(mensaje)

            Try
                'Comprobamos que AutoCAD ha terminado su trabajo
                termino = doc.Application.GetAcadState.IsQuiescent
                ' Polls IsQuiescent while pumping Windows messages, and any polling error is
                ' swallowed with True still returned.
                Do Until termino = True
                    Application.DoEvents()
                    termino = doc.Application.GetAcadState.IsQuiescent
                Loop

            Catch ex As Exception

            End Try
            Return True
        Catch ex As Exception
            ' Only errors whose message contains "cannot convert" show a dialog; all errors return
            ' False.
            If ex.Message.Contains("cannot convert") Then
                MsgBox("Alguna de las ordenes de la tabla de codigos " & vbCrLf & _
                       "no se ha ejecutado", MsgBoxStyle.Critical, "Error")
            End If
            Return False
        End Try
    End Function
    '===========================METODOS===================   

    Sub MandoFocoAutoCAD(formul As Form, doc As Object)
        Dim isAcad As Boolean

        If doc Is Nothing Then doc = GetAutoCADBricsCAD(isAcad)
        If doc Is Nothing Then Exit Sub

        Dim AcadPointer As Long = doc.Application.HWND
        Dim hnd As New IntPtr(AcadPointer)
        ' The form is raised first, then the CAD window from its HWND.
        SetForegroundWindow(formul.Handle)
        SetForegroundWindow(hnd)
        SetForegroundWindow(hnd)
    End Sub
    Function GetAutoCADBricsCAD(ByRef isAcad As Boolean) As Object
        Try
            Dim objBricscad As Object = Nothing
            Dim objDoccad As Object = Nothing
            Dim binding_string As String
            Dim vplataf As String

            Dim winAutACad As New RegWin(True)
            vplataf = winAutACad.Leer_Valor("Software\Classes\CLSID\{xxx}\LocalServer32", "", False, False)


            If vplataf Is Nothing Then Return Nothing
            If vplataf.ToUpper.Contains("BRICSCAD") Then

                binding_string = ("Bricscad.Application")

                vplataf = vplataf.Substring(0, 4)
                binding_string = "Bricscad.Application"
                isAcad = False

            Else
                ' The first four characters, with dots removed, form the ProgID suffix: "24.1"
                ' gives "AutoCAD.Application241". A shorter value throws, and the method returns
                ' Nothing.
                vplataf = vplataf.Substring(0, 4)
                Dim version_soft = vplataf.Replace(".", "")

                binding_string = ("AutoCAD.Application" & version_soft)
                isAcad = True
            End If

            ' With no path, GetObject attaches to a running instance; if none exists it throws,
            ' and Nothing is returned.
            objBricscad = GetObject(, binding_string)
            If objBricscad Is Nothing Then Return Nothing

            objDoccad = objBricscad.ActiveDocument
            If objDoccad Is Nothing Then Return Nothing

            Return objDoccad

        Catch ex As Exception
            Return Nothing

        End Try
    End Function

End Class
