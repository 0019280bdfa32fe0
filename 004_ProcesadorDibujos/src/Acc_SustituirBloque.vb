' A dialog for setting up a block replacement. refrescar enables or disables the change panel, the
' new-block name box and the file path box from the HacerCambios checkbox and the value selected
' in TipoBloque. It runs when the form is shown, when the checkbox changes and when an option is
' marked, so the enabled controls follow the current choices. Button1 fills NombreWblock with a
' DWG path picked in a file dialog.
Imports EvteTro.PanelOpciones

Public Class Acc_SustituirBloque

#Region " Metodos"

    Public Sub refrescar()

        Me.PanelCambios.Enabled = Me.HacerCambios.Checked

        '---------------------------------------------------------
        If Me.TipoBloque._ARK_Valor = "IDIOMA_Nuevo_Bloque" Then
            Me.NombreNewBlock.Enabled = True
        Else
            Me.NombreNewBlock.Enabled = False
        End If

        Me.NombreWblock.Enabled = Me.TipoBloque._ARK_Valor.Contains("IDIOMA_Tipo_Definido")
        Me.Text = "IDIOMA_SustituirBloque_Titulo"

    End Sub


#End Region

#Region " Eventos "

    '----------------------------------------------------------------------

    Private Sub Button1_Click(ByVal e As System.Object, ByVal o As System.EventArgs) Handles Button1.Click

        ' Any exception from building or showing the dialog is swallowed, which leaves
        ' NombreWblock unchanged.
        Try
            Dim o_dialogo As New OpenFileDialog
            With o_dialogo
                .CheckFileExists = True
                .CheckPathExists = True
                .DefaultExt = ".dwg"
                .InitialDirectory = Engine.Rutas.RutaActualCivil3d.Info.DirectoryPath
                .Multiselect = False
                .Filter = "ficheros DWG (*.dwg)|*.dwg"
                .FilterIndex = 0
                .Title = "IDIOMA_Seleccion_Fichero"
            End With

            'Obtencion del nombre del archivo.
            Dim Resultado As DialogResult = o_dialogo.ShowDialog

            ' On cancel, the previously entered path stays in place.
            If Resultado = Windows.Forms.DialogResult.OK Then
                Me.NombreWblock.Text = o_dialogo.FileName
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub Acc_Sustituir_Bloque_Shown(ByVal e As System.Object, ByVal o As System.EventArgs) Handles Me.Shown
        refrescar()
    End Sub

    Private Sub HacerCambios_CheckedChanged(ByVal e As System.Object, ByVal o As System.EventArgs) Handles HacerCambios.CheckedChanged
        refrescar()
    End Sub

    Private Sub TipoBloque_OpcionMarcada(ByVal e As System.String) Handles TipoBloque.OpcionMarcada
        refrescar()
    End Sub

#End Region

#Region " Constructor "

    ''' <summary>
    ''' The language dialog key can only be set after InitializeComponent, because that call creates
    ''' Idiomas1.
    ''' </summary>
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

        Me.Idiomas1.CaminoDialogo = "IDIOMA_Dialogo_Sustituir_Bloque"

    End Sub

#End Region

    Private Sub Label4_Click(ByVal e As System.Object, ByVal o As System.EventArgs) Handles Label4.Click

    End Sub

    Private Sub NombreWblock_TextChanged(ByVal e As System.Object, ByVal o As System.EventArgs) Handles NombreWblock.TextChanged

    End Sub
End Class
