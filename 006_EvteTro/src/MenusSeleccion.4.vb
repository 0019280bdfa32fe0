' A user control that embeds one of its own panels in a host form, chosen by a control-type
' string, then fills that panel and adds a title bar. The constructor picks the panel and runs its
' loader. It puts the panel in a docked TableLayoutPanel on the host form and sets the form's
' minimum size from the panel's own minimum. In the color section, names and values are read and
' written through RegWin. The track bars feed ActualizarColorRGB, which refreshes the preview and
' color_seleccionado. Clicks on the palette grids go through ColorDeCelda. The OK button stores a
' newly named RGB color and then closes the host form.
Partial Public Class MenusSeleccion
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Initial value passed to the constructor, read later by MostrarColorInicial to preselect a
    ''' color.
    ''' </summary>
    Dim _valor As Object = Nothing

    ''' <summary>
    ''' Path values are passed through CStr to RegWin when reading or writing the lists they name.
    ''' </summary>
    Private _rutaColores As Object = "31054"
    Private _rutaMenus As Object = "31130"
    Private _rutaServidores As Object = "31178"
    Private rllHicBDc8 As Object = "31222"
    Private _rutaFuentes As Object = "31298"

    Private Ek6HxZ8l7l As ListViewItem = Nothing
    Private kqLHWGsbqX As String = ""

    ''' <summary>
    ''' The constructor arguments are kept so that the loaders and button handlers can reach them
    ''' after construction.
    ''' </summary>
    Private _tipoControl As String
    Private _opciones() As String
    Private _formPadre As Form

    ''' <summary>
    ''' Supplies the localized texts by number, each with a fallback text.
    ''' </summary>
    Private IdiomaMenus As New Idiomas

    Public Sub New(ByVal formPadre As Form, Optional ByVal TipoControl As String = Nothing, Optional ByVal valorDefecto As Object = Nothing, Optional ByVal opciones() As String = Nothing)

        ' El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        IdiomaMenus.FuerzoClaveIdioma("31392", Nothing)
        ' The wait cursor covers the panel loading below and is set back to the default at the end
        ' of the constructor.
        Me.Cursor = Cursors.WaitCursor
        _tipoControl = TipoControl
        _opciones = opciones
        _formPadre = formPadre

        _valor = valorDefecto

        Dim TipoVentana As BarraSuperior.tipoForm
        Dim NombreDialogo As String
        Dim spb As Object
        spb = 5

        TipoVentana = BarraSuperior.tipoForm.NormalSinParametros
        NombreDialogo = ""

        ' With no type given, no panel is embedded and no title bar is created, so handlers that
        ' use _BarraSuperior require a type.
        If Not TipoControl Is Nothing Then

            'Creamos las variables que voy a necesitar integrar en la venta

            Dim ControlInsertadoEnVentana As Control = Nothing

            Dim miTlPn1 As TableLayoutPanel
            Dim Altopestas, AnchoLateral As Single

            ' If no case matches, ControlInsertadoEnVentana stays Nothing and no layout is done,
            ' but the title bar is still built with an empty name.
            Select Case UCase(TipoControl)
                Case IdiomaMenus.msg(6, "ColorBase")
                    ControlInsertadoEnVentana = TablaColores
                    NombreDialogo = IdiomaMenus.msg(7, "DiálogoColoresBase")
                    CargarNombresColores()
                    MostrarColorInicial()
                Case IdiomaMenus.msg(8, "Material")
                    ControlInsertadoEnVentana = pnMenu
                    NombreDialogo = IdiomaMenus.msg(9, "DiálogoSeleccionMateriales")
                    IniciarMenus()
                Case IdiomaMenus.msg(10, "ColorMaterial")
                    ControlInsertadoEnVentana = pnSeleccion
                    NombreDialogo = IdiomaMenus.msg(11, "DiálogoSeleccionColoresMaterial")
                    CargarArchivoLIN()
                Case IdiomaMenus.msg(12, "EstructuraMaterial")
                    ControlInsertadoEnVentana = pnPropiedadesBloques
                    NombreDialogo = IdiomaMenus.msg(13, "DiálogoSeleccionEstructurasMaterial")
                    ' When opciones is supplied, it must have at least one element, because its
                    ' first element is appended to the dialog name.
                    If opciones IsNot Nothing Then NombreDialogo += _opciones(0)
                    visor_archivos()
                Case IdiomaMenus.msg(14, "Iluminación")
                    NombreDialogo = IdiomaMenus.msg(15, "DiálogoIluminaciones")
                    ControlInsertadoEnVentana = FuentesTexto
                    listadomapa()
                Case "Color"
                    NombreDialogo = IdiomaMenus.msg(16, "DiálogoColores")
                    ControlInsertadoEnVentana = pnPropiedades
                    IniciarServidores()
                Case "Varios"
                    NombreDialogo = IdiomaMenus.msg(17, "DiálogoVarios")
                    ControlInsertadoEnVentana = MenuOpciones
                    TipoVentana = BarraSuperior.tipoForm.Normal
            End Select

            miTlPn1 = New TableLayoutPanel
            If Not ControlInsertadoEnVentana Is Nothing Then
                With miTlPn1
                    .Dock = DockStyle.Fill
                    .Top = spb
                    .Left = spb
                    ' spb is 5, so the control is sized 10 pixels wider and taller than the
                    ' embedded panel, for example 410x310 for a 400x300 panel.
                    Me.Width = ControlInsertadoEnVentana.Width + (spb * 2)
                    Me.Height = ControlInsertadoEnVentana.Height + (spb * 2)
                    formPadre.Controls.Add(miTlPn1)
                    .Visible = True
                End With

                With ControlInsertadoEnVentana
                    .Parent = miTlPn1
                    .Dock = DockStyle.Fill
                    .Visible = True
                End With

                With formPadre
                    ' These are the frame sizes of the host form: the non-client height
                    ' (AnchoLateral) and the non-client width (Altopestas).
                    AnchoLateral = .Size.Height - .ClientSize.Height
                    Altopestas = .Size.Width - .ClientSize.Width
                    With formPadre
                        ' Example: a panel minimum of 300x200 with a 16-pixel horizontal frame and
                        ' a 39-pixel vertical frame gives a form minimum of 316 by 200+39+16=255.
                        .MinimumSize = New System.Drawing.Size(CInt(ControlInsertadoEnVentana.MinimumSize.Width + Altopestas), CInt(ControlInsertadoEnVentana.MinimumSize.Height + AnchoLateral + Altopestas))
                        .FormBorderStyle = Windows.Forms.FormBorderStyle.SizableToolWindow
                    End With
                End With
            End If
            _BarraSuperior = New BarraSuperior(formPadre, NombreDialogo, TipoVentana, Nothing, True, False, Nothing)
        End If
        Me.Cursor = Cursors.Default
    End Sub

