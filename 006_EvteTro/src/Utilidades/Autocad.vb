Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic
Namespace Utilidades
''' <summary>
''' Finds the main CAD window by scanning top-level windows, enables or disables it around dialogs,
''' types keystrokes into it, tells which CAD product is installed and reads drawing layers through
''' COM.
''' </summary>
Public Class AutoCAD


    Private myIdiomas As New Idiomas
    ''' <summary>
    ''' Cached handle of the CAD window; 0 means not found yet, so callers run Cojo_Ventana_AutoCAD
    ''' again on their next use.
    ''' </summary>
    Public VentanaACAD As Integer = 0

    Const GW_HWNDNEXT As Integer = 2
    Const GW_CHILD As Integer = 5
    Const KEYEVENTF_KEYUP As Integer = &H2
    Const VK_SHIFT = &H10
    Const VK_CONTROL = &H11
    Const VK_MENU = &H12

    Public Declare Function EnableWindow Lib "user32" (ByVal hwnd As Integer, ByVal fEnable As Integer) As Integer
    Public Declare Function FindWindow Lib "user32" Alias "FindWindowA" (ByVal lpClassName As String, ByVal lpWindowName As String) As Integer
    Public Declare Function GetParent Lib "user32" (ByVal hwnd As Integer) As Integer
    Public Declare Function FindWindowEx Lib "user32" Alias "FindWindowExA" (ByVal hWnd1 As Integer, ByVal hWnd2 As Integer, ByVal lpsz1 As String, ByVal lpsz2 As String) As Integer
    Public Declare Function GetClassName Lib "user32" Alias "GetClassNameA" (ByVal hwnd As Integer, ByVal lpClassName As String, ByVal nMaxCount As Integer) As Integer
    Public Declare Function GetDesktopWindow Lib "user32" () As Integer
    Public Declare Function GetWindow Lib "user32" (ByVal hwnd As Integer, ByVal wCmd As Integer) As Integer
    Public Declare Function GetWindowText Lib "user32" Alias "GetWindowTextA" (ByVal hwnd As Integer, ByVal lpString As String, ByVal cch As Integer) As Integer
    Public Declare Sub keybd_event Lib "user32" (ByVal bVk As Byte, ByVal bScan As Byte, ByVal dwFlags As Integer, ByVal dwExtraInfo As Integer)
    Public Declare Function VkKeyScan Lib "user32" Alias "VkKeyScanA" (ByVal csChar As Byte) As Integer
    Public Declare Function MapVirtualKey Lib "user32" Alias "MapVirtualKeyA" (ByVal wCode As Integer, ByVal wMapType As Integer) As Integer
    Public Declare Function GetForegroundWindow Lib "user32" () As Integer
    Public Declare Function SetForegroundWindow Lib "user32" (ByVal hwnd As Integer) As Integer




    Sub New()
        myIdiomas.FuerzoClaveIdioma("56466", Nothing)
    End Sub

    Dim StopStopADI As String = ""
    Sub CierroDialogo()
        Try
            If StopStopADI <> "" Then
            End If
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Parametros(0) is the key of the form to return. The optional Parametros(1) is kept in
    ''' StopStopADI for later calls, and "NO" leaves the CAD window enabled. An empty Parametros or
    ''' a missing key returns Nothing.
    ''' </summary>
    Function InicioDialogo(ByVal Parametros As Object, ByVal formularios As SortedDictionary(Of String, System.Windows.Forms.Form)) As System.Windows.Forms.Form
        Dim s As System.Windows.Forms.Form = Nothing
        If Parametros.count = 0 Then
            MsgBox(myIdiomas.msg(1, "56560"), MsgBoxStyle.OkOnly)
            Exit Function
        End If
        Dim clave As String
        clave = Parametros(0)
        Try
            If Parametros.count > 1 Then
                StopStopADI = Parametros(1)
            End If
            s = formularios.Item(clave)
            If Not s Is Nothing Then
                If StopStopADI <> "NO" Then
                    StopStartAutoCAD(True)
                End If
            End If
        Catch ex As Exception
        End Try
        Return s
    End Function

    ''' <summary>
    ''' True disables mouse and keyboard input to the CAD window and False enables it again. Any
    ''' message is typed after that step. Always returns True, even when no window was found.
    ''' </summary>
    Public Function StopStartAutoCAD(Optional ByVal parar As Boolean = True, Optional ByVal mensaje As String = Nothing)
        If VentanaACAD = 0 Then
            VentanaACAD = Cojo_Ventana_AutoCAD()
        End If
        If VentanaACAD <> 0 Then
            If parar = True Then
                EnableWindow(VentanaACAD, 0)
            Else
                EnableWindow(VentanaACAD, 1)
            End If
            If mensaje IsNot Nothing Then
                MandoMensajeAutoCAD(mensaje)
            End If
        End If
        Return True
    End Function


    ''' <summary>
    ''' Introduzco la sucesión de teclas que me dicen
    ''' </summary>
    ''' <param name="mensaje">Sucesión de teclas a mandar</param>
    Public Sub MandoMensajeAutoCAD(ByVal mensaje As String)
        If VentanaACAD = 0 Then
            VentanaACAD = Cojo_Ventana_AutoCAD()
        End If
        Send_Keys(mensaje, VentanaACAD)
    End Sub
    ''' <summary>
    ''' Types each character by synthesizing key presses in the foreground window, so the target
    ''' must hold focus for every character.
    ''' </summary>
    Public Sub Send_Keys(ByVal KeysToSend As String, ByVal WindowToSendTo As Integer)
        Dim Chars As Integer
        Dim Shift As Boolean
        Dim Ctrl As Boolean
        Dim Alt As Boolean
        Dim I As Integer
        Dim Cont As Integer
        Dim jjj As Integer
        If KeysToSend = "" Then
            Exit Sub
        End If
        If WindowToSendTo = 0 Then
            Exit Sub
        End If
        For I = 1 To Len(KeysToSend)
            ' VkKeyScan puts the virtual key in the low byte and the modifiers in the high byte (1
            ' Shift, 2 Ctrl, 4 Alt). On a US layout "A" gives &H141, which means Shift plus key
            ' &H41.
            jjj = VkKeyScan(Asc(Mid(KeysToSend, I, 1)))
            Chars = MapVirtualKey(jjj And &HFF, 0)
            ' Is the shift key pressed?
            Shift = ((jjj And &H100) <> 0)
            Ctrl = ((jjj And &H200) <> 0)
            Alt = ((jjj And &H400) <> 0)
            jjj = jjj And &HFF
            'If shift then we need to press it, send the keystroke to the window and release the shift key
            Cont = 0
            While GetForegroundWindow() <> WindowToSendTo And Cont < 20
                Cont = Cont + 1
                SetForegroundWindow(WindowToSendTo)
            End While
            ' Stops typing when focus could not be taken, so the rest of the keys never reach
            ' another window.
            If GetForegroundWindow() <> WindowToSendTo Then
                Exit Sub
            End If
            If Shift = True Then
                keybd_event(VK_SHIFT, 0, 0, 0)
            End If
            If Ctrl = True Then
                keybd_event(VK_CONTROL, 0, 0, 0)
            End If
            If Alt = True Then
                keybd_event(VK_MENU, 0, 0, 0)
            End If
            ' The character key is pressed and then released. Modifiers are pressed before it
            ' and released after it.
            keybd_event(jjj, Chars, 0, 0)
            keybd_event(jjj, Chars, KEYEVENTF_KEYUP, 0)
            If Shift = True Then
                keybd_event(VK_SHIFT, 0, KEYEVENTF_KEYUP, 0)
            End If
            If Ctrl = True Then
                keybd_event(VK_CONTROL, 0, KEYEVENTF_KEYUP, 0)
            End If
            If Alt = True Then
                keybd_event(VK_MENU, 0, KEYEVENTF_KEYUP, 0)
            End If
        Next I
        SetForegroundWindow(WindowToSendTo)
    End Sub


    ''' <summary>
    ''' Maps the registry product name to "CAD" (BricsCAD), "ACAD" or "ZWCAD" and returns the
    ''' executable through the parameter. Any other text is returned uppercased, and the executable
    ''' falls back to acad.exe.
    ''' </summary>
    Public Function GetAutoCADBricsCAD(ByRef executable As String) As String
        Dim myReg As New RegWin(True)
        Dim Resultado As String
        Resultado = UCase(myReg.Leer_Valor("SOFTWARE\Swabian", "version", False, False))
        If Resultado.Contains("BRICSCAD") Then
            Resultado = "CAD"
        End If
        If Resultado.Contains("AUTOCAD") Then
            Resultado = "ACAD"
        End If
        If Resultado.Contains("ZWCAD") Then
            Resultado = "ZWCAD"
        End If
        Select Case Resultado
            Case "CAD"
                executable = "bricscad.exe"
            Case "ZWCAD"
                executable = "ZWCAD70.exe"
            Case Else
                executable = "acad.exe"
        End Select
        Return Resultado
    End Function
    ''' <summary>
    ''' GetObject with no path only attaches to an already running instance and never starts one.
    ''' After a failure only AutoCAD is tried a second time. Returns Nothing when nothing can be
    ''' attached.
    ''' </summary>
    Public Function CojoProcesoAutoCAD(ByVal isAutoCAD As Boolean)
        Dim procesoAutocad As Object = Nothing
        Try

            If isAutoCAD = True Then
                procesoAutocad = GetObject(, "Autocad.Application") 'AutoCAD
            Else
                procesoAutocad = GetObject(, "BricsCAD.Application")
            End If

        Catch ex As Exception
            Debug.Print(ex.Message)
            Try
                If isAutoCAD = True Then
                    procesoAutocad = GetObject(, "Autocad.Application") 'AutoCAD
                End If
            Catch exi As Exception
                Return Nothing
            End Try
        End Try
        Return procesoAutocad
    End Function
    ''' <summary>
    ''' Opens the file in the running CAD, collects layer names in index order and closes the
    ''' document. Returns Nothing when no instance exists, the file cannot be opened or any call
    ''' fails.
    ''' </summary>
    Public Function LeoLayersAutoCAD(ByVal isAcad As Boolean, ByVal NombredelArchivo As String) As List(Of String)

        ' if isAcad = False then is Bricscad

        Dim procesoAutocad As Object = Nothing
        Dim Layers As Object = Nothing
        Dim i As Integer
        Dim lista As List(Of String)
        Try
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            lista = New List(Of String)

            procesoAutocad = CojoProcesoAutoCAD(isAcad)
            If (Not procesoAutocad Is Nothing) Then
                Dim documentoAutocad As Object = Nothing
                Try
                    documentoAutocad = procesoAutocad.Documents
                Catch ex As Exception
                    MsgBox(myIdiomas.msg(2, "57082") + ex.Message, MsgBoxStyle.OkOnly)
                    Debug.Print(ex.Message)
                End Try
                Dim Documento As Object = Nothing
                Try
                    Documento = documentoAutocad.Open(NombredelArchivo)

                Catch ex As Exception
                    MsgBox(myIdiomas.msg(3, "57226") + ex.Message, MsgBoxStyle.OkOnly)
                    Debug.Print(ex.Message)
                End Try
                If Not Documento Is Nothing Then
                    Dim layerAutoCAD As Object = Nothing
                    Dim Conta As Integer = 0
                    ' Retries up to 50 times, 100 ms apart, until Layers gives an object, because the
                    ' freshly opened document may not yet answer; if it never does, Nothing is returned.
                    While Conta < 50
                        Conta = Conta + 1
                        Try
                            layerAutoCAD = Documento.Layers
                        Catch exp As Exception
                            Debug.Print(exp.Message)
                        End Try
                        If layerAutoCAD IsNot Nothing Then
                            Exit While
                        End If
                        System.Threading.Thread.Sleep(100)
                    End While
                    For i = 0 To layerAutoCAD.Count - 1
                        Dim nombre As String
                        nombre = layerAutoCAD.Item(i).Name
                        lista.Add(nombre)
                    Next
                    Documento.Close()
                Else
                    Return Nothing
                End If
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            Else
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                Return Nothing
            End If

            LeoLayersAutoCAD = lista


        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            Debug.Print(ex.Message)
            LeoLayersAutoCAD = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Walks the desktop's top-level windows in Z order and looks for a "#32770" class window whose
    ''' title, cut at the first "-", contains Auto, Bric or ZWCAD. Returns 0 when there is no match.
    ''' </summary>
    Public Function Cojo_Ventana_AutoCAD() As Integer
        Dim txtCade As String = "X"
        Dim txtWind As String = ""
        Dim ventCand As Integer
        Dim escritorio As Integer
        Dim encontrado As Integer
        escritorio = GetDesktopWindow
        ventCand = GetWindow(escritorio, GW_CHILD)
        Do
            txtCade = New String(ChrW(0), 16)
            Call GetClassName(ventCand, txtCade, 15)
            ' GetClassName writes a null-terminated name, and the text after the null is not part
            ' of it.
            If InStr(txtCade, ChrW(0)) Then
                txtCade = Left(txtCade, InStr(txtCade, ChrW(0)) - 1)
            End If
            If InStr(txtCade, "#32770") Then
                txtWind = New String(ChrW(0), 50)
                Call GetWindowText(ventCand, txtWind, 49)
                ' Example: "AutoCAD - [Dibujo1.dwg]" becomes "AutoCAD ", so the drawing name
                ' cannot cause a match.
                If InStr(txtWind, "-") Then
                    txtWind = Left(txtWind, InStr(txtWind, "-") - 1)
                End If
                If (InStr(txtWind, "Auto") Or
                   InStr(txtWind, "Bric") Or
                   InStr(txtWind, "ZWCAD")) And
                   Not InStr(txtCade, "Shell.Explorer") Then
                    encontrado = ventCand
                    ' Setting the candidate to 0 ends the Do loop on the first match.
                    ventCand = 0
                Else
                    ventCand = GetWindow(ventCand, GW_HWNDNEXT)
                End If

            Else
                ventCand = GetWindow(ventCand, GW_HWNDNEXT)
            End If
        Loop While ventCand <> 0
        VentanaACAD = encontrado
        Return encontrado
    End Function

End Class
End Namespace
