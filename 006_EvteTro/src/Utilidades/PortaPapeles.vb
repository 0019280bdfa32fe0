Imports System.Data.OleDb

Namespace Utilidades
Public Class PortaPapeles

    Public Function Limpiar() As Boolean
        System.Windows.Forms.Clipboard.Clear()
        Return True
    End Function

    ''' <summary>
    ''' Returns the StringCollection of paths, or Nothing when the clipboard holds no file list.
    ''' </summary>
    Public Function ContieneArchivos() As Object
        Dim strPathNameOrigen As Object
        strPathNameOrigen = Nothing

        Dim strEr As Boolean = System.Windows.Forms.Clipboard.ContainsFileDropList

        If (strEr) Then
            strPathNameOrigen = System.Windows.Forms.Clipboard.GetFileDropList

        End If
        Return strPathNameOrigen
    End Function

    ''' <summary>
    ''' Each item's Name must hold a file path. SetFileDropList rejects an empty collection, and
    ''' clipboard calls need an STA thread.
    ''' </summary>
    Public Function Copiar(ByVal archivos As System.Windows.Forms.ListView.SelectedListViewItemCollection) As Object
        Dim dd As New System.Collections.Specialized.StringCollection

        For Each lvi As System.Windows.Forms.ListViewItem In archivos
            dd.Add(lvi.Name)
        Next

        System.Windows.Forms.Clipboard.SetFileDropList(dd)
        Return True


    End Function


End Class
End Namespace
