' A Windows Forms user control that edits AutoCAD hatches. The constructor fills the layer list
' from the active drawing and wires the text boxes, sliders, check boxes, color selectors and
' command labels to handler methods. It also subscribes to the editor's SelectionAdded event.
' ApplyControlsToHatch writes the panel's values onto every hatch whose id is in _selectedIds,
' choosing gradient, solid or pattern settings from panelOpciones' value. ColorDeValor turns a
' selector's text into an AutoCAD color, or Nothing so that an unset selector leaves the hatch's
' current color. _isUpdating and _selectedIds are the shared state that decides whether an apply
' does anything.
Imports EvteTro
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Tramas
    Inherits System.Windows.Forms.UserControl

    'Necesario para el diseñador de Windows Forms
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' ApplyControlsToHatch reads ChB02Alt as the scale or line spacing, txbDecRadio as the pattern
    ''' angle and tbD4Radio as the gradient angle, all in the units typed by the user.
    ''' </summary>
    Friend WithEvents LbB1Desc As System.Windows.Forms.Label
    Friend WithEvents txbDecRadio As EvteTro.CasillaTexto
    Friend WithEvents Lb1Inve As System.Windows.Forms.Label
    Friend WithEvents ChB02Alt As EvteTro.CasillaTexto
    Friend WithEvents TbA1NoMover As EvteTro.CasillaTexto
    Friend WithEvents LbC1Local As System.Windows.Forms.Label
    Friend WithEvents btImg4 As EvteTro.LabelMensaje
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents lblMensajeCapa As EvteTro.LabelMensaje
    Friend WithEvents lbForjado As EvteTro.LabelMensaje
    Friend WithEvents lblMensajePlanos As EvteTro.LabelMensaje
    Friend WithEvents SeccionIcono As EvteTro.LabelMensaje
    Friend WithEvents PnlAlternativas As EvteTro.PanelOpciones
    Friend WithEvents LblT4Usuario As System.Windows.Forms.Label
    Friend WithEvents LbB42Usuario As System.Windows.Forms.Label
    Friend WithEvents panelOpciones As EvteTro.PanelOpciones
    Friend WithEvents AlmacenReves As EvteTro.Almacen
    Friend WithEvents LbD08Img As System.Windows.Forms.Label
    Friend WithEvents TbC1Altura As System.Windows.Forms.Label
    Friend WithEvents lblOrden As EvteTro.LabelMensaje
    Friend WithEvents BtnCrtSeccion As EvteTro.LabelMensaje
    ''' <summary>
    ''' When checked, this box makes a user-defined pattern double (crossed) through PatternDouble;
    ''' other pattern types ignore it.
    ''' </summary>
    Friend WithEvents txbInvocacion As EvteTro.CtlCheckBox
    Friend WithEvents PnlDim5 As EvteTro.LabelMensaje
    ''' <summary>
    ''' Holds the drawing's layer names; any non-empty text here becomes the layer of every selected
    ''' hatch on the next apply.
    ''' </summary>
    Friend WithEvents cbDir As System.Windows.Forms.ComboBox
    Friend WithEvents btSelBlock As EvteTro.Icono
    Friend WithEvents ColorSlted1 As EvteTro.SelColor
    Friend WithEvents PnlOpciones As System.Windows.Forms.Panel
    Friend WithEvents PicBoxSeccion As System.Windows.Forms.PictureBox
    Friend WithEvents LbD08Img5 As System.Windows.Forms.Label
    Friend WithEvents TbC4Ancho As EvteTro.CasillaTexto
    Friend WithEvents PanelForjados As EvteTro.PanelOpciones
    Friend WithEvents LbEnlaceVigas As EvteTro.LabelMensaje
    Friend WithEvents LbEnlaceSolera As EvteTro.LabelMensaje
    Friend WithEvents SelColor1 As EvteTro.LabelMensaje
    Friend WithEvents L1Color1 As EvteTro.SelColor
    Friend WithEvents PnlTema As System.Windows.Forms.Panel
    Friend WithEvents Pctb2rr As System.Windows.Forms.Panel
    Friend WithEvents tbD4Radio As EvteTro.CasillaTexto
    Friend WithEvents LbA1Req As System.Windows.Forms.Label
    Friend WithEvents clrPnl As System.Windows.Forms.Panel
    Friend WithEvents TbE2Color As System.Windows.Forms.Label
    Friend WithEvents LbE2Color As EvteTro.SelColor
    Friend WithEvents TbA1Complet As System.Windows.Forms.Label
    Friend WithEvents ColorSlted As EvteTro.SelColor
    ''' <summary>
    ''' Checked means a two-color gradient, because ApplyControlsToHatch sets GradientOneColorMode
    ''' to its negation.
    ''' </summary>
    Friend WithEvents LbB1Local As EvteTro.CtlCheckBox
    Friend WithEvents seleccionBlock As EvteTro.Icono
    ''' <summary>
    ''' When checked, this box forces GradientShift to 0 on apply.
    ''' </summary>
    Friend WithEvents chxC4Rotate As EvteTro.CtlCheckBox

    ' Para Tamaño y Posición del Dialog
    Private TopBar As BarraSuperior
    Private BottomBar As BarraSuperior

    ' Ruta a los recursos
    Private _resourcePath As String

    ' Para almacenar la elección del usuario
    Private _selectedIds As List(Of Autodesk.AutoCAD.DatabaseServices.ObjectId)

    ' Para almacenar el Hatch que generamos
    Private _currentHatch As Autodesk.AutoCAD.DatabaseServices.Hatch

    ' Estos valores me vienen muy bien para los FadeControls que cambian las características puntuales de la trama
    Private _scaleValue As Single
    Private _angleValue As Single

    ' Indica que estamos cambiando propiedades precargadas
    Private _isUpdating As Boolean

    Private Const NewLayerText As String = "Nueva capa..."

    ' Para ajustar el foco en MKPanel al pasar el cursor
    Private Declare Function SetFocus Lib "user32.DLL" Alias _
    "SetFocus" (ByVal p0 As IntPtr) As IntPtr

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base class dispose even if disposing the component container
        ' throws.
        Try
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Public Sub New()
        InitializeComponent()

        ' TopBar lee y guarda los valores del panel; BottomBar sólo los guarda mientras un
        ' sombreado seleccionado ocupa los controles.
        Dim camino As String = "StartDialog\Tramas"
        TopBar = New BarraSuperior(Me, camino)
        BottomBar = New BarraSuperior(Me, camino, BarraSuperior.tipoForm.Normal, Nothing, True, False, Nothing)

        ' An AutoCAD runtime failure while reading layers leaves the combo empty instead of
        ' aborting construction of the control.
        Try
            cbDir.Items.AddRange((New UtilidadesNET.AutoCAD).GetLayers.ToArray)
        Catch ex As Autodesk.AutoCAD.Runtime.Exception
        End Try

        ' The same key handler serves all five numeric boxes, so Enter behaves alike in each.
        For Each casilla As EvteTro.CasillaTexto In New EvteTro.CasillaTexto() {ChB02Alt, txbDecRadio, TbA1NoMover, TbC4Ancho, tbD4Radio}
            AddHandler casilla.KeyDown, AddressOf SubmitOnEnterKey
        Next
        AddHandler ChB02Alt.SliderCambiado, AddressOf ApplyScaleChange
        ' Both angle sliders, pattern and gradient, share one handler; the scale slider has its
        ' own.
        AddHandler txbDecRadio.SliderCambiado, AddressOf ApplyOffsetChange
        AddHandler tbD4Radio.SliderCambiado, AddressOf ApplyOffsetChange
        AddHandler panelOpciones.OpcionMarcada, AddressOf ShowPanelForPatternType
        AddHandler btSelBlock.ValorCambiado, AddressOf SetScaleAndAngleFields
        AddHandler seleccionBlock.ValorCambiado, AddressOf ApplyTextChange
        AddHandler AlmacenReves.ItemSeleccionado, AddressOf RefreshPreviews
        AddHandler LbB1Local.CheckedChanged, AddressOf SyncVisibilityWithCheckBox
        AddHandler txbInvocacion.CheckedChanged, AddressOf ApplyOnValueChanged
        AddHandler chxC4Rotate.CheckedChanged, AddressOf ApplyOnValueChanged
        AddHandler cbDir.SelectedIndexChanged, AddressOf ApplyOnValueChanged
        AddHandler ColorSlted.Click, AddressOf ChooseColorThenApply
        AddHandler LbE2Color.Click, AddressOf ChooseAlternateColor
        AddHandler ColorSlted1.Click, AddressOf ShowColorDialogFor
        AddHandler L1Color1.Click, AddressOf ShowColorDialogFor
        AddHandler btImg4.Click, AddressOf PickPointToFields
        AddHandler BtnCrtSeccion.Click, AddressOf PickHatchEntity
        AddHandler lblMensajeCapa.Click, AddressOf OnFirstCommandClick
        AddHandler lbForjado.Click, AddressOf OnSecondCommandClick
        AddHandler lblMensajePlanos.Click, AddressOf OnThirdCommandClick
        AddHandler SelColor1.Click, AddressOf StartHatchCommand
        AddHandler LbEnlaceSolera.Click, AddressOf LoadRegistryList
        AddHandler LbEnlaceVigas.Click, AddressOf ResetValue
        AddHandler lblOrden.Click, AddressOf ApplyOnClick
        AddHandler PnlDim5.Click, AddressOf OpenShadingOptions
        AddHandler Me.MouseEnter, AddressOf RefocusInput

        ' MdiActiveDocument is Nothing when no drawing is active, and then the selection hook is
        ' simply not installed.
        Dim doc As Autodesk.AutoCAD.ApplicationServices.Document = Autodesk.AutoCAD.ApplicationServices.Application.DocumentManager.MdiActiveDocument
        If Not doc Is Nothing Then AddHandler doc.Editor.SelectionAdded, AddressOf OnSelectionAdded
    End Sub

    ''' <summary>
    ''' Aplica los valores del panel (tipo, trama, escala, ángulo, degradado, colores y capa) a los
    ''' sombreados elegidos. No hace nada mientras los controles se cargan desde un sombreado.
    ''' </summary>
    Private Sub ApplyControlsToHatch()
        ' Exits while controls are being filled from an existing hatch, so loading values does not
        ' write them straight back, and when no hatch ids are held.
        If _isUpdating OrElse _selectedIds Is Nothing OrElse _selectedIds.Count = 0 Then Exit Sub
        Dim doc As Autodesk.AutoCAD.ApplicationServices.Document = Autodesk.AutoCAD.ApplicationServices.Application.DocumentManager.MdiActiveDocument
        Dim geo As New UtilidadesNET.Geometria
        Try
            ' The document is locked because the change comes from a control event and not from
            ' inside a command.
            Using bloqueo As Autodesk.AutoCAD.ApplicationServices.DocumentLock = doc.LockDocument()
                ' All hatches change in one transaction; an exception before Commit leaves it
                ' uncommitted at disposal, so none of the edits are kept.
                Using tr As Autodesk.AutoCAD.DatabaseServices.Transaction = doc.TransactionManager.StartTransaction()
                    For Each id As Autodesk.AutoCAD.DatabaseServices.ObjectId In _selectedIds
                        Dim h As Autodesk.AutoCAD.DatabaseServices.Hatch = tr.GetObject(id, Autodesk.AutoCAD.DatabaseServices.OpenMode.ForWrite)
                        ' An empty layer box keeps each hatch on its current layer.
                        If cbDir.Text <> "" Then h.Layer = cbDir.Text
                        ' The type value is compared in lower case; a value matching no case only
                        ' changes the layer and re-evaluates the hatch.
                        Select Case CStr(panelOpciones._ARK_Valor).ToLower
                            Case "_gradient"
                                Dim nombre As String = seleccionBlock._ARK_Valor
                                ' An empty gradient selector reapplies the hatch's own gradient
                                ' name, so angle and colors can change without changing the
                                ' gradient.
                                If nombre = "" Then nombre = h.GradientName
                                h.SetGradient(Autodesk.AutoCAD.DatabaseServices.GradientPatternType.PreDefinedGradient, nombre)
                                ' The panel works in degrees and the hatch in radians; 90 in the
                                ' box becomes about 1.5708.
                                h.GradientAngle = geo.DegreesToRadians(tbD4Radio.GetSingle)
                                h.GradientOneColorMode = Not LbB1Local.Checked
                                ' Unchecked, the shift is set to 0.25 only when it is currently 0,
                                ' so an existing nonzero shift on the hatch is kept.
                                If chxC4Rotate.Checked Then
                                    h.GradientShift = 0
                                ElseIf h.GradientShift = 0 Then
                                    h.GradientShift = 0.25
                                End If
                                Dim colores As Autodesk.AutoCAD.DatabaseServices.GradientColor() = h.GetGradientColors
                                Dim color1 As Autodesk.AutoCAD.Colors.Color = ColorDeValor(ColorSlted._ARK_Valor)
                                Dim color2 As Autodesk.AutoCAD.Colors.Color = ColorDeValor(LbE2Color._ARK_Valor)
                                ' A selector that yields no color takes the hatch's matching
                                ' existing gradient color. If the hatch has too few colors it
                                ' stays Nothing, and the colors are then left untouched.
                                If color1 Is Nothing AndAlso colores.Length > 1 Then color1 = colores(1).Color
                                If color2 Is Nothing AndAlso colores.Length > 0 Then color2 = colores(0).Color
                                ' Como al leerlos: el primer color del panel es el índice 1 del degradado.
                                If Not color1 Is Nothing AndAlso Not color2 Is Nothing Then
                                    ' The two stops sit at positions 0 and 1: the second panel
                                    ' color at the start and the first panel color at the end.
                                    h.SetGradientColors(New Autodesk.AutoCAD.DatabaseServices.GradientColor() {
                                        New Autodesk.AutoCAD.DatabaseServices.GradientColor(color2, 0),
                                        New Autodesk.AutoCAD.DatabaseServices.GradientColor(color1, 1)})
                                End If
                            Case "_solid"
                                ' The solid case always forces the predefined SOLID pattern,
                                ' whatever pattern the hatch had, and then takes its fill color
                                ' from ColorSlted1.
                                h.SetHatchPattern(Autodesk.AutoCAD.DatabaseServices.HatchPatternType.PreDefined, "SOLID")
                                Dim relleno As Autodesk.AutoCAD.Colors.Color = ColorDeValor(ColorSlted1._ARK_Valor)
                                If Not relleno Is Nothing Then h.Color = relleno
                            Case "_non-solid"
                                ' A scale of zero or less is ignored in both branches below, so an
                                ' empty or invalid box leaves the current spacing or scale as it
                                ' was.
                                Dim escala As Single = ChB02Alt.GetSingle
                                h.PatternAngle = geo.DegreesToRadians(txbDecRadio.GetSingle)
                                If h.PatternType = Autodesk.AutoCAD.DatabaseServices.HatchPatternType.UserDefined Then
                                    ' En los sombreados de usuario la escala es la separación de líneas.
                                    If escala > 0 Then h.PatternSpace = escala
                                    h.PatternDouble = txbInvocacion.Checked
                                    ' The pattern is set again under its own name so that the new
                                    ' angle, spacing and double flag are applied to the pattern
                                    ' lines.
                                    h.SetHatchPattern(Autodesk.AutoCAD.DatabaseServices.HatchPatternType.UserDefined, h.PatternName)
                                Else
                                    If escala > 0 Then h.PatternScale = escala
                                    Dim patron As String = btSelBlock._ARK_Valor
                                    ' An empty pattern selector keeps the hatch's current pattern
                                    ' name, so only scale and angle change.
                                    If patron = "" Then patron = h.PatternName
                                    h.SetHatchPattern(Autodesk.AutoCAD.DatabaseServices.HatchPatternType.PreDefined, patron)
                                End If
                                ' The line color from L1Color1 is assigned to the whole hatch
                                ' entity.
                                Dim linea As Autodesk.AutoCAD.Colors.Color = ColorDeValor(L1Color1._ARK_Valor)
                                If Not linea Is Nothing Then h.Color = linea
                        End Select
                        ' The boundary and fill are recomputed after all property changes and
                        ' before the commit, for every hatch whatever its type.
                        h.EvaluateHatch(True)
                    Next
                    tr.Commit()
                End Using
            End Using
        Catch ex As Autodesk.AutoCAD.Runtime.Exception
        End Try
    End Sub

    ''' <summary>
    ''' El color de un selector ("R,G,B" o índice); Nothing si el selector no da un color.
    ''' </summary>
    Private Function ColorDeValor(ByVal valor As String) As Autodesk.AutoCAD.Colors.Color
        ' The parsed index is only used as a test; the original text is what gets translated.
        Dim indice As Integer
        If valor Is Nothing OrElse valor = "" Then Return Nothing
        ' The text is accepted when it splits into exactly three comma parts or parses as an
        ' integer. For example "255,0,0" and "7" pass, while "1,2" or "abc" return Nothing. The
        ' three parts themselves are not checked here before being passed on.
        If valor.Split(","c).Length <> 3 AndAlso Not Integer.TryParse(valor, indice) Then Return Nothing
        Return (New UtilidadesNET.AutoCAD).TraduzcoColor(valor)
    End Function

End Class
