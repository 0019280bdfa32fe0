' Event handlers for a user control that send nearly every input change through one shared
' routine, ApplyControlsToHatch, so the fields, checkboxes and color selectors are always applied
' in a single place. Color buttons open the AutoCAD color dialog, store the chosen color's display
' name in a SelColor, and apply only when the user confirms. Another handler lets the user pick a
' drawing point and copies its coordinates into two text boxes before applying. PanelForjados is
' filled from a list read through RegWin, or reset to a fixed string. Only
' Autodesk.AutoCAD.Runtime.Exception is caught, so any other exception reaches the caller.
Partial Class Tramas
    Inherits System.Windows.Forms.UserControl

    Private Sub SubmitOnEnterKey(ByVal sender As Object, ByVal e As KeyEventArgs)
        Try
            ' Only the Return key applies the values, and every other key is ignored, so typing in
            ' a field does not apply on each keystroke.
            If e.KeyCode = Keys.Return Then
                ApplyControlsToHatch()
            End If
        Catch ex As Autodesk.AutoCAD.Runtime.Exception
        End Try
    End Sub

    Private Sub ApplyOnClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ApplyControlsToHatch()
        Catch ex As Autodesk.AutoCAD.Runtime.Exception
        End Try
    End Sub

    Private Sub ChooseColorThenApply(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' Applies only when the dialog returns OK. On Cancel both the stored color and the
            ' applied state stay as they were.
            If ShowColorDialog(ColorSlted) Then
                ApplyControlsToHatch()
            End If
        Catch ex As Autodesk.AutoCAD.Runtime.Exception
        End Try
    End Sub

    Private Sub ChooseAlternateColor(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If ShowColorDialog(LbE2Color) Then
                ApplyControlsToHatch()
            End If
        Catch ex As Autodesk.AutoCAD.Runtime.Exception
        End Try
    End Sub

    Private Function ShowColorDialog(ByVal selColor As EvteTro.SelColor) As Boolean
        Try
            Dim result As DialogResult
            Dim dialog As New Autodesk.AutoCAD.Windows.ColorDialog()
            result = dialog.ShowDialog()
            If result = DialogResult.OK Then
                ' Stores the color's display name as text, not a color object, so later code reads
                ' back a name string.
                selColor._ARK_Valor = dialog.Color.ColorNameForDisplay
                Return True
            End If
            ' Any result other than OK, and any AutoCAD exception below, returns False, so callers
            ' skip applying.
            Return False
        Catch ex As Autodesk.AutoCAD.Runtime.Exception
            Return False
        End Try
    End Function

    Private Sub RefocusInput(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' El panel recoge el foco al pasar el cursor sobre él.
            SetFocus(Me.Handle)
            ' Once the control's own handle has been passed to SetFocus, keyboard focus moves on
            ' to this checkbox.
            ChB02Alt.Focus()
        Catch ex As Autodesk.AutoCAD.Runtime.Exception
        End Try
    End Sub

    Private Sub LoadRegistryList(ByVal sender As Object, ByVal e As EventArgs)
        Dim values As Object
        Dim reg As EvteTro.RegWin
        Dim text As String
        Dim item As Object
        Dim name As String
        Dim exists As Boolean
        Try
            reg = New EvteTro.RegWin(True)
            text = ""
            exists = False
            values = reg.Leo_lista_valores(PanelForjados._ARK_Path, False, exists, True, False)
            If values IsNot Nothing Then
                For Each item In values
                    ' Reads a property by name, late-bound, from each item. Every name gets the
                    ' same string-table prefix, so items A and B give prefix+A+prefix+B.
                    name = CStr(CallByName(item, Resources.StringTable.Bat1YSm2Vj(12832), CallType.Get))
                    text = text & Resources.StringTable.Bat1YSm2Vj(12846) & name
                Next
                ' Set only when a list came back. An empty list sets an empty string, while
                ' Nothing leaves the previous value in place.
                PanelForjados._ARK_Valor = text
                PanelForjados.refresh()
            End If
        Catch ex As Autodesk.AutoCAD.Runtime.Exception
        End Try
    End Sub

    Private Sub ResetValue(ByVal sender As Object, ByVal e As EventArgs)
        Try
            PanelForjados._ARK_Valor = Resources.StringTable.Bat1YSm2Vj(12852)
            PanelForjados.refresh()
        Catch ex As Autodesk.AutoCAD.Runtime.Exception
        End Try
    End Sub

    ''' <summary>
    ''' The value argument is ignored, because the routine rereads the controls.
    ''' </summary>
    Private Sub ApplyScaleChange(ByVal value As Single)
        Try
            ApplyControlsToHatch()
        Catch ex As Autodesk.AutoCAD.Runtime.Exception
        End Try
    End Sub

    Private Sub PickPointToFields(ByVal sender As Object, ByVal e As EventArgs)
        Dim ed As Autodesk.AutoCAD.EditorInput.Editor
        Dim options As Autodesk.AutoCAD.EditorInput.PromptPointOptions
        Dim result As Autodesk.AutoCAD.EditorInput.PromptPointResult
        Dim point As Autodesk.AutoCAD.Geometry.Point3d
        Try
            ed = Autodesk.AutoCAD.ApplicationServices.Application.DocumentManager.MdiActiveDocument.Editor
            options = New Autodesk.AutoCAD.EditorInput.PromptPointOptions(Resources.StringTable.Bat1YSm2Vj(12858))
            options.AllowNone = False
            ' Focus goes to the AutoCAD main window before prompting, so the user can click in the
            ' drawing.
            SetFocus(Autodesk.AutoCAD.ApplicationServices.Application.MainWindow.Handle)
            result = ed.GetPoint(options)
            If result.Status = Autodesk.AutoCAD.EditorInput.PromptStatus.OK Then
                point = result.Value
                ' X and Y are copied into the two boxes and Z is dropped. A picked point (12.5, 3,
                ' 0) gives "12.5" and "3" in current-culture format.
                TbA1NoMover.Text = CStr(point.X)
                TbC4Ancho.Text = CStr(point.Y)
            End If
            ' Runs even when the prompt was cancelled, which reapplies the unchanged fields.
            ApplyControlsToHatch()
        Catch ex As Autodesk.AutoCAD.Runtime.Exception
        End Try
    End Sub

    Private Sub ApplyOffsetChange(ByVal value As Single)
        Try
            ApplyControlsToHatch()
        Catch ex As Autodesk.AutoCAD.Runtime.Exception
        End Try
    End Sub

    Private Sub SyncVisibilityWithCheckBox(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ApplyControlsToHatch()
            ' Applies first, then the color panel's visibility follows the checkbox.
            clrPnl.Visible = LbB1Local.Checked
        Catch ex As Autodesk.AutoCAD.Runtime.Exception
        End Try
    End Sub

    Private Sub ShowColorDialogFor(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' Sender must be a SelColor. Any other type makes CType throw InvalidCastException,
            ' which is not caught here.
            If ShowColorDialog(CType(sender, EvteTro.SelColor)) Then
                ApplyControlsToHatch()
            End If
        Catch ex As Autodesk.AutoCAD.Runtime.Exception
        End Try
    End Sub

    Private Sub ApplyTextChange(ByVal oldValue As String, ByVal newValue As String)
        Try
            ApplyControlsToHatch()
        Catch ex As Autodesk.AutoCAD.Runtime.Exception
        End Try
    End Sub

    Private Sub ApplyOnValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ApplyControlsToHatch()
        Catch ex As Autodesk.AutoCAD.Runtime.Exception
        End Try
    End Sub

    Private Sub RefreshPreviews(ByVal value As String)
        ' No Try here, so a refresh exception of any type propagates.
        btSelBlock.Refresh()
        seleccionBlock.Refresh()
    End Sub

    Private Sub OpenShadingOptions(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim shading As OpcionesSombreado
            Dim dialogs As New EvteTro.Utilidades.Dialogos()
            shading = New OpcionesSombreado()
            ' Positions the popup relative to PnlDim5 before it is shown modally. A form shown
            ' with ShowDialog is not disposed on close, hence the explicit Dispose.
            dialogs.PosicionarPopup(Me, shading, PnlDim5)
            shading.ShowDialog(Me)
            shading.Dispose()
        Catch ex As Autodesk.AutoCAD.Runtime.Exception
        End Try
    End Sub
End Class
