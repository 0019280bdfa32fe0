' A PictureBox that shows either an image file (or a DWG thumbnail) picked from a store, or a
' drawing built from a collection of Parametros entities, depending on _ARK_TipoControl. In icon
' mode, HandleCreated resolves _ARK_Valor into a full path in elArchivo, and OnPaintBackground
' paints that file, or a message when it is undefined or missing. A click opens a picker chosen by
' _ARK_TipoAlmacen, writes the pick back to _ARK_Valor and calls RecreateHandle, which resolves
' the path again and repaints. In draw mode, each paint rebuilds the mibmp bitmap from
' _ARK_EntidadesDibujar, scaled to fit the client area. ObtenerArchivo leaves baseArchivo and
' baseExt for QuitarBaseYExtension, so a path must be resolved before a pick is shortened; the
' multi-source state tints the control until a new value is chosen.
Imports System.ComponentModel
Imports AxDWGTHUMBNAILLib

Public Class Icono
    Inherits PictureBox
#Region "Declaraciones"
    Public ctlBase As Object
    ''' <summary>
    ''' Read once when the instance is built. Only the exact value "COMUN" creates the thumbnail
    ''' control and lets dwg files be painted through it.
    ''' </summary>
    Private srvThumb As String = System.Environment.GetEnvironmentVariable("ARK_SERVIDOR_THUMBNAIL")
    Private navegandoDirectorio As Boolean = False ' Variable que indica que se estala procediendo al navegar por el directorio 2-Abril-2008
    ''' <summary>
    ''' Holds vbCrLf; OnPaintBackground uses it twice to put a blank line between the error text and
    ''' the click hint.
    ''' </summary>
    Private saltoLinea As Object = vbCrLf
    ''' <summary>
    ''' Used by the click handler to write the current foreground window handle to the registry
    ''' before the format dialog process starts.
    ''' </summary>
    Public Declare Function GetForegroundWindow Lib "user32" () As Integer
    Private Declare Function SetForegroundWindow Lib "user32" (ByVal Hwnd As Long) As Long
    Private Declare Function SetFocus Lib "user32" (ByVal Hwnd As IntPtr) As Object
#Region "Declaraciones de parametros de dibujo"
    ''' <summary>
    ''' Entities painted by RealizarDibujo in draw mode. The constructor creates it empty, and
    ''' drawing does nothing while it has no items.
    ''' </summary>
    Public _ARK_EntidadesDibujar As System.Collections.ObjectModel.Collection(Of Parametros)
    ''' <summary>
    ''' Multiplies every point coordinate before bounds are computed and before drawing. The default
    ''' 1 leaves coordinates unchanged; 2 turns (5,7) into (10,14).
    ''' </summary>
    Public FactorEscalaDibujar As Integer = 1
#End Region
    ''' <summary>
    ''' Full path that icon mode paints. HandleCreated sets it from ObtenerArchivo; Nothing or ""
    ''' both count as "not defined", because VB string equality treats Nothing as "".
    ''' </summary>
    Public elArchivo As String = ""
