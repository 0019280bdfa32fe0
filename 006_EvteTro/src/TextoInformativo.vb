Imports System.ComponentModel

''' <summary>
''' Label que presenta un icono Informativo, al pasar el raton por encima
''' de el despliega un formulario de ayuda de tipo information para ilustrar 
''' al usuario sobre el manejod e icoha ventana o control
''' </summary>
Public Class TextoInformativo 'Clase para componer textos de ayuda para los dialogos de Archiplan 
    Inherits Label

    ''' <summary>
    ''' Chooses whether the icon, the text or both are drawn and on which side; solo_Texto draws no
    ''' icon.
    ''' </summary>
    Public Enum Clasecontrol
        Icono_Texto = 1 'define el nombre de las clases de texto de ayuda
        Icono = 2
        iconoDerecha = 3
        Icono_TextoDerecha = 4
        solo_Texto = 5
    End Enum

    Dim _Plegado As Boolean = False
    Dim _Titulo As String = ""

    Dim _Clase As Clasecontrol = Clasecontrol.Icono_Texto
    Dim blnDesplegado As Boolean = False

    Dim MTVguardacontrola As ToolTip 'Guarda el control inmediato infrior para hacerlo desaparecer 
    Dim contTicks As Integer = 0 'si el mouse cambia puede cambiar el indice de texto y por ende otro control a reemplazar,
    'si deja de haber control, no desaplece la ultima info mostrada 
    'lo bueno es que el control pueda llamarse a si mismo para resituarse o desaparecer

    ' variables adicionales para el cambio de color del numero inernamnete 

    Private WithEvents reloj As Timer

    Private tamañooriginal As New Size
    Private colororiginal As New Color


    Private frmAyuda As FormAyuda = Nothing

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            reloj.Stop()
            reloj.Dispose()
            If Not frmAyuda Is Nothing Then frmAyuda.Dispose()
            frmAyuda = Nothing
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' The timer polls the cursor every 500 ms and only runs after a mouse move.
    ''' </summary>
    Sub New()
        reloj = New Timer
        reloj.Interval = 500
        Me.AutoSize = False

        Me.SetStyle(ControlStyles.EnableNotifyMessage, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)

        'voy a resaltar el control , el permiso siguiente evitara que se subraye la zona con los mnemonicos
        'necesito que me genere eventos de pintura
        Me.SetStyle(ControlStyles.ResizeRedraw, True)
        ' With UserPaint, OnPaint draws all the text and the icon itself.
        Me.SetStyle(ControlStyles.UserPaint, True)
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True) 'lo hace transparente
        Dim colore As New Color

        colore = Color.MediumBlue
        Me.ForeColor = colore


        Dim Fuente As New Font(New FontFamily("Arial"), 8)
        Me.Font = Fuente
        Me.BorderStyle = BorderStyle.None

        Cursor = Cursors.Help

    End Sub

    Protected Overrides Sub OnPaintBackground(ByVal e As System.Windows.Forms.PaintEventArgs)


        'Returning without calling MyBase.OnPaintBackground() 
        'will result in no background being painted. 
        'This is ideal if you are painting the complete 
        'background in your OnPaint override.
        MyBase.OnPaintBackground(e)
    End Sub

    ''' <summary>
    ''' Painting also shows, moves or disposes the help form and resizes the control, so one repaint
    ''' can set off another.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        ' Suspend action of control layout engine and disable all layout events 
        ' until ResumeLayout is called. Use this to avoid triggering layout events 
        ' while a change is ongoing. 
        Me.SuspendLayout()
        ' Two suspends are matched by two resumes at the end; both counts must stay equal.
        Me.SuspendLayout()

        'si esta desplegado hay q desplegarlo.

        Dim metodo As String

        'ya hacemos a bajo nivel el dibujo del label

        MyBase.OnPaintBackground(e)


        ' An empty Size means not yet stored; the first paint keeps the collapsed size so it can
        ' be restored later.
        If tamañooriginal = New Size Then tamañooriginal = MyBase.Size

        Dim datos As String = Me.Text

        Dim fuentera As Font

        Try

            ' blnDesplegado is set only by the timer tick.
            If blnDesplegado Then 'ayudas que muestran textos completos

                Dim brush As New SolidBrush(MyBase.ForeColor)
                If Not Me.Enabled Then brush.Color = Color.DimGray
                fuentera = New Font(MyBase.Font, FontStyle.Regular)

                Dim bounds As New Rectangle

                'hacemos cálculos con el tamaño del texto dibujado 
                Dim myStringFormat As New StringFormat
                myStringFormat.FormatFlags = StringFormatFlags.FitBlackBox
                Dim sizef As SizeF
                sizef = e.Graphics.MeasureString(Me.Text, fuentera, Me.Width, myStringFormat)

                bounds.Width = Me.Width 'limita la zona de visión 
                bounds.Height = sizef.Height

                brush.Dispose()

                ' Desplegamos y resituamos la ayuda
                If frmAyuda Is Nothing Then frmAyuda = New FormAyuda

                Dim pt As New Point

                pt.X = MyBase.Left
                pt.Y = MyBase.Top

                ' Needs a parent. The label's top-left is converted to screen coordinates so the
                ' help form lies over the label.
                pt = MyBase.Parent.PointToScreen(pt)

                With frmAyuda

                    If Not _Titulo = "" Then .ElTitulo = _Titulo

                    .Top = pt.Y
                    .Left = pt.X
                    .Width = bounds.Width
                    Dim offset As Single = 0
                    ' Text starting with "{" is treated as RTF. An empty Text throws here and the
                    ' catch ends the paint.
                    If datos.Substring(0, 1) = "{" Then
                        .Mensaje.RTF = datos
                    Else
                        .Mensaje.Text = datos
                        ' Plain text gets 50 px more height than the measured text; RTF does not.
                        offset = 50
                    End If

                    .Height = bounds.Height + offset
                    .Visible = True
                End With


                ' At run time the control grows to the help form's size, so the cursor stays
                ' inside Bounds while it is expanded.
                If Not MyBase.DesignMode Then
                    'en tiempo de ejecucion el control se ajusta al tamaño de la ventana y se 
                    'dimensiona en funcion del texto de que quepa la descripcion ( y el tamaño de la ventana para contenerle)
                    MyBase.Height = frmAyuda.Height
                    MyBase.Width = frmAyuda.Width

                End If


            Else

                ' escondemos el formulario de ayuda si estuviese activo
                If Not frmAyuda Is Nothing Then
                    ' Collapsing disposes the form; the next expansion creates a new one.
                    frmAyuda.Visible = False
                    frmAyuda.Dispose()
                    frmAyuda = Nothing
                End If

                Dim brush As New SolidBrush(MyBase.ForeColor)
                fuentera = New Font(MyBase.Font, FontStyle.Regular)


                If Not Me.Enabled Then
                    brush.Color = Color.Gray
                Else
                    brush.Color = Me.ForeColor
                End If


                'restaura la zona de visión al area total 
                If Not MyBase.DesignMode Then
                    MyBase.Size = tamañooriginal
                    'siempre le amaremos Nonne
                    MyBase.BorderStyle = BorderStyle.None

                End If


                ' Este proyecto va a ser el mas utilizado y un mal acostumbre crea el mal de muchos
                ' mejor poner las cosas en su sitio si se usia un metodo llamado obtener informacion 
                'referencia devuleta debe ser textos informativos dentro de esto dodno devuelve 
                'el valor generico del texto y aqui el que denuevo esta plegado y desplegado


                Dim extraido As String

                ' When collapsed, RTF shows the title, or the program name from RegWin if there is
                ' no title.
                If datos.StartsWith("{", StringComparison.Ordinal) Then
                    'es un texto RTF, plegado se muestra el titulo

                    extraido = _Titulo

                    Dim registro As New RegWin(True)

                    If extraido = "" Then
                        'puede ser un mensaje
                        extraido = "de " + registro.NombrePrograma
                    End If

                Else
                    'es un texto plano
                    extraido = datos
                End If

                ' About one character per 6 px of the stored width. Longer text is cut back to the last
                ' space, e.g. width 60 turns "Abre el dialogo" into "Abre el " and then "Abre el
                ' ...". With no space, only "..." remains.
                Dim ventana As Integer = CInt(tamañooriginal.Width / 6)
                If ventana > extraido.Length Then ventana = extraido.Length

                metodo = extraido.Substring(0, ventana)

                If ventana < extraido.Length Then
                    While metodo.Length > 0 AndAlso metodo.Substring(metodo.Length - 1) <> " "
                        metodo = metodo.Substring(0, metodo.Length - 1)
                    End While

                    metodo = metodo + "..."
                End If


                Dim compendio As New Rectangle

                Dim cresult As SizeF

                cresult = e.Graphics.MeasureString(metodo, fuentera, 1000)

                compendio.Width = cresult.Width
                compendio.Height = cresult.Height + 1

                'Dibujamos el texto de lbl y en la aperter el boton
                Dim printFormat As New StringFormat()
                printFormat.FormatFlags = StringFormatFlags.FitBlackBox

                'asigna el tamaño al control de toolltip
                Dim margen As Single = 18

                Select Case _Clase
                    Case Clasecontrol.iconoDerecha, Clasecontrol.Icono_TextoDerecha, Clasecontrol.solo_Texto
                        margen = 0
                End Select

                ' Icono and iconoDerecha draw no text.
                If _Clase = Clasecontrol.Icono_Texto Or _
                _Clase = Clasecontrol.Icono_TextoDerecha Or _
                _Clase = Clasecontrol.solo_Texto Then
                    e.Graphics.DrawString(metodo, fuentera, brush, margen, 1, printFormat)
                End If

                brush.Dispose()

                'pintamos el icono ( almenos hemos cambiado el icono )
                Dim icono As Image = My.Resources.Informacion
                If Not Me.Enabled Then
                    icono = My.Resources.InformacionOff
                End If

                'ial imprimir es preciso que la imagen 1*1 este centrada en la zona asi que 
                'obtenemos parámetros que nos servirán siempre
                Dim rectImagen As New RectangleF

                Select Case _Clase
                    Case Clasecontrol.Icono_Texto, Clasecontrol.Icono
                        rectImagen = New RectangleF(0, 0, icono.Width, icono.Height)

                    Case Clasecontrol.iconoDerecha, Clasecontrol.Icono_TextoDerecha
                        ' A right icon is anchored to the current width.
                        rectImagen = New RectangleF(Me.Width - icono.Width, 0, icono.Width, icono.Height)
                End Select

                If Not _Clase = Clasecontrol.solo_Texto Then
                    e.Graphics.DrawImage(icono, rectImagen)
                End If
            End If


            ' When an exception occurs, the font is not disposed.
            fuentera.Dispose()

        Catch ex As Exception
            Debug.Print(ex.Message)

        End Try


        ' Resume control layout and flush pending layout events 
        Me.ResumeLayout(False)
        Me.ResumeLayout(False)


    End Sub
    'mensajes del raton , veremos si funcionan de forma estandar
    Private Sub TextoInformativo_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' The timer restarts only while no help form exists.
        If frmAyuda Is Nothing Then
            reloj.Start()
        End If

    End Sub

    Private Sub reloj_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reloj.Tick
        'si se mueve el control , puede manifestar que ya no se quiere que siga el control sobre lo que estaba manifestando
        Try
            contTicks -= 1
            Dim ptaraton As Point = Cursor.Position
            ' Bounds is in parent coordinates, so the cursor is converted to them.
            ptaraton = Me.Parent.PointToClient(ptaraton)

            ' Inside, every tick keeps the help expanded; leaving collapses it and stops the
            ' timer. Both paths repaint.
            If Me.Bounds.Contains(ptaraton) Then
                blnDesplegado = True
            Else
                blnDesplegado = False
                reloj.Stop()
            End If

            Me.Invalidate()

        Catch ex As Exception

            Me.Invalidate()
            Debug.Print(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Si el texto esta plegado o desplegado
    ''' </summary>
    <DefaultValue(GetType(Boolean), "Si el texto esta plegado o desplegado"), [Category]("_ZalmeTro")> _
    Public Property _ARK_Plegado() As Boolean
        Get
            Return _Plegado

        End Get
        Set(ByVal value As Boolean)
            ' In design mode the stored value is always False.
            If Me.DesignMode Then value = False
            _Plegado = value
            Me.Invalidate()
        End Set
    End Property

    <DefaultValue(GetType(String), "texto del mensaje"), Category("_ZalmeTro")> _
    Public Property _ARK_Titulo() As String
        Get
            Return _Titulo
        End Get
        Set(ByVal value As String)
            _Titulo = value
            Me.Invalidate()
        End Set
    End Property

    <DefaultValue(GetType(Clasecontrol), "Clase de control de ayuda."), Category("_ZalmeTro")> _
    Public Property _ARK_Clase() As Clasecontrol
        Get
            Return _Clase

        End Get
        Set(ByVal value As Clasecontrol)
            _Clase = value
            Me.Invalidate()
        End Set
    End Property
End Class
