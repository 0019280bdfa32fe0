' Keeps an editable list of parcel names in a form. Entries come from a text file with one name
' per line, from hand entry, or from registry values saved under the key "bls-Localización
' parcelas". Choosing or typing a file path clears the list and refills it from that file. Showing
' the form appends the saved values to the list. When the top bar reports button 1, the current
' list replaces the saved values, and the clear button empties both the list and the registry.
Imports EvteTro

Public Class Top_LocParcelas

    Public barrasuperior As BarraSuperior

    Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Dim camino As String = ""
        LanguageSelector.CaminoDialogo = camino
        ' The bar gets an empty dialog path, and the same instance is handed to StorageControl, so
        ' both work with one object.
        barrasuperior = New EvteTro.BarraSuperior(Me, camino, 0, Nothing, True, True)
        StorageControl.BarraSuperior = barrasuperior


    End Sub


    Private Sub AddParcela_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddParcelButton.Click

        ' Only names whose text exactly matches an existing entry are skipped; an empty name is
        ' not rejected, so one empty entry can be added.
        If Not ParcelsListBox.Items.Contains(NameTextBox.Text) Then
            ParcelsListBox.Items.Add(NameTextBox.Text)
        End If

    End Sub

    Private Sub SelArchivo_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) Handles SelectFileButton.Click

        Dim openFileDialog1 As New OpenFileDialog
        With openFileDialog1
            .Title = LanguageSelector.msg(1, "Selecciona_archivo")
            .Filter = LanguageSelector.msg(2, "Archivos_Texto|*.txt|Todos|*.*")
            .InitialDirectory = Application.StartupPath
            .AddExtension = True
            .CheckFileExists = False
            If openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                FilePathTextBox.Text = openFileDialog1.FileName
            End If
            ' This runs even when the dialog is cancelled, rebuilding the list from whatever path
            ' the box holds; after OK with a new path, the TextChanged handler has already
            ' reloaded once.
            RellenarDesdeArchivo()
        End With


    End Sub


    Private Sub barrasuperior_BotonPinchado(ByVal e As BarraSuperior.BotonMarcado) Handles StatusBar.BotonPinchado
        ' The window is closed through the bar before the button is checked; only button 1 saves.
        barrasuperior.CerrarVentana(e)
        If e = 1 Then
            'Guardamos las opciones para el directorio actual en el registro
            Dim reg As New EvteTro.RegWin(True)
            Dim dir As String = "bls-Localización parcelas"
            ' Old values are deleted first so that names removed from the list are not kept; each
            ' item is then written with its own text as both name and data.
            reg.Borro_lista_valores(dir)
            reg.Creo_clave_registro(dir)
            For Each item As String In ParcelsListBox.Items
                reg.Escribir_Valor(dir, item, item)
            Next

        End If

    End Sub
    Private Sub Archivo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FilePathTextBox.TextChanged

        ' Every change to the path, keystroke by keystroke, clears the list, so typing a path
        ' discards names added by hand or loaded from the registry.
        RellenarDesdeArchivo()

    End Sub

    Private Sub RellenarDesdeArchivo()
        'Utiliza el archivo seleccionado para rellenar los datos
        'Borramos el contenido de la lista:
        ParcelsListBox.Items.Clear()
        ' The list is already cleared: an empty or invalid path or a missing file leaves it empty.
        If FilePathTextBox.Text = "" Then Exit Sub

        If Not My.Computer.FileSystem.FileExists(FilePathTextBox.Text) Then Exit Sub
        Dim archivo As IO.FileInfo = My.Computer.FileSystem.GetFileInfo(FilePathTextBox.Text)

        ' File number 12 is fixed, and LineInput yields each line as one item, blank lines
        ' included.
        FileOpen(12, archivo.FullName, OpenMode.Input)

        Dim texto As String
        While Not EOF(12)
            texto = LineInput(12)

            ParcelsListBox.Items.Add(texto)
        End While

        FileClose(12)
    End Sub

    Private Sub Cargarmultilinea(ByVal sender As Object, _
                                 ByVal e As System.EventArgs) Handles MyBase.Shown

        Try
            Dim reg As New EvteTro.RegWin(True)
            ' Saved values are appended to the list rather than replacing it, and any exception is
            ' swallowed so the form still opens.
            For Each valores As Object In reg.Leo_lista_valores("bls-Localización parcelas")
                Dim linea As String = valores.Data

                ParcelsListBox.Items.Add(linea)
            Next
        Catch ex As Exception
        End Try

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearListButton.Click
        ParcelsListBox.Items.Clear()
        Dim reg As New EvteTro.RegWin(True)
        ' The saved values are removed at once, without waiting for the save button.
        reg.Borro_lista_valores("bls-Localización parcelas")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectTemplateButton.Click
        Dim openFileDialog1 As New OpenFileDialog
        With openFileDialog1
            .Title = LanguageSelector.msg(3, "Selecciona_archivo")
            .Filter = LanguageSelector.msg(4, "Archivos_Texto|*.bas|Todos|*.*")
            .InitialDirectory = Application.StartupPath
            .AddExtension = True
            .CheckFileExists = False
            .DefaultExt = "bas"

            If openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                TemplateTextBox.Text = openFileDialog1.FileName
            End If
        End With
    End Sub
    Private Sub LabelMensaje3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveSelectedButton.Click
        ' Selected items are copied first so that removals do not alter the collection being
        ' enumerated; Remove deletes the first entry with matching text.
        Dim itemsaborrar As New List(Of String)
        For Each item As String In ParcelsListBox.SelectedItems
            itemsaborrar.Add(item)
        Next
        For Each item As String In itemsaborrar
            ParcelsListBox.Items.Remove(item)

        Next

    End Sub

End Class
