Option Strict Off
Option Explicit On
Namespace Utilidades
Public Class Iconos
    ''' <summary>
    ''' Win32 shell call that fills the SHFILEINFO passed by reference; with SHGFI_ICON in the flags
    ''' it writes an icon handle into hIcon.
    ''' </summary>
    Private Declare Function SHGetFileInfo Lib "shell32.dll" (ByVal pszPath As String, ByVal dwFileAttributes As Integer, ByRef psfi As SHFILEINFO, ByVal cbFileInfo As Integer, ByVal uFlags As Integer) As IntPtr
    Private Declare Function DestroyIcon Lib "user32.dll" (ByVal hIcon As IntPtr) As Boolean

    ''' <summary>
    ''' The flag values are combined with Or: SHGFI_ICON requests a handle, and the large or small
    ''' flag picks its size (0 for large, 1 for small).
    ''' </summary>
    Private Const SHGFI_LARGEICON = &H0     '  large icon 
    Private Const SHGFI_SMALLICON = &H1
    Private Const SHGFI_ICON = &H100

    ''' <summary>
    ''' Managed copy of the shell's record; the field order and the fixed string sizes set the byte
    ''' layout that Marshal.SizeOf reports to SHGetFileInfo.
    ''' </summary>
    Private Structure SHFILEINFO
        Public hIcon As IntPtr      '  : icono
        Public iIcon As Integer     '  : índice del icono
        Public dwAttributes As Integer  '  : SFGAO_ flags
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=260)> Public szDisplayName As String
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=80)> Public szTypeName As String
    End Structure

    Dim contadorIconos = 0
    ''' <summary>
    ''' Returns an Icon for the path, small by default or large when iconoGrande is True, or Nothing
    ''' when any step throws.
    ''' </summary>
    Function GetIconFromTypeFile(ByVal archivo As String, Optional ByVal iconoGrande As Boolean = False) As Icon


        Dim hImg As IntPtr

        Dim shinfo As SHFILEINFO
        Dim ico As Icon = Nothing

        Try
            ' Make the name fixed length.
            shinfo.szDisplayName = New String(ControlChars.NullChar, 260)
            shinfo.szTypeName = New String(ControlChars.NullChar, 80)

            ' Get the small icon.
            'ICONO PEQUEÑO
            If Not iconoGrande Then
                ' The icon is read from shinfo.hIcon, not from hImg.
                hImg = SHGetFileInfo(archivo, 0, shinfo, System.Runtime.InteropServices.Marshal.SizeOf(shinfo), SHGFI_ICON Or SHGFI_SMALLICON)
            Else
                hImg = SHGetFileInfo(archivo, 0, shinfo, System.Runtime.InteropServices.Marshal.SizeOf(shinfo), SHGFI_ICON Or SHGFI_LARGEICON)

            End If
            ' Any exception, either from the shell call or from building the icon, makes the
            ' function return Nothing.
            Using icoTemp As Icon = Icon.FromHandle(shinfo.hIcon)
                ' The clone is returned instead of icoTemp because icoTemp wraps the handle that
                ' the Finally block destroys.
                ico = CType(icoTemp.Clone(), Icon)
            End Using


        Catch ex As Exception
            Debug.Print(ex.Message)
            Return (Nothing)

        Finally
            ' Runs on both success and failure, so the shell's icon handle is released once the
            ' clone exists; a zero handle means there is nothing to free.
            If shinfo.hIcon <> IntPtr.Zero Then DestroyIcon(shinfo.hIcon)
        End Try
        Return ico

    End Function
End Class
End Namespace