#Region "funciones internas"

#Region "Colores"
    Private Sub CargarNombresColores()
        Dim miopciones As Object
        ' Each returned item must expose a nombre member, which is read late-bound.
        miopciones = (New RegWin(True)).Leo_lista_valores(CStr(_rutaColores), False, False, True, False)
        If Not miopciones Is Nothing Then
            For Each si As Object In miopciones
                nombres_colores.Items.Add(si.nombre)
            Next
        End If
    End Sub

    Private Sub ColorGuardadoElegido(ByVal sender As Object, ByVal e As System.EventArgs)
        nombres_colores.Text = CStr(nombres_colores.SelectedItem)
        Dim Vt As String
        ' The stored value must have at least three comma-separated parts in each track bar's
        ' range, for example "255,128,0", or the assignments below fail.
        Vt = (New RegWin(True)).Leer_Valor(CStr(_rutaColores), nombres_colores.Text, False, False)

        Dim Vecrgb As Object = Vt.Split(",")
        trackbar_rojo.Value = Vecrgb(0)
        trackbar_verde.Value = Vecrgb(1)
        trackbar_azul.Value = Vecrgb(2)

        ActualizarColorRGB()
    End Sub

    Private Sub MostrarColorInicial()
        If _valor Is Nothing Then Exit Sub
        ' _valor must be a string at run time for StartsWith and Substring to bind; with the
        ' prefix, the first character is dropped and the rest is read as three RGB parts.
        If CBool(_valor.StartsWith("32070")) Then
            TablaColores3.TabIndex = 2
            Dim vecRGB As Object = _valor.Substring("1").Split(",")
            trackbar_rojo.Value = vecRGB(0)
            trackbar_verde.Value = vecRGB(1)
            trackbar_azul.Value = vecRGB(2)
            ActualizarColorRGB()
            TablaColores3.SelectedIndex = 1
        Else
            color_seleccionado.Text = _valor
            TablaColores3.SelectedIndex = 0
        End If
    End Sub


    ''' <summary>
    ''' Runs for every button: only Ok sets DialogResult and may save, but the title bar close and
    ''' the parent form close always run, in that order.
    ''' </summary>
    Private Sub Colores_ClickBoton(ByVal e As BarraSuperior.BotonMarcado)
        If e = BarraSuperior.BotonMarcado.Ok Then
            _formPadre.DialogResult = Windows.Forms.DialogResult.OK
            Dim rWin As New RegWin(True)
            If TablaColores3.SelectedTab.Name.ToUpper = "32096" Then
                ' A color is saved only under a name not already in the list, so existing entries
                ' are never overwritten here.
                If Not nombres_colores.Items.Contains(nombres_colores.Text) Then
                    ActualizarColorRGB()
                    rWin.Escribir_Valor(CStr(_rutaColores), nombres_colores.Text, color_seleccionado.Text, False, False, True)
                End If
            End If
        End If
        _BarraSuperior.CerrarVentana(e, False, "")
        Me.ParentForm.Close()
    End Sub

    Private Sub Colores_Pulsado(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        ' Each grid passes its column count, row count and cell width and height; the 24x10 grid
        ' uses both axes, the others a single row.
        ColorDeCelda(e, 24, 10, {Colores.Width / 24, Colores.Height / 10})
    End Sub
    Private Sub ColoresNormales_Pulsado(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ColorDeCelda(e, 9, 1, {ColoresNormales.Width / 9, ColoresNormales.Height})

    End Sub

    Private Sub ColoresGrises_Pulsado(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ColorDeCelda(e, 6, 1, {ColoresGrises.Width / 6, ColoresGrises.Height})
    End Sub


    ''' <summary>
    ''' Cells are scanned row by row and column by column. Bounds are inclusive, so a point on a
    ''' shared edge matches the first cell found, and Valoritem stops the search. Example: a 240x100
    ''' grid gives 10x10 cells, and a click at (35,15) hits row 2, column 4.
    ''' </summary>
    Private Function ColorDeCelda(ByVal e As System.Windows.Forms.MouseEventArgs, ByVal o As Integer, ByVal v As Integer, ByVal w() As Double) As String
        Dim y, t, x As Integer
        Dim retorno As String = ""
        Dim ft As New RegWin(True)
        Dim Valoritem As Boolean
        Dim pfila As String
        pfila = "32124"

        Valoritem = False

        For i = 1 To v
            If Not Valoritem Then
                For j = 1 To o
                    If Not Valoritem Then
                        y = w(0) * (j - 1)
                        t = w(0) * j
                        x = w(1) * (i - 1)
                        If e.X >= y And e.X <= t And e.Y >= x And e.Y <= CInt(w(1) * i) Then
                            Dim at As Integer
                            If o = 9 Then
                                t = Val(j - 1)
                                ' In the 9-cell and 6-cell strips, the result is a stored base
                                ' under key 11 or 12 plus the zero-based column, so the third cell
                                ' gives base+2.
                                at = Val(ft.Leer_Valor(pfila, 11, False, False))
                            ElseIf o = 6 Then
                                t = Val(j - 1)
                                at = Val(ft.Leer_Valor(pfila, 12, False, False))
                            Else
                                'Volvemos A transformar el valor recibido (0,1,2) en (pantalla 0,10,20)
                                t = Val(j - 1) * 10
                                ' In the large grid, the stored base for the row number gets ten
                                ' times the zero-based column added to it. In the earlier example,
                                ' that is the value under key "2" plus 30.
                                at = Val(ft.Leer_Valor(pfila, CStr(i), False, False))
                            End If

                            at = at + t
                            retorno = CStr(at)
                            color_seleccionado.Text = CStr(at)
                            Valoritem = True
                        End If
                    End If
                Next
            End If
        Next
        ' With no cell hit, an empty string is returned and color_seleccionado is left unchanged.
        Return retorno
    End Function

    Private Sub ValorHexCambiado(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The branch is chosen by the type name of the sender's Tag, and HexV is read late-bound
        ' from the sender.
        Select Case TypeName(sender.Tag)
            Case "32222"
                lbl_rojo.Text = sender.HexV
            Case "32266"
                lbl_verde.Text = sender.HexV
            Case "32312"
                lbl_azul.Text = sender.HexV
        End Select
        ActualizarColorRGB()
    End Sub
    ''' <summary>
    ''' Mouse handler that replaces the selected color text with a fixed string.
    ''' </summary>
    Private Sub HxT6Z0o3lh(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        color_seleccionado.Text = "32356"
    End Sub
    Private Sub NM66ymlmWo(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        color_seleccionado.Text = "32366"
    End Sub

    ''' <summary>
    ''' Called after every slider or hex change to keep the labels, the preview swatch and the text
    ''' value in step. The text joins the three components with two fixed separator strings.
    ''' </summary>
    Private Sub ActualizarColorRGB()
        Dim zc, zb, za As Integer
        za = Val(trackbar_rojo.Value)
        zb = Val(trackbar_verde.Value)
        zc = Val(trackbar_azul.Value)
        lbl_rojo.Text = trackbar_rojo.Value
        lbl_verde.Text = trackbar_verde.Value
        lbl_azul.Text = trackbar_azul.Value
        visor_color.BackColor = Color.FromArgb(za, zb, zc)
        color_seleccionado.Text = za & "32372" & zb & "32378" & zc
    End Sub
#End Region

    Private Sub IniciarServidores()
        ' Layout is suspended while the columns and rows are added and resumed at the end, so the
        ' list lays out once.
        Nombres.SuspendLayout()
        Nombres.CheckBoxes = False
        ' The first column has width 0, so it is not visible; the visible data starts in the
        ' second column.
        Nombres.Columns.Add("", 0, HorizontalAlignment.Center)
        Nombres.Columns.Add(IdiomaMenus.msg(1, "Número"), 30, HorizontalAlignment.Left)
        Nombres.Columns.Add(IdiomaMenus.msg(2, "Nombre"), 200, HorizontalAlignment.Left)
        Nombres.Columns.Add(IdiomaMenus.msg(3, "Tipo de piel"), 100, HorizontalAlignment.Left)
        Nombres.Columns.Add(IdiomaMenus.msg(4, "Fichero .tga"), 100, HorizontalAlignment.Left)
        Nombres.Columns.Add(IdiomaMenus.msg(5, "Embalse asociado"), 200, HorizontalAlignment.Left)


        Dim Rw As New RegWin(True)
        Dim cl As Object
        cl = Rw.Leo_lista_valores(CStr(_rutaServidores), False, False, False, True)
        If Not cl Is Nothing Then
            ' Each entry returned for _rutaServidores is handed to AgregarServidor as a string,
            ' one row per entry.
            For Each sId As String In cl
                AgregarServidor(sId)
            Next
        End If

        Nombres.ResumeLayout()

    End Sub

#End Region

End Class