#End Region
#Region "Declaraciones privadas"
    ''' <summary>
    ''' Folder prefix (registry base plus subfolder, each with a trailing backslash) that
    ''' ObtenerArchivo added. QuitarBaseYExtension strips it from picked names.
    ''' </summary>
    Private baseArchivo As String
    ''' <summary>
    ''' Extension with its leading dot, for example ".png", as added by ObtenerArchivo. It is empty
    ''' when _ARK_Extension is Nothing or when _ARK_Valor already named an existing file.
    ''' </summary>
    Private baseExt As String
    ''' <summary>
    ''' Created only when srvThumb is "COMUN". It becomes a child control the first time a dwg file
    ''' is painted.
    ''' </summary>
    Private dwgThumb As AxDwgThumbnail
    ''' <summary>
    ''' Bitmap built by RealizarDibujo in draw mode. Each rebuild disposes the old one; SaveAsBmp
    ''' writes it out.
    ''' </summary>
    Private mibmp As Bitmap = Nothing
    Private IdiomaIcono As Idiomas = New Idiomas
    Private _DirectorioBase As String = Nothing
    ''' <summary>
    ''' Backs _ARK_NoMostrarAlmacen; when True, a click returns at once and no picker opens.
    ''' </summary>
    Private _ConLista As Boolean = False
    Private tipo As tiposIcono = tiposIcono.dwg
    Private ArchivoNuevoPermitido As Boolean = False
    Private _NombreControl As String = Nothing
    Private _ARK_Extension_var As String = Nothing
    Private _Directorio As String = Nothing
    Private _Valor As String = Nothing
    Private _ARK_TipoControl_VAR As tipoControl = tipoControl.icono
    ''' <summary>
    ''' Starts as vbCrLf. If it is never set, the registry value name built in the click handler
    ''' begins with a line break.
    ''' </summary>
    Private _ARK_TipoFormatoDato_VAR As String = vbCrLf
    Private _ARK_Varias_Fuentes_VAR As Boolean = False
    Private _TituloLista As String = Nothing
    Private _ARK_MostrarTitulo_VAR As Boolean = False

    ''' <summary>
    ''' Created on the first mouse move while the control is in multi-source state, so it stays
    ''' Nothing until then.
    ''' </summary>
    Private ToolTip1 As ToolTip
#End Region
    Public Sub New()
        If srvThumb = "COMUN" Then
            dwgThumb = New AxDwgThumbnail
            With dwgThumb
                .Enabled = True
                ' At 1000,1000 the thumbnail child lies outside any client area smaller than that
                ' size, so only its Picture is used, not its own display.
                .Location = New Point(1000, 1000)
                .Size = New Size(180, 150)
                .Name = "dwgThumb"
                .Visible = True
            End With
        End If
        ' Normal mode makes OnPaintBackground draw the image at natural size, centred
        ' horizontally; any other mode stretches it over the client area.
        SizeMode = PictureBoxSizeMode.Normal
        MyBase.Cursor = Cursors.Hand
        _ARK_EntidadesDibujar = New System.Collections.ObjectModel.Collection(Of Parametros)
        IdiomaIcono.FuerzoClaveIdioma("Icono", Nothing)
    End Sub
#Region "Propiedades"
#Region "Propiedades relacionadas con el formulario de formatos de datos"
    ''' <summary>
    ''' Builds both the registry value name ("&lt;type&gt;DlgFormatosDatos_") and the
    ''' "Formato,pertenece:&lt;type&gt;" argument passed to the format dialog process.
    ''' </summary>
    <DefaultValue(GetType(String), ""), CategoryAttribute("_ZalmeTro"), _
    Description("El tipo de Formato para llamar al dialogo DLG_FORMATOSDATOS.EXE")> Public Property _ARK_TipoFormatoDato() As String
        Get
            Return _ARK_TipoFormatoDato_VAR
        End Get
        Set(ByVal value As String)
            _ARK_TipoFormatoDato_VAR = value
        End Set
    End Property
    ''' <summary>
    ''' When True, icon mode draws _ARK_Valor centred in a WhiteSmoke band at the bottom of the
    ''' control.
    ''' </summary>
    <DefaultValue(GetType(Boolean), ""), CategoryAttribute("_ZalmeTro"), _
    Description("Indica si se mostrara el nombre del elemento en la ventana.")> Public Property _ARK_MostrarTitulo() As Boolean
        Get
            Return _ARK_MostrarTitulo_VAR
        End Get
        Set(ByVal value As Boolean)
            _ARK_MostrarTitulo_VAR = value
        End Set
    End Property
#End Region
#Region "Propiedades relacionadas con el arbol de directorios"
    ''' <summary>
    ''' Passed as the third special entry to MenusSeleccion when the store type is DirectoriosDwg.
    ''' </summary>
    <DefaultValue(GetType(String), ""), CategoryAttribute("_ZalmeTro"), _
     Description("Titulo que aparece como nodo principal al mostrar el almacen con DirectoriosDWG.")> Public Property _ARK_TituloDirectorios() As String
        Get
            Return _TituloLista
        End Get
        Set(ByVal value As String)
            _TituloLista = value
        End Set
    End Property
    <CategoryAttribute("_ZalmeTro"), _
    Description("Tipo de control, para dibujar o para ver iconos."), _
    DefaultValue(GetType(tipoControl), "")> Public Property _ARK_TipoControl() As tipoControl
        Get
            Return _ARK_TipoControl_VAR
        End Get
        Set(ByVal value As tipoControl)
            _ARK_TipoControl_VAR = value
        End Set
    End Property
    ''' <summary>
    ''' Value name read under the "DirectoriosUentes" registry key to get the base folder.
    ''' ObtenerArchivo reads it for any non-Nothing value, including "".
    ''' </summary>
    <CategoryAttribute("_ZalmeTro"), _
    Description("Una entrada del apartado de Directorios en el registro de windows."), _
    DefaultValue(GetType(String), "")> Public Property _ARK_DirectorioBase() As String
        Get
            Return _DirectorioBase
        End Get
        Set(ByVal value As String)
            ' "NINGUNA" in any letter case becomes "", which still triggers a registry read;
            ' Nothing is stored unchanged, and then no read happens.
            If (value IsNot Nothing AndAlso value.ToUpper = "NINGUNA") Then value = ""
            _DirectorioBase = value
        End Set
    End Property
#End Region
#Region "Propiedades relacionadas con los menus de seleccion"
    <CategoryAttribute("_ZalmeTro"), _
     Description("Si no se quiere que al pinchar aparezca el menu de seleccion."), DefaultValue(GetType(Boolean), "")> Public Property _ARK_NoMostrarAlmacen() As Boolean
        Get
            Return _ConLista
        End Get
        Set(ByVal value As Boolean)
            _ConLista = value
        End Set
    End Property
