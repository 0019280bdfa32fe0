' Keeps the hatch panel in step with the AutoCAD drawing. Pickfirst selection events and direct
' picks load a hatch's pattern, gradient, colour, layer, scale and angle into the panel controls,
' and ApplyControlsToHatch pushes control values back to the hatch. _currentHatch holds the hatch
' being shown, _selectedIds collects the ids of selected hatches, and _isUpdating is raised while
' controls are filled from a hatch. Before a hatch is loaded, the TopBar values are gathered and
' saved into BottomBar; when the selection empties they are copied back, so the bar state from
' before the selection survives editing. Each entity read opens and commits its own transaction on
' the active document.
Imports Autodesk.AutoCAD.Runtime
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.EditorInput
Imports AutoCAD = StartDialog.UtilidadesNET.AutoCAD
Imports Autodesk.AutoCAD.Colors
Imports EvteTro
Imports Utiles = StartDialog.UtilidadesNET
Imports App = Autodesk.AutoCAD.ApplicationServices.Application

Partial Public Class Tramas
    Inherits UserControl

    REM barra acciones

    REM sombreados

    Private Sub OnSelectionAdded(o As Object, p As SelectionAddedEventArgs)
        Try

            ' An empty AddedObjects means the selection was cleared. If a hatch was loaded, the
            ' saved BottomBar values are copied back into TopBar and pushed into its controls, and
            ' the detail tabs return. The current hatch and the id list are then dropped.
            If p.AddedObjects.Count = 0 Then
                If Not _currentHatch Is Nothing Then
                    TopBar = CopyControlValues(BottomBar, TopBar, True)
                    SetDetailTabsVisible(False)
                End If
                _currentHatch = Nothing
                _selectedIds = Nothing
            Else
                ' Only pickfirst additions are handled; other selection flags leave the panel as
                ' it is.
                If p.Flags = SelectionFlags.PickfirstSet Then
                    Dim nuevos As SelectionSet = p.AddedObjects
                    If nuevos.Count = 0 Then Exit Sub
                    For Each o2 As Object In nuevos
                        If Not o2.isNull = Nothing Then
                            ' Each object gets its own transaction. An AutoCAD exception while
                            ' reading jumps to the commit, so the transaction is still committed
                            ' and disposed.
                            Dim acTrans As Transaction = App.DocumentManager.MdiActiveDocument.Editor.Document.TransactionManager.StartTransaction()
                            Try
                                Dim acEnt As Entity = acTrans.GetObject(o2.ObjectId, OpenMode.ForRead)
                                ' The type is tested by class name, so only entities whose runtime
                                ' class is exactly Hatch are taken. The inequality skips the hatch
                                ' already shown.
                                If acEnt.GetType.Name = "Hatch" AndAlso _currentHatch <> acEnt Then
                                    AddHatchToSelection(acEnt)
                                End If
                            Catch ex As Autodesk.AutoCAD.Runtime.Exception
                                Exit Try
                            End Try
                            acTrans.Commit()
                            acTrans.Dispose()
                        End If
                    Next
                End If
            End If
        Catch ex As Autodesk.AutoCAD.Runtime.Exception
            Exit Try
        End Try
    End Sub

    ''' <summary>
    ''' Each hatch id is recorded once in _selectedIds, but only the first hatch of a selection
    ''' becomes _currentHatch; later hatches return right after being recorded. For that first
    ''' hatch, the TopBar values are gathered and saved into BottomBar before LoadHatchProperties
    ''' overwrites the controls. That saved state is what OnSelectionAdded restores when the
    ''' selection clears.
    ''' </summary>
    Private Sub AddHatchToSelection(o As Entity)
        Try
            If _selectedIds Is Nothing Then _selectedIds = New List(Of ObjectId)
            If Not _selectedIds.Contains(o.ObjectId) Then _selectedIds.Add(o.ObjectId)
            If Not _currentHatch Is Nothing Then Exit Sub
            _currentHatch = o
            Me.TopBar.RecojoParametrosControles(False, Nothing, Nothing)
            BottomBar = CopyControlValues(TopBar, BottomBar, False)
            Me.LoadHatchProperties(True)
        Catch ex As Autodesk.AutoCAD.Runtime.Exception
            Exit Sub
        End Try
    End Sub

    Private Sub LoadHatchProperties(Optional asombreado As Boolean = True)
        Try

            _isUpdating = True

            ' The current control values are kept in _scaleValue and _angleValue before the
            ' hatch's own values replace them below.
            _scaleValue = ChB02Alt.GetSingle
            _angleValue = txbDecRadio.GetSingle

            ' Scale and angle start from PatternScale and PatternAngle, with the angle turned from
            ' radians into degrees, e.g. 0.7854 becomes about 45. For user-defined hatches the
            ' scale is replaced by PatternSpace.
            Dim maestoaux As Single = CType(_currentHatch.PatternScale, Single)
            Dim angulomaestoaux As Single = CType(_currentHatch.PatternAngle, Single)

            Dim ageo As New Utiles.Geometria
            angulomaestoaux = ageo.RadiansToDegrees(angulomaestoaux)

            Dim utilAcad As New Utiles.AutoCAD
            Dim colorHatch As String = utilAcad.ColorToString(_currentHatch.Color)
            cbDir.Text = _currentHatch.Layer

            Select Case _currentHatch.PatternType

                Case HatchPatternType.PreDefined, HatchPatternType.CustomDefined

                    ' Gradients also report PreDefined or CustomDefined pattern types, so
                    ' IsGradient has to be checked first.
                    If _currentHatch.IsGradient Then

                        panelOpciones._ARK_Valor = "_gradient"

                        Dim ageoradian As Utiles.Geometria = New Utiles.Geometria
                        tbD4Radio.Text = ageoradian.RadiansToDegrees(_currentHatch.GradientAngle)

                        Dim colores As Object = _currentHatch.GetGradientColors

                        Dim utilAcadDeg As Utiles.AutoCAD = New Utiles.AutoCAD

                        ' The gradient's first colour goes to LbE2Color and the second to
                        ' ColorSlted. The two-colour box is the inverse of GradientOneColorMode
                        ' and also shows or hides clrPnl.
                        ColorSlted._ARK_Valor = utilAcadDeg.TraduzcoColor(colores(1))
                        LbE2Color._ARK_Valor = utilAcadDeg.TraduzcoColor(colores(0))
                        LbB1Local.Checked = Not _currentHatch.GradientOneColorMode
                        clrPnl.Visible = LbB1Local.Checked
                        ' chxC4Rotate is checked only when GradientShift is exactly 0.
                        If _currentHatch.GradientShift = 0 Then
                            chxC4Rotate.Checked = True
                        Else
                            chxC4Rotate.Checked = False
                        End If

                        seleccionBlock._ARK_Valor = Me._currentHatch.GradientName
                        seleccionBlock.Refresh()


                    Else
                        Dim patronhatch As String = _currentHatch.PatternName
                        ' Only the text before the first comma is used as the pattern name, e.g.
                        ' "ANSI31,x" gives "ANSI31". An empty name leaves the mode and colour
                        ' controls untouched.
                        If patronhatch <> "" Then
                            Dim partes As Object = patronhatch.Split(",")
                            Dim nombrePatron As String = partes(0)
                            Select Case nombrePatron
                                ' SOLID and GRAVEL are both shown in solid mode with the hatch
                                ' colour; any other name goes to the pattern selector in non-solid
                                ' mode.
                                Case "SOLID", "GRAVEL"
                                    ColorSlted1._ARK_Valor = colorHatch
                                    panelOpciones._ARK_Valor = "_solid"
                                Case Else
                                    btSelBlock._ARK_Valor = nombrePatron
                                    btSelBlock.Refresh()
                                    panelOpciones._ARK_Valor = "_non-solid"
                                    L1Color1._ARK_Valor = colorHatch
                            End Select
                        End If
                    End If

                ' User-defined hatches are driven by spacing and the double-hatch flag instead of
                ' a pattern name.
                Case HatchPatternType.UserDefined
                    panelOpciones._ARK_Valor = "_non-solid"
                    maestoaux = CType(_currentHatch.PatternSpace, Single)
                    txbInvocacion.Checked = _currentHatch.PatternDouble
                    L1Color1._ARK_Valor = colorHatch
            End Select

            ChB02Alt.Text = maestoaux
            txbDecRadio.Text = angulomaestoaux
            panelOpciones.refresh()

            ' The tabs change only when asombreado is True; PickHatchEntity passes False so the
            ' tab layout stays as it is.
            If asombreado Then
                SetDetailTabsVisible(True)

            End If

            _isUpdating = False
        Catch ex As Autodesk.AutoCAD.Runtime.Exception

        End Try

    End Sub

    Private Function CopyControlValues(o As BarraSuperior, ByVal p As BarraSuperior, q As Boolean) As BarraSuperior
        Try
            For Each k As String In o.TodosControles.Keys
                Dim control As Object = o.TodosControles(k)
                p.TodosControles(k) = control
            Next
            If q Then p.ColocoParametrosEnControles(Nothing)
        Catch ex As Autodesk.AutoCAD.Runtime.Exception
            Exit Try
        End Try
        Return p
    End Function

    ''' <summary>
    ''' Applies the panel settings to each hatch in the set in turn. Each hatch becomes
    ''' _currentHatch, _selectedIds is cut down to that hatch's id alone, and then
    ''' ApplyControlsToHatch runs. Non-hatch entries are skipped, and the result is False only when
    ''' an AutoCAD exception escapes the loop. TopBar values are saved into BottomBar first, as when
    ''' a selection begins.
    ''' </summary>
    Public Function TransformoSombreadosToDegradados(sombreados As SelectionSet)
        Try

            Me.TopBar.RecojoParametrosControles(False, Nothing, Nothing)
            Me.BottomBar = Me.CopyControlValues(Me.TopBar, Me.BottomBar, False)

            For Each objeto As SelectedObject In sombreados
                Dim acTrans As Transaction =
                  App.DocumentManager.MdiActiveDocument.Editor.Document.TransactionManager.StartTransaction()
                Try
                    Dim acEnt As Entity = acTrans.GetObject(objeto.ObjectId, OpenMode.ForRead)
                    If acEnt.GetType.Name = "Hatch" Then
                        Me._currentHatch = acEnt
                        If Me._selectedIds Is Nothing Then Me._selectedIds = New List(Of ObjectId)
                        Me._selectedIds.Clear()
                        Me._selectedIds.Add(acEnt.ObjectId)
                        Me.ApplyControlsToHatch()
                    End If
                Catch ex As Autodesk.AutoCAD.Runtime.Exception
                    Exit Try
                End Try
                acTrans.Commit()
                acTrans.Dispose()
            Next

        Catch ex As Autodesk.AutoCAD.Runtime.Exception
            Return False
        End Try
        Return True
    End Function

    Private Sub OnFirstCommandClick(o As Object, p As EventArgs)
        RunHatchCommand("Tramas-Text")
    End Sub

    Private Sub OnSecondCommandClick(o As Object, p As EventArgs)
        RunHatchCommand("Tramas-Pattern")
    End Sub

    Private Sub OnThirdCommandClick(o As Object, p As EventArgs)
        RunHatchCommand("Tramas-Gradient")
    End Sub

    ''' <summary>
    ''' Closes the top bar with the transfer button, then queues a LISP call made from _setup plus
    ''' the argument. For example, "Tramas-Gradient" gives (command "_setupTramas-Gradient")(princ).
    ''' SendStringToExecute runs it after this handler returns, and focus goes back to the main
    ''' window so the command line receives it.
    ''' </summary>
    Private Sub RunHatchCommand(tipoSombreado As String)
        Try

            TopBar.CerrarVentana(BarraSuperior.BotonMarcado.Transferir, False, "")
            Dim acDoc As Document = App.DocumentManager.MdiActiveDocument
            Dim acEd As Editor = acDoc.Editor
            Dim acCmdStr As String = "(command ""_setup" + tipoSombreado + """)(princ)"
            acEd.Document.SendStringToExecute(acCmdStr, False, False, False)
            SetFocus(Autodesk.AutoCAD.ApplicationServices.Application.MainWindow.Handle)
        Catch ex As Autodesk.AutoCAD.Runtime.Exception
            Exit Try
        End Try
    End Sub

    REM esta función gestiona los hab-deshab de los combos
    Private Sub ShowPanelForPatternType(s As String)
        ' Every control is first set to a default state, and then the branch for the upper-cased
        ' mode enables or shows its own controls. The chosen selector is made visible and brought
        ' to the front. Matching ignores case, so "_gradient" and "_GRADIENT" pick the same
        ' branch, and an unlisted mode keeps only the defaults.
        Try
            L1Color1.Enabled = True
            PnlTema.Enabled = True
            txbInvocacion.Enabled = False
            btSelBlock.Visible = False
            ColorSlted1.Visible = False
            PicBoxSeccion.Visible = False
            PnlOpciones.Enabled = False
            Pctb2rr.Visible = False
            Dim SeleccionActivada As Control = Nothing
            Select Case s.ToUpper
                Case "SOLID"
                    SeleccionActivada = btSelBlock
                    PnlOpciones.Enabled = True
                Case "_GRADIENT"
                    SeleccionActivada = ColorSlted1
                    L1Color1.Enabled = False
                    PnlTema.Enabled = False
                Case "_NON-SOLID"
                    txbInvocacion.Enabled = True
                    SeleccionActivada = PicBoxSeccion
                    PnlOpciones.Enabled = True
                Case "GRADIENT"
                    Pctb2rr.Visible = True
                    Pctb2rr.Enabled = True
            End Select
            If Not SeleccionActivada Is Nothing Then
                SeleccionActivada.Visible = True
                SeleccionActivada.BringToFront()
            End If
            ' Each mode change is pushed to the hatch straight away.
            ApplyControlsToHatch()
        Catch ex As Autodesk.AutoCAD.Runtime.Exception
            Exit Try
        End Try
    End Sub

    REM esta función actualiza las escalas de las tramas y el ángulo rotado
    Private Sub SetScaleAndAngleFields(escala As String, tramacompleta As String)
        Try
            ' The first two comma-separated parts fill the scale and angle boxes, e.g. "2,45" sets
            ' scale 2 and angle 45, and the hatch is then updated from the controls.
            Dim auxsecuencia As Object = tramacompleta.Split(",")
            ChB02Alt.Text = auxsecuencia(0)
            txbDecRadio.Text = auxsecuencia(1)
            ApplyControlsToHatch()
        Catch ex As Autodesk.AutoCAD.Runtime.Exception
            Exit Try
        End Try

    End Sub

    REM Esto es para seleccionar directamente el objeto sombreado
    Private Sub PickHatchEntity(o As Object, p As EventArgs)
        Try
            Dim completado As Boolean = False
            Dim acSSPrmptEnt As PromptEntityOptions
            Dim acSSPrmptSelRes As PromptEntityResult
            Dim acEd As Editor = Autodesk.AutoCAD.ApplicationServices.Application.DocumentManager.MdiActiveDocument.Editor
            acSSPrmptEnt = New PromptEntityOptions("Selecciona el objeto sombreado")
            acSSPrmptEnt.AllowNone = False

            ' The loop repeats only while completado is True. That happens only after a non-hatch
            ' entity was picked and the warning shown; a hatch, a cancel or an error ends it.
            Do
                SetFocus(Autodesk.AutoCAD.ApplicationServices.Application.MainWindow.Handle)
                acSSPrmptSelRes = acEd.GetEntity(acSSPrmptEnt)
                Select Case acSSPrmptSelRes.Status
                    Case PromptStatus.OK
                        Dim acTrans As Transaction = Autodesk.AutoCAD.ApplicationServices.Application.DocumentManager.MdiActiveDocument.Editor.Document.TransactionManager.StartTransaction()
                        Try

                            ' A picked hatch becomes _currentHatch and is loaded without changing
                            ' the tab layout.
                            Dim acEnt As Entity = acTrans.GetObject(acSSPrmptSelRes.ObjectId, OpenMode.ForRead)
                            If acEnt.GetType.Name = "Hatch" Then
                                Me._currentHatch = acEnt
                                Me.LoadHatchProperties(False)
                                completado = False
                            Else
                                MsgBox("Tienes que escogerme un sombreado", MsgBoxStyle.Exclamation, "¿Qué tipo de objeto has seleccionado?")
                                completado = True
                            End If

                        Catch ex As Autodesk.AutoCAD.Runtime.Exception
                            Exit Try
                        End Try
                        acTrans.Commit()
                        acTrans.Dispose()


                    Case PromptStatus.Cancel, PromptStatus.Error
                        completado = False
                End Select
            Loop While completado


        Catch ex As Autodesk.AutoCAD.Runtime.Exception
            Exit Sub
        End Try
    End Sub

    Private Sub StartHatchCommand(o As Object, p As EventArgs)

        Try
            Dim aDoc As Document = App.DocumentManager.MdiActiveDocument
            Dim aEd As Editor = aDoc.Editor

            ' The trailing space ends the command-line input as Enter would.
            Dim acCmdStr As String = "_TyS "
            aEd.Document.SendStringToExecute(acCmdStr, False, False, False)

            SetFocus(Autodesk.AutoCAD.ApplicationServices.Application.MainWindow.Handle)

        Catch ex As Autodesk.AutoCAD.Runtime.Exception

        End Try


    End Sub

    ''' <summary>
    ''' True turns the sliders on, selects TabPage3 and removes the Muros and Tuberias tabs. False
    ''' puts those tabs back at the end of the tab list. The Contains checks stop a tab from being
    ''' removed or added twice.
    ''' </summary>
    Private Sub SetDetailTabsVisible(ocultar As Boolean)

        Try
            ' These three sliders are the scale, angle and gradient-angle fields that
            ' LoadHatchProperties fills, so slider mode follows whether a hatch is loaded.
            ChB02Alt._ARK_Slider = ocultar
            txbDecRadio._ARK_Slider = ocultar
            tbD4Radio._ARK_Slider = ocultar
            If ocultar = True Then
                TabControl1.SelectedTab = TabPage3
                If TabControl1.TabPages.Contains(TabPage2) Then TabControl1.TabPages.Remove(TabPage2)
                If TabControl1.TabPages.Contains(TabPage4) Then TabControl1.TabPages.Remove(TabPage4)
            Else
                If Not TabControl1.TabPages.Contains(TabPage2) Then TabControl1.TabPages.Add(TabPage2)
                If Not TabControl1.TabPages.Contains(TabPage4) Then TabControl1.TabPages.Add(TabPage4)
            End If
        Catch ex As Autodesk.AutoCAD.Runtime.Exception
            Exit Try
        End Try

    End Sub
End Class
