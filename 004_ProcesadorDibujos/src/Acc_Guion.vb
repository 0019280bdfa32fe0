''' <summary>
''' Dialog that shows the raw text of a chosen category XML file.
''' </summary>
Public Class Acc_Guion

#Region " Propiedades "


#End Region

#Region " Metodos "
    Public Sub refrescar()


        crear_listado()

        ' The title is updated even when nothing was loaded.
        Me.Text = "Funciones de " & Archivo.Text

    End Sub

    Private Sub crear_listado()

        If Archivo.Text Is Nothing Then Exit Sub
        ' With no path the list keeps its previous text; a file that does not exist leaves it
        ' unchanged too.
        If (Archivo.Text = "") Then Exit Sub

        Dim fil As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(Archivo.Text)

        If fil.Exists() = True Then
            Dim fs As New System.IO.FileStream(Archivo.Text, System.IO.FileMode.Open, System.IO.FileAccess.Read)

            ' Closing the reader also closes the underlying FileStream, also when reading fails.
            Using sr As New System.IO.StreamReader(fs)
                Dim contenidoFichero As String
                contenidoFichero = sr.ReadToEnd()
                Listado.Text = contenidoFichero
            End Using
        End If

    End Sub
#End Region


#Region " Eventos "
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'creamos los objetos
        Dim anterior As String = Archivo.Text
        Try
            Dim openDialog As New System.Windows.Forms.OpenFileDialog

            'configuramos las propiedades
            With openDialog
                'solo permitimos que se pueda seleccionar un archivo
                .CheckFileExists = True
                .CheckPathExists = True
                .DefaultExt = "xml"
                .InitialDirectory = My.Application.Info.DirectoryPath
                .Multiselect = False
                .Filter = "Archivos xml (*.xml)|*.xml|" &
                             "All files (*.*)|*.*"
                .FilterIndex = 0
                .Title = "Seleccione un archivo xml del que desea devolver los parametros"
            End With

            'si se seleccionó un archivo, mostrarlo
            Dim resultado As DialogResult = openDialog.ShowDialog()
            If resultado = Windows.Forms.DialogResult.OK Then
                Archivo.Text = openDialog.FileName

                'refrescamos
                refrescar()

            End If

        Catch ex As Exception

            ' Errors from the dialog or from reading the file are shown to the user, and Archivo
            ' goes back to the previous path when loading fails.
            Archivo.Text = anterior
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

    End Sub

    Private Sub Acc_Guion_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Loads whatever path was put in Archivo before the form was shown.
        refrescar()
    End Sub

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Idiomas1.CaminoDialogo = ""
    End Sub
#End Region

End Class