#End Region
#Region "Propiedades de almacenamiento"
    ''' <summary>
    ''' Chooses which picker a click opens, and for Tramas adds the value caption band when
    ''' painting.
    ''' </summary>
    <DefaultValue(GetType(tiposIcono), ""), CategoryAttribute("_ZalmeTro"), _
    Description("Indica el tipo de almacen, para mostrar, el de sellos, alzados, etc.")> Public Property _ARK_TipoAlmacen() As tiposIcono
        Get
            Return tipo
        End Get
        Set(ByVal value As tiposIcono)
            tipo = value
        End Set
    End Property
    <CategoryAttribute("_ZalmeTro"), DefaultValue(GetType(Boolean), ""), _
     Description("Si esta disponible el boton de crear un nuevo elemento.")> Public Property _ARK_FormatoNuevo() As Boolean
        Get
            Return ArchivoNuevoPermitido
        End Get
        Set(ByVal value As Boolean)
            ArchivoNuevoPermitido = value
        End Set
    End Property
    ''' <summary>
    ''' Given without a dot; ObtenerArchivo adds it. The check for thumbnail painting is
    ''' case-sensitive, so only "dwg" in lower case goes through the thumbnail control.
    ''' </summary>
    <Description("Indica la extension del archivo a colocar."), DefaultValue(GetType(String), ""), _
  CategoryAttribute("_ZalmeTro")> Public Property _ARK_Extension() As String
        Get
            Return _ARK_Extension_var
        End Get
        Set(ByVal value As String)
            _ARK_Extension_var = value
        End Set
    End Property
    ''' <summary>
    ''' Subfolder placed after the registry base, both when resolving the file path and when
    ''' building the directory entry for the picker.
    ''' </summary>
    <DefaultValue(GetType(String), ""), _
  Description("Directorio principal que contiene la imagen."), CategoryAttribute("_ZalmeTro")> Public Property _ARK_Directorio() As String
        Get
            Return _Directorio
        End Get
        Set(ByVal value As String)
            _Directorio = value
        End Set
    End Property
    <DefaultValue(GetType(Boolean), "Indica si el control tiene varias fuentes, es decir si esta mostrando datos de varias entidades"), _
     CategoryAttribute("_ZalmeTro")> Public Property _ARK_Varias_Fuentes() As Boolean
        Get
            Return _ARK_Varias_Fuentes_VAR
        End Get
        Set(ByVal value As Boolean)
            ' The helper runs before the backing field changes, so during that call the getter
            ' still returns the previous state.
            Dim miutilidades As New Utilidades.Dialogos
            miutilidades.CambioEstadoVariasFuentes(Me, value)

            _ARK_Varias_Fuentes_VAR = value
        End Set
    End Property
    ''' <summary>
    ''' Holds either a full path to an existing file or a name relative to base and subfolder
    ''' without extension. Setting it does not repaint; callers use RecreateHandle or Refresh for
    ''' that.
    ''' </summary>
    <DefaultValue(GetType(String), ""), CategoryAttribute("_ZalmeTro"), _
        Description("Imagen a colocar o devolver")> Public Property _ARK_Valor() As String                   ' Valor que contiene el icono para mostrar o para devolver
        Get
            Return _Valor
        End Get
        Set(ByVal value As String)
            _Valor = value
        End Set
    End Property
#End Region
#End Region
#Region "Sub y funciones privadas"
    ''' <summary>
    ''' On every mouse move in multi-source state, the balloon is placed on the sender with the
    ''' localized "VariasFuentes" text, and the tooltip is created first if needed.
    ''' </summary>
    Private Sub Icono_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove

        If Me._ARK_Varias_Fuentes = True Then
            Dim miutilidades As New Utilidades.Dialogos
            If ToolTip1 Is Nothing Then
                ToolTip1 = New ToolTip
            End If

            miutilidades.ColocoGloboVariasFuentes(CType(sender, Control), ToolTip1, IdiomaIcono.msg(1, "VariasFuentes"))
        End If
    End Sub
    ''' <summary>
    ''' Cuts baseArchivo and baseExt left by the last ObtenerArchivo, only when the name starts
    ''' with the one and ends with the other; otherwise the full name is returned. With baseArchivo
    ''' "D:\Ark\Sellos\" (14 chars) and baseExt ".png" (4), "D:\Ark\Sellos\s1.png" becomes "s1".
    ''' </summary>
    Private Function QuitarBaseYExtension(ByVal datoArchivo As String) As String
        If datoArchivo Is Nothing Then Return Nothing
        Dim baseClave = If(baseArchivo, "")
        Dim extClave = If(baseExt, "")
        ' The length check keeps both Substring calls below in range. With base and extension both
        ' empty, every name passes, and the cuts remove nothing.
        If datoArchivo.Length < baseClave.Length + extClave.Length OrElse Not datoArchivo.StartsWith(baseClave, StringComparison.OrdinalIgnoreCase) OrElse Not datoArchivo.EndsWith(extClave, StringComparison.OrdinalIgnoreCase) Then Return datoArchivo
        Dim result = datoArchivo
        ' Len of Nothing is 0, so a missing base or extension cuts nothing.
        Dim lon = Len(baseArchivo)
        result = result.Substring(lon)
        lon = Len(baseExt)
        result = result.Substring(0, Len(result) - lon)
        Return result
    End Function
    ''' <summary>
    ''' Builds the path as registry base + "\" + subfolder + "\" + value + "." + extension, skipping
    ''' each part that is absent. With base "C:\Datos", subfolder "Tramas", value "t7" and extension
    ''' "jpg", the result is "C:\Datos\Tramas\t7.jpg". It resets and refills elArchivo, baseArchivo
    ''' and baseExt on the way.
    ''' </summary>
    Private Function ObtenerArchivo() As String
        Dim regi As New RegWin(True)
        Dim dato As String = Nothing
        ' A Nothing value returns before the reset, so baseArchivo and baseExt keep the values
        ' from the previous call.
        If Me._ARK_Valor Is Nothing Then Return Nothing
        Try
            elArchivo = ""
            baseArchivo = ""
            baseExt = ""
            Dim elFichero As System.IO.FileInfo = Nothing
            ' A value that already names an existing file wins and is returned as is, with base
            ' and extension left empty.
            If Me._ARK_Valor <> "" Then
                elFichero = My.Computer.FileSystem.GetFileInfo(Me._ARK_Valor)
                If elFichero.Exists Then
                    elArchivo = Me._ARK_Valor
                    Return (elArchivo)
                End If
            End If
            Dim pathMas_icono = Me._ARK_Valor
            Dim pathTotal As String = pathMas_icono
            If Me._ARK_DirectorioBase IsNot Nothing Then
                ' If the registry gives Nothing, the base is skipped and the path starts with the
                ' subfolder.
                dato = regi.Leer_Valor("DirectoriosUentes", Me._ARK_DirectorioBase, False, False)
                If dato IsNot Nothing Then
                    elArchivo = dato + "\"
                    baseArchivo = dato + "\"
                End If
            End If

            If Me._ARK_Directorio IsNot Nothing Then
                elArchivo = elArchivo + Me._ARK_Directorio + "\"
                baseArchivo = baseArchivo + Me._ARK_Directorio + "\"
            End If
            elArchivo = elArchivo + pathMas_icono
            If Me._ARK_Extension IsNot Nothing Then
                elArchivo = elArchivo + "." + Me._ARK_Extension
                baseExt = "." + Me._ARK_Extension
            End If
            ' An empty value yields an empty path, so the "not defined" message shows, but
            ' baseArchivo and baseExt stay filled for later stripping.
            If pathMas_icono = "" Then
                elArchivo = ""
            End If
        Catch ex As Exception
            ' On any exception the partly built path in elArchivo is returned.
            Debug.Print(ex.Message)
        End Try
        Return (elArchivo)
    End Function
