Public Class Acc_CambiarVariable


    ''' <summary>
    ''' Loads the variable list only while it is empty, so repeated calls add no duplicates; later
    ''' calls instead select every existing entry.
    ''' </summary>
    Public Sub refrescar()
        ' ahora pongo en la lista la  variables del cuadro standard
        Dim lista_val As Object
        Dim n As Integer
        Dim elem As Object
        Dim reg As EvteTro.RegWin
        ' carga los valores de las variables del fichero a una listbox 
        If Variables.Items.Count = 0 Then
            reg = New EvteTro.RegWin(True)
            lista_val = reg.Leo_lista_valores(".", False, False, True, False)
            If lista_val IsNot Nothing Then
                For Each elem In lista_val
                    Variables.Items.Add(elem.NOMBRE)
                Next
                Variables.SelectedItem = Nothing
                Variables.SelectedValue = Nothing
            End If
        Else
            Me.Text = "No hay ninguna sección seleccionada"
            'Poner en la listbox de la derecha el nombre de las variables a modificar
            For n = 0 To VarModificar.Items.Count - 1
                elem = VarModificar.Items.Item(n)
                Me.Text = Me.Text & vbCrLf & elem
                ' VarModificar is MultiSimple, so each entry stays selected alongside the others.
                VarModificar.SelectedItems.Add(elem)
            Next
        End If
    End Sub

    Private Sub Eliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Eliminar.Click
        If VarModificar.SelectedItem IsNot Nothing Then
            ' With several entries selected, SelectedItem is only the first of them, so each click
            ' removes one entry.
            VarModificar.Items.Remove(VarModificar.SelectedItem)
        Else
            MsgBox("No hay nada seleccionado que borrar")
        End If
    End Sub

    Private Sub Variables_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Variables.MouseDoubleClick
        Dim VActive As String
        Dim NuevoNombre As String
        VActive = Variables.SelectedItem
        NuevoNombre = InputBox("Introduzca el nuevo nombre para la variable:" & VActive & "")
        ' A cancelled InputBox returns an empty string, so no entry is added for it.
        If NuevoNombre = "" Then Exit Sub
        NuevoNombre = VActive & " -> " & NuevoNombre
        VarModificar.Items.Add(NuevoNombre)
    End Sub

    Private Sub Variables_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Variables.SelectedIndexChanged

    End Sub

    Public Sub New()
        InitializeComponent()
        Idiomas1.CaminoDialogo = "Cuadros de diálogo"
    End Sub
End Class
