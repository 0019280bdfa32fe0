''' <summary>
''' Dialog form that enables or disables its option panels from its check boxes and its
''' draw-location choice, and closes through a top bar it creates. The constructor gives the
''' language control and the top bar the same dialog path string, then hands that top bar to the
''' storage control. The Shown event, changes to the area, direction and coordinates check boxes, a
''' draw-location option and a storage item selection all rerun one state routine, so the enabled
''' flags follow the current choices. A browse button fills the export file box.
''' </summary>
Public Class Top_Urbaniza
    Public BarraSuperior As EvteTro.BarraSuperior

    Public Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        'Añadimos aquí nuestro propio código.
        Dim _pathForm As String
        _pathForm = "Plano_Contorno_Urbanizacion#4"
        ' The language control and the top bar receive the same path string, so both refer to this
        ' dialog by one identifier.
        Me.LanguagesControl.CaminoDialogo = _pathForm
        Me.BarraSuperior = New EvteTro.BarraSuperior(Me, _pathForm, EvteTro.BarraSuperior.tipoForm.Dialogo_con_almacen, Nothing, True, True, Nothing)
        ' The storage control uses this form's top bar instead of creating its own.
        Me.StorageControl.BarraSuperior = Me.BarraSuperior

    End Sub
    Private Sub UpdateControlsState()
        Me.AreaPanel.Enabled = Me.AreaCheckBox.Checked
        ' Either check box enables the panel; for example, direction off and coordinates on still
        ' enables it.
        Me.DirectionPanel.Enabled = Me.DirectionCheckBox.Checked Or Me.CoordinatesCheckBox.Checked

        Me.NoZCoordinateCheckBox.Enabled = Me.CoordinatesCheckBox.Checked
        ' This is a substring test, so any value containing the text enables the panel.
        Me.DrawPanel.Enabled = IIf(Me.DrawLocationPanel._ARK_Valor.Contains("RecintoBaseMas2"), True, False)


    End Sub
    Private Sub AreaCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AreaCheckBox.CheckedChanged
        Call UpdateControlsState()
    End Sub
    Private Sub DirectionCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DirectionCheckBox.CheckedChanged
        Call UpdateControlsState()
    End Sub
    Private Sub CoordinatesCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CoordinatesCheckBox.CheckedChanged
        Call UpdateControlsState()
    End Sub
    Private Sub BrowseButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BrowseButton.Click

        'ahora abriemos un formulario para para que busque el nombre del archivo a crear:
        Dim ofd As New OpenFileDialog

        With ofd
            .Title = Me.LanguagesControl.msg(1, "Buscar archivo para exportar datos")
            .Filter = Me.LanguagesControl.msg(2, "Archivo excel (*.xls)|*.xls")
            .InitialDirectory = Application.StartupPath
            .AddExtension = True
            .CheckFileExists = False
            .DefaultExt = ".*"
            ' The text box changes only on OK, and cancelling keeps the previous path. Because
            ' CheckFileExists is off, a new file name can be chosen.
            If (.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                Me.ExportFileTextBox.Text = .FileName
            End If
        End With
    End Sub
    Private Sub StatusBar_BotonPinchado(ByVal e As EvteTro.BarraSuperior.BotonMarcado) Handles StatusBar.BotonPinchado
        Me.BarraSuperior.CerrarVentana(e, False, "")
    End Sub
    Private Sub Top_Urbaniza_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Running the state routine once here makes the first display match the designer's initial
        ' check states.
        Call UpdateControlsState()
    End Sub
    Private Sub DrawLocationPanel_OpcionMarcada(ByVal e As String) Handles DrawLocationPanel.OpcionMarcada
        Call UpdateControlsState()
    End Sub
    Private Sub DataGroupBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGroupBox.Enter

    End Sub
    ''' <summary>
    ''' Clicking either data label closes the window as if the Si button had been pressed.
    ''' </summary>
    Private Sub PointsDataLabel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PointsDataLabel.Click
        Me.BarraSuperior.CerrarVentana(EvteTro.BarraSuperior.BotonMarcado.Si, False, "")
    End Sub

    Private Sub LineDataLabel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineDataLabel.Click
        Me.BarraSuperior.CerrarVentana(EvteTro.BarraSuperior.BotonMarcado.Si, False, "")
    End Sub

    Private Sub StorageControl_ItemSeleccionado(ByVal e As String) Handles StorageControl.ItemSeleccionado
        Call UpdateControlsState()
    End Sub
End Class