#Region "Ordenes dibuxo"
#Region "Subs"
    Protected Overrides Sub OnPaint(ByVal pe As System.Windows.Forms.PaintEventArgs)
        Try
            MyBase.OnPaint(pe)
            ' In multi-source state, the visible area is covered with a half-transparent red
            ' (alpha 128). Because this runs after the background painting, it lies over the
            ' image.
            If Me._ARK_Varias_Fuentes = True Then
                Dim br1 = New System.Drawing.SolidBrush(System.Drawing.Color.FromArgb(128, 220, 20, 60))
                Dim rect As RectangleF = pe.Graphics.VisibleClipBounds
                pe.Graphics.FillRectangle(br1, rect)
                br1.Dispose()
            End If

        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' All content is painted here rather than in OnPaint, so the multi-source overlay from OnPaint
    ''' lands on top. Layout is suspended for the whole paint and resumed on each exit.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaintBackground(e)
        Me.SuspendLayout()
        Dim msg As String = Nothing
        Try
            Select Case _ARK_TipoControl
                ' RealizarDibujo rebuilds mibmp from the entities; with no entities it returns
                ' early, and any earlier bitmap is drawn again at the origin.
                Case tipoControl.dibujar
                    RealizarDibujo(e.Graphics)
                    If mibmp Is Nothing = False Then
                        e.Graphics.DrawImage(mibmp, New Point(0, 0))
                    End If
                Case tipoControl.icono
                    Dim myImage As Image = Nothing
                    ' An empty path gives the "not defined" text; a path with no file gives the
                    ' "not found" text followed by the path and a closing quote.
                    If elArchivo = "" Then
                        msg = IdiomaIcono.msg(2, "ARCHIVO NO DEFINIDO")
                    Else
                        If Not My.Computer.FileSystem.FileExists(elArchivo) Then
                            msg = IdiomaIcono.msg(3, "IMAGEN NO ENCONTRADA") & elArchivo & """"
                        End If
                    End If
                    ' With a message, only the wrapped, centred text is drawn in the client area
                    ' and no image is loaded.
                    If msg IsNot Nothing Then
                        Dim ima As RectangleF = Me.ClientRectangle
                        msg = msg & saltoLinea & saltoLinea & IdiomaIcono.msg(4, "CLICK PARA SELECCIONAR IMAGEN")
                        Dim sformat = New StringFormat(StringFormatFlags.LineLimit)
                        sformat.Trimming = StringTrimming.Character
                        sformat.Alignment = StringAlignment.Center
                        e.Graphics.DrawString(msg, Me.Font, Brushes.Black, ima, sformat)
                        Me.ResumeLayout()
                        Exit Sub
                    End If
                    ' For "dwg" with srvThumb other than "COMUN", myImage stays Nothing. The size
                    ' read below then raises, and the Catch prints it and paints the plain
                    ' background.
                    Select Case Me._ARK_Extension
                        Case "dwg"
                            If srvThumb = "COMUN" Then
                                ' The thumbnail is added as a child only once, on the first dwg
                                ' paint; later paints reuse it with a new file name.
                                If Me.Controls.Contains(dwgThumb) = False Then
                                    Me.Controls.Add(dwgThumb)
                                End If
                                With dwgThumb
                                    .DwgFileName = elArchivo
                                    .NoMagnify = True
                                    Try
                                        ' A failure reading the thumbnail picture is shown in a
                                        ' message box, and myImage stays Nothing.
                                        myImage = .Picture
                                    Catch ex As Exception
                                        MsgBox(Err.Description & vbCrLf & vbCrLf & Err.Source & vbCrLf & Err.LastDllError & ", " & Err.Number)
                                    End Try
                                End With
                            End If
                        Case Else
                            ' The loaded image is disposed after drawing; the dwg picture is not,
                            ' since it comes from the thumbnail control.
                            myImage = Image.FromFile(elArchivo)
                    End Select
                    Dim laRe As RectangleF = Me.ClientRectangle
                    Select Case Me.SizeMode
                        Case PictureBoxSizeMode.Normal
                            Dim wi = myImage.Width
                            ' Normal mode keeps the natural size and centres horizontally: client
                            ' width 200 and image width 120 give x = 40.
                            e.Graphics.DrawImage(myImage, (laRe.Width - wi) / 2, laRe.Top, wi, myImage.Height)
                        Case Else
                            ' Any mode other than Normal stretches the image over the whole client
                            ' rectangle, ignoring its aspect ratio.
                            e.Graphics.DrawImage(myImage, laRe.Left, laRe.Top, laRe.Width, laRe.Height)
                    End Select
                    If Me._ARK_Extension <> "dwg" Then myImage.Dispose()
                    Select Case Me._ARK_TipoAlmacen
                        ' For Tramas, a 100-pixel-tall control whose bold value text measures 14
                        ' high gets an AliceBlue band from y=86 down, with the value written on
                        ' it.
                        Case tiposIcono.Tramas
                            Dim ima As RectangleF = Me.ClientRectangle
                            Dim font2 = New Font(Me.Font, FontStyle.Bold)
                            Dim stretchSize = e.Graphics.MeasureString(Me._ARK_Valor, font2)
                            ' The band starts one text height above the bottom of the control
                            ' and is filled before the text so the value stays readable over the
                            ' image.
                            Dim re2 = New Rectangle(ima.X, ima.Height - stretchSize.Height, ima.Width, ima.Height)
                            Dim br = Brushes.Black
                            e.Graphics.FillRectangle(Brushes.AliceBlue, re2)
                            e.Graphics.DrawString(Me._ARK_Valor, font2, br, re2)
                            font2.Dispose()
                    End Select
                    If _ARK_MostrarTitulo_VAR Then
                        Dim ima As RectangleF = Me.ClientRectangle
                        Dim font2 = Me.Font
                        msg = Me._ARK_Valor
                        Dim sFormat = New StringFormat(StringFormatFlags.LineLimit)
                        sFormat.Trimming = StringTrimming.Character
                        sFormat.Alignment = StringAlignment.Center
                        ' Measures with the control width so the title wraps like the DrawString
                        ' below; the band height then matches the wrapped text.
                        Dim stretchSize = e.Graphics.MeasureString(msg, font2, CInt(ima.Width), sFormat)
                        Dim re2 = New Rectangle(ima.X, ima.Height - stretchSize.Height, ima.Width, stretchSize.Height)
                        e.Graphics.FillRectangle(Brushes.WhiteSmoke, re2)
                        ' The text rectangle starts at the band's top and keeps the full width, so
                        ' the wrapped lines fall inside the filled band.
                        ima.Y = ima.Height - stretchSize.Height
                        Dim br = Brushes.Black

                        e.Graphics.DrawString(msg, font2, br, ima, sFormat)
                    End If
            End Select
        Catch ex As Exception
            ' After an error, layout is resumed and the base background is painted again, so no
            ' half-drawn content is left behind.
            Debug.Print("Picturebox::OnPaintBackground " & ex.Message)
            Me.ResumeLayout()
            MyBase.OnPaintBackground(e)
        End Try
        Me.ResumeLayout()
    End Sub


    ''' <summary>
    ''' Draws every entity into a new ARGB bitmap the size of the client area, on a fixed light
    ''' background. It takes the smaller of the two axis scales so the whole bounds fit both ways,
    ''' then reduces it by a tenth. A 200x100 client with bounds 400 wide and 100 high gives escX
    ''' 0.5 and escy 1, so the scale is 0.5 and then 0.45.
    ''' </summary>
    Public Sub RealizarDibujo(ByVal e As Graphics)
        If _ARK_EntidadesDibujar Is Nothing = True OrElse _ARK_EntidadesDibujar.Count = 0 Then Exit Sub
        Try
            If mibmp Is Nothing = False Then mibmp.Dispose()
            mibmp = New Bitmap(Me.ClientRectangle.Width, Me.ClientRectangle.Height, Imaging.PixelFormat.Format32bppArgb)
            Dim g = Graphics.FromImage(mibmp)
            Dim fondo = Color.FromArgb(244, 243, 238)



            'va el color normal del fondo
            g.Clear(fondo)



            ' re.Width and re.Height hold the largest scaled coordinates plus margin (see
            ' AmpliarLimites), not extents. The scale therefore maps the range from 0 to the
            ' largest coordinate onto the client area.
            Dim re = CalcularLimites()
            Dim escX = g.VisibleClipBounds.Width / re.Width
            Dim escy = g.VisibleClipBounds.Height / re.Height
            Dim escala As Single
            If escX < escy Then
                escala = escX
            Else
                escala = escy
            End If
            escala = escala - (escala / 10)
#Region "Dibujar Lineas"
#Region "Rotar"
            Dim radio = escala / 10
#End Region
#Region "version con matrices"
            ' Scales by escala, flips Y and shifts it down by the bitmap height. With escala 2 and
            ' height 100, the point (10,20) lands at device (20,60).
            Dim matriz = New System.Drawing.Drawing2D.Matrix(escala, 0, 0, -1 * escala, 0, g.VisibleClipBounds.Height)
            g.Transform = matriz
#End Region
            'Para pasar de coordenadas de Autocad a coordenadas de windows donde:
            'Origen coordenadasEstandar {0,0} --> Origen Coordenadas De Windows {0,window.ClientSize.Height},
            'El eje Y se invierte: "Y"CoordenadasEstandar --> -1*"Y"coordenadasWindows + window.ClientSize.Height
            'Transformacion = {1,0,0,-1,0, window.ClientSize.Height}
            Dim te As Parametros
            ' Each entity's pen gets its dash style before drawing. Entities of the linea kind
            ' draw nothing here.
            For Each te In _ARK_EntidadesDibujar
                With te
                    .elColor.DashStyle = te.TipoLinea
                    Select Case te.QueDibuja
                        Case Parametros.queDibujar.linea
                        Case Parametros.queDibujar.polylinea
                            ' punto is a Point structure, so scaling it changes only the loop
                            ' copy, not the entity's stored points. The lines are drawn first, and
                            ' the optional fill is painted over them.
                            Dim tablapuntos As PointF() = New PointF(te.puntos.Count - 1) {}
                            Dim cont As Integer = 0
                            Dim punto As Point
                            For Each punto In te.puntos
                                punto.X = punto.X * FactorEscalaDibujar
                                punto.Y = punto.Y * FactorEscalaDibujar
                                tablapuntos(cont) = punto
                                cont = cont + 1
                            Next
                            g.DrawLines(te.elColor, tablapuntos)                'I use the DrawLines function to draw the lines that make up my polygon.
                            If te.rellenar Then
                                Dim solidBrush = New System.Drawing.SolidBrush(te.colorRelleno)
                                g.FillPolygon(solidBrush, tablapuntos)
                                solidBrush.Dispose()
                            End If

                        Case Parametros.queDibujar.Texto
                            Dim drawFontFamily As FontFamily = New FontFamily("Arial")
                            Dim drawFont As Font = New Font(drawFontFamily, te.tamañoTexto, FontStyle.Regular, GraphicsUnit.Point)
                            Dim solidBrush = New System.Drawing.SolidBrush(te.colorRelleno)
                            Dim matriz2 = New System.Drawing.Drawing2D.Matrix(escala, 0, 0, -1 * escala, 0, g.VisibleClipBounds.Height)
                            ' The text anchor is mapped through the current matrix into device
                            ' pixels. The transform is then cleared so the string is drawn upright
                            ' at its point size, and restored afterwards for the next entities.
                            Dim puntoTexto() As PointF = {New PointF(te.puntos(0).X * FactorEscalaDibujar, te.puntos(0).Y * FactorEscalaDibujar)}
                            matriz.TransformPoints(puntoTexto)
                            g.ResetTransform()
                            g.DrawString(te.Cadena, drawFont, solidBrush, puntoTexto(0))
                            g.Transform = matriz
                            matriz2.Dispose()
                            solidBrush.Dispose()
                            drawFont.Dispose()
                            drawFontFamily.Dispose()
                        Case Parametros.queDibujar.rectangulo, Parametros.queDibujar.imagen, Parametros.queDibujar.rectanguloGradiente
                            ' Both corners are scaled by FactorEscalaDibujar. The rectangle is
                            ' anchored at the first point, with width and height taken as absolute
                            ' differences, so corners (10,40) and (30,20) give a 20x20 rectangle
                            ' at (10,40).
                            Dim puntoMin As Point = te.puntos(0)
                            puntoMin.X = puntoMin.X * FactorEscalaDibujar
                            puntoMin.Y = puntoMin.Y * FactorEscalaDibujar
                            Dim puntoMax As Point = te.puntos(1)
                            puntoMax.X = puntoMax.X * FactorEscalaDibujar
                            puntoMax.Y = puntoMax.Y * FactorEscalaDibujar
                            Dim ancho = Math.Abs(puntoMax.X - puntoMin.X)
                            Dim alto = Math.Abs(puntoMax.Y - puntoMin.Y)
                            Dim rect = New Rectangle(puntoMin.X, puntoMin.Y, ancho, alto)
                            ' Both rectangle kinds get a pen outline after any fill, whether or
                            ' not rellenar is set. The gradient kind fills with a linear gradient
                            ' between its two colours in its gradient mode.
                            If te.QueDibuja = Parametros.queDibujar.rectangulo Or te.QueDibuja = Parametros.queDibujar.rectanguloGradiente Then

                                If te.rellenar Then
                                    Dim backgrbrush2 = New System.Drawing.SolidBrush(te.colorRelleno)
                                    Select Case te.QueDibuja
                                        Case Parametros.queDibujar.rectangulo
                                            g.FillRectangle(backgrbrush2, rect)
                                            backgrbrush2.Dispose()
                                        Case Parametros.queDibujar.rectanguloGradiente
                                            Dim Brush2 = New System.Drawing.SolidBrush(te.colorRelleno)
                                            Dim grbrush = New System.Drawing.SolidBrush(Color.Aqua)
                                            Dim lbb = New System.Drawing.Drawing2D.LinearGradientBrush(rect, te.ColorGradiente1, te.ColorGradiente2, te.TipoGradiente)
                                            g.FillRectangle(lbb, rect)
                                            lbb.Dispose()
                                            backgrbrush2.Dispose()
                                            Brush2.Dispose()
                                            grbrush.Dispose()
                                    End Select

                                End If
                                g.DrawRectangle(te.elColor, rect)
                            Else
                                ' The image kind is stretched into the rectangle, with no fill or
                                ' outline.
                                g.DrawImage(te.laImagen, rect)

                            End If
                    End Select
                End With
            Next
            g.Dispose()
#End Region
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Needs a bitmap from an earlier RealizarDibujo run that had entities; before that, mibmp is
    ''' Nothing.
    ''' </summary>
    Public Sub SaveAsBmp(ByVal nombre As String)
        mibmp.Save(nombre)
    End Sub
    Private Function CalcularLimites() As System.Drawing.Rectangle
        ' The start values let the first point lower X and Y and raise Width and Height. The
        ' margin is 1% of the largest X: with largest x 500, the margin is 5, Inflate adds 10 to
        ' Width and Height, and Offset moves X and Y back to where they were.
        Dim re = New Rectangle(9999, 9999, -9999, -9999)
        Dim se = 0
        Dim te As Parametros
        For Each te In _ARK_EntidadesDibujar
            Dim tepoint As Point
            For Each tepoint In te.puntos
                re = AmpliarLimites(re, tepoint)
            Next
        Next
        Dim margen = re.Width / 100
        re.Inflate(margen, margen)
        re.Offset(margen, margen)
        Return re
    End Function
    ''' <summary>
    ''' Works on a copy, since Rectangle is a structure passed ByVal, and returns it. X and Y track
    ''' the smallest scaled coordinates, Width and Height the largest.
    ''' </summary>
    Private Function AmpliarLimites(ByVal re As Drawing.Rectangle, ByVal punto As Point) As Drawing.Rectangle
        Dim x = punto.X * FactorEscalaDibujar
        Dim y = punto.Y * FactorEscalaDibujar
        If x < re.X Then re.X = x
        If y < re.Y Then re.Y = y
        If x > re.Width Then re.Width = x
        If y > re.Height Then re.Height = y

        Return re
    End Function

#End Region
#End Region
#Region "Ordenes Icono"
#Region "Menus de seleccion"
    ''' <summary>
    ''' Picks a value according to _ARK_TipoAlmacen. The format dialog, MC dialog and file-explorer
    ''' cases return on their own; every other type fills tablaespeciales and falls through to the
    ''' generic selection menu. A changed value is followed by RecreateHandle, so HandleCreated
    ''' resolves the new path before repainting.
    ''' </summary>
    Private Sub Icono_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        If _ARK_NoMostrarAlmacen Then Exit Sub
        Dim regw = New RegWin(True)
        Dim tablaespeciales(4) As String
        Select Case Me._ARK_TipoAlmacen
            Case tiposIcono.FormatosDatos
                Dim clave = "ARK_DLG_FORMATOSDATOSExe"
                ' The dialog's folder comes from the registry; the value exchanged is stored under
                ' a name built from the format type, so type "X" uses "XDlgFormatosDatos_".
                Dim elExe = regw.Leer_Valor("DirectoriosUentes", clave, False, False) & "\dlg_formatosdatos.exe"
                Dim dato = Me._ARK_TipoFormatoDato + "DlgFormatosDatos_"
                regw.Escribir_Valor("PinchoenFormatosDatos", "Handle", CStr(GetForegroundWindow), False, False, True)
                regw.Escribir_Valor(clave, dato, Me._ARK_Valor, False, False, True)
                Dim Proceso = New Process
                Proceso = Process.Start(elExe, "Formato,pertenece:" & Me._ARK_TipoFormatoDato)
                ' The message loop keeps the UI responsive until the external process exits; only
                ' then is the value it wrote back read from the registry.
                Do
                    Application.DoEvents()
                Loop Until Proceso.HasExited
                Me._ARK_Valor = regw.Leer_Valor(clave, dato, False, False)
                Me.RecreateHandle()
                Exit Sub
            Case tiposIcono.MCPuertas, tiposIcono.MCVentanas, tiposIcono.MCArmarios
                Dim miMC = New EvteTro.AlzadosMemoria
                With miMC
                    ' The store type is cast directly, so MCPuertas, MCVentanas and MCArmarios
                    ' pass their numbers 50 to 52 on to the dialog's type.
                    .TipoCarpinteria = CType(Me._ARK_TipoAlmacen, AlzadosMemoria.tipoCarp)
                    .NombreAlzadoActual = Me._ARK_Valor
                    Dim confirmado = .ShowDialog
                    If confirmado = DialogResult.OK Then
                        Dim clave = .ultimoPinchado.Name
                        Me._ARK_Valor = QuitarBaseYExtension(clave)
                        cambioVariasFuentes()
                        Me.RecreateHandle()
                    End If
                End With
                Exit Sub
            Case tiposIcono.AlzadosArmarios
                ' Indices 0 to 4 exist; entries not set here stay Nothing when the array is handed
                ' to MenusSeleccion.
                tablaespeciales(0) = "ARK_ImagenAno"
                tablaespeciales(1) = "ARK_numeri"
            Case tiposIcono.AlzadosPuertas
                tablaespeciales(0) = "ARK_ImagenAno"
                tablaespeciales(1) = "ARK_TIPOC"
            Case tiposIcono.AlzadosVentanas
                tablaespeciales(0) = "ARK_ImagenAno"
                tablaespeciales(1) = "ARK_tipov"
            Case tiposIcono.AlzadosRejas
                tablaespeciales(0) = "ARK_ImagenAno"
                tablaespeciales(1) = ""
            Case tiposIcono.Tramas
                tablaespeciales(0) = "ARK_IMAGENTRAMA"
                tablaespeciales(1) = "ARK_TIPOLOGIA"
            Case tiposIcono.DirectoriosDwg
                tablaespeciales(0) = "ARK_DIRECTORIO"
                ' The second entry is a folder path built from the registry base and subfolder,
                ' while most other types pass a key name there.
                tablaespeciales(1) = regw.Leer_Valor("DirectoriosUentes", Me._ARK_DirectorioBase, False, False) & "\" & Me._ARK_Directorio
                tablaespeciales(2) = _TituloLista
            Case tiposIcono.MarcosPuertas
                tablaespeciales(0) = "ARK_ImagenAno"
                tablaespeciales(1) = "ARK_tipo_m"
            Case tiposIcono.Sellos
                tablaespeciales(0) = "ARK_Imagens"
                tablaespeciales(1) = "ARK_CLAVES"
            Case tiposIcono.Degradados
                tablaespeciales(0) = "ARK_Imagens"
                tablaespeciales(1) = "ARK_gradiente"
            Case tiposIcono.dwg
                tablaespeciales(0) = "ARK_Directorio"
                Dim elto = regw.Leer_Valor("DirectoriosUentes", Me._ARK_DirectorioBase, False, False) & "\" & Me._ARK_Directorio
                tablaespeciales(1) = elto
            Case tiposIcono.Fotos
                tablaespeciales(0) = "ARK_Dir2"
                Dim elto = regw.Leer_Valor("DirectoriosUentes", Me._ARK_DirectorioBase, False, False) & "\" & Me._ARK_Directorio
                tablaespeciales(1) = elto
            ' Texturas, like types with no Case here, reaches the menu with every special entry
            ' Nothing.
            Case tiposIcono.Texturas
            Case tiposIcono.ExploradorArchivos
                Dim openFileDialog1 = New OpenFileDialog
                With openFileDialog1
                    ' An extension of "png" gives the filter "*.png|*.png".
                    .Filter = "*." + Me._ARK_Extension + "|*." + Me._ARK_Extension
                    If Me._ARK_DirectorioBase IsNot Nothing Then
                        .InitialDirectory = regw.Leer_Valor("DirectoriosUentes", Me._ARK_DirectorioBase, False, False)
                    End If
                    .Multiselect = False
                    .ShowDialog()
                    ' Cancelling leaves FileName empty, which ends the click without changes.
                    If .FileName = "" Then
                        Exit Sub
                    End If
                    Dim clave = .FileName
                    ' Stripped with the base and extension of the last ObtenerArchivo when the
                    ' chosen file has them; otherwise the full path is kept.
                    Me._ARK_Valor = QuitarBaseYExtension(clave)
                    Me.RecreateHandle()
                End With
                Exit Sub
        End Select
        ' A new sizeable form hosts the menu and is shown modally, owned by this control. Only the
        ' first selected item is used.
        Dim mostrador = New Form
        Dim miMenuSeleccion = New MenusSeleccion(mostrador, "ARK_seleccion", Me._ARK_Valor, tablaespeciales)
        With mostrador
            .Text = IdiomaIcono.msg(5, "SELECCIONAR")
            .FormBorderStyle = FormBorderStyle.Sizable
            .Controls.Add(miMenuSeleccion)
        End With
        mostrador.ShowDialog(Me)
        If miMenuSeleccion.opcionesMenuSeleccionadas Is Nothing = False Then
            If navegandoDirectorio = False Then
                Dim xms As ListViewItem = Nothing
                If miMenuSeleccion.opcionesMenuSeleccionadas.Count > 0 Then
                    xms = miMenuSeleccion.opcionesMenuSeleccionadas(0)
                End If
                If xms Is Nothing = False Then
                    ' The stored value is shortened, but ValorCambiado receives the item's full
                    ' Name and its Text.
                    Me._ARK_Valor = QuitarBaseYExtension(xms.Name)

                    RaiseEvent ValorCambiado(xms.Name, xms.Text)
                    cambioVariasFuentes()
                    Me.RecreateHandle()

                End If
            End If
        End If
        ' The form is disposed only after the selection has been read from the menu.
        mostrador.Dispose()
    End Sub

#End Region
    ''' <summary>
    ''' Clears multi-source state through the property, so CambioEstadoVariasFuentes runs, then
    ''' removes the balloons. If ToolTip1 was never created, RemoveAll raises, and the Catch prints
    ''' it with the flag already cleared.
    ''' </summary>
    Sub cambioVariasFuentes()
        Try
            If Me._ARK_Varias_Fuentes = True Then
                Me._ARK_Varias_Fuentes = False
                ToolTip1.RemoveAll()
            End If
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try

    End Sub
#Region "Eventos"
    Private Sub Icono_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles MyBase.DragDrop
    End Sub

    ''' <summary>
    ''' The path is resolved only in icon mode, so each RecreateHandle picks up a changed
    ''' _ARK_Valor, directory or extension before painting.
    ''' </summary>
    Private Sub Icono_HandleCreated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.HandleCreated
        If _ARK_TipoControl = tipoControl.icono Then
            elArchivo = ObtenerArchivo()
            Return
        End If
    End Sub
#End Region
#Region "Interficie"
    ''' <summary>
    ''' Shadows the base method, so a call through a PictureBox-typed reference runs the base
    ''' Refresh and does not resolve the path again.
    ''' </summary>
    Public Shadows Sub Refresh()

        Me.RecreateHandle()                 ' Cuando se hace un refresh se fuerza a que se repinte

    End Sub
    ''' <summary>
    ''' Raised after a pick in the generic menu; the format dialog, MC dialog and file-explorer
    ''' paths set _ARK_Valor without raising it.
    ''' </summary>
    Public Event ValorCambiado(ByVal nombre As String, ByVal dato As String)
#End Region

#End Region
#End Region
#Region "Enumeraciones publicas"                                                ' Enumeracion que establece que tipo de icono se hara
    ''' <summary>
    ''' Values are explicit and not contiguous; the MC members rely on their numbers matching the
    ''' AlzadosMemoria type they are cast to.
    ''' </summary>
    Public Enum tiposIcono
        Sellos = 0
        AlzadosPuertas = 1
        AlzadosVentanas = 2
        AlzadosArmarios = 3
        AlzadosRejas = 21
        Texturas = 4
        dwg = 20
        Tramas = 10
        leyendaSuperficies = 6
        ExploradorArchivos = 7
        MarcosPuertas = 22
        FormatosDatos = 40
        DirectoriosDwg = 41
        MCPuertas = 50
        MCVentanas = 51
        MCArmarios = 52
        Degradados = 53
        Fotos = 54
        ' Names the callers' designers use.
        Bloque = 55
        Linea = 56
    End Enum
    ''' <summary>
    ''' icono is 0 and dibujar is 1. invisble matches neither Case in OnPaintBackground, so only the
    ''' base background is painted for it.
    ''' </summary>
    Public Enum tipoControl
        icono
        dibujar
        ' Name the callers' designers use.
        invisble = 2
    End Enum
#End Region
End Class
