''' <summary>
''' A Windows Forms button that can also act as a plain label. A Forma value picks a built-in
''' resource image, and a Tipo value decides whether hover and press change the back colour. Both
''' choices are kept in private fields behind designer-visible properties. cargarMasas turns them
''' into the Image and FlatAppearance settings. It runs once from the constructor with the defaults,
''' again whenever the window handle is created, and from the property setters only in design mode.
''' </summary>
Public Class LabelMensaje
    Inherits System.Windows.Forms.Button


    Public Enum Forma
        Advertencia = 0
        Errata = 1
        SinImagen = 2
        Salvar = 3
        informacion = 4
        eliminar = 5
        herramientas = 6
        AutoCAD = 7
        Nuevo = 8
        fuentes = 9
        Casita = 10
        Checked_On = 11
        Checked_off = 12
        vaciar = 14
        ''' <summary>
        ''' Members without an explicit value count on from vaciar: selPuntoInterno is 15,
        ''' selPorPuntos 16, selContornos 17 and abrir 18, so Ajustes below continues at 19; no
        ''' member takes 13.
        ''' </summary>
        selPuntoInterno
        selPorPuntos
        selContornos
        abrir
        ' Names the callers' designers use: another spelling or language of a member above takes its
        ' value; the rest are forms of their own, which keep the Image the designer gives them.
        Ninguna = SinImagen
        Ninguno = SinImagen
        Errores = Errata
        Ajustes = 19
        arriba = 20
        Avance_Automatico = 21
        borde = 22
        Borde_Flujo_Estrecho = 23
        Boton = 24
        Boton_Rectangular = 25
        Buscar = 26
        Casilla = 27
        Circulo = 28
        Circulo_Rectangulo = 29
        Cuad_Linea_Inteligente = 30
        Cuadrada = 31
        Cuadrado = Cuadrada
        Enlace = 32
        Fecha = 33
        flecha = 34
        flecha2 = 35
        flecha3 = 36
        flecha8 = 37
        Flecha9 = 38
        FlechaDerecha = 39
        Flecha_derecha = FlechaDerecha
        Interjección = 40
        InterrogacionCirculo = 41
        Lateral = 42
        MasculinoFemenino = 43
        Negrita = 44
        Normal = 45
        Opcion = 46
        Oval = 47
        PadronGrupoDialogo = 48
        Puntero = 49
        Rectangulo = 50
        Rectangular = Rectangulo
        Rectangle = Rectangulo
        rectangleRoundedSide2D = 51
        Redonda = 52
        Redondeada = 53
        Redondeado = Redondeada
        Rounded = Redondeada
        RoundedRectangle = 54
        Resaltes = 55
        SinCuadrado = 56
        Slider = 57
        Sobresaliente = 58
        subrayado = 59
        Superior_izquierda = 60
        T_Grupos = 61
        TablaHorizontal = 62
        Tag = 63
        TEXTO_DEFECTO = 64
        TextoMasImagenesAviso = 65
        TextoMasImagenesDescripcion = 66
    End Enum
    ''' <summary>
    ''' Only Boton and Mensaje, with their aliases, change behaviour here: Boton gets the hand
    ''' cursor in the designer, and Mensaje freezes the hover and press colours; every other value
    ''' gets the default cursor and no colour change.
    ''' </summary>
    Public Enum Tipo
        Boton = 0
        Mensaje = 1
        ' Names the callers' designers use: Button is Boton, and a label (etiqueta) is a Mensaje;
        ' the rest are types of their own.
        Button = Boton
        Etiqueta = Mensaje
        Label = Mensaje
        Adelante = 2
        Alerta = 3
        AreaTexto = 4
        Aviso = 5
        Borde_Telvovik = 6
        Elemento = 7
        ExtraLocal = 8
        Gradient = 9
        IconoActivacion = 10
        Imagen = 11
        Info = 12
        Informacion = 13
        Label2 = 14
        LabelTelefono = 15
        Local = 16
        Mensaje_Informacion = 17
        Modificar = 18
        Normal = 19
        Pares = 20
        Peligro = 21
        Pregunta = 22
        RadioButton = 23
        reset = 24
        SI = 25
        Solo_Imagen = 26
        Subtitulo = 27
        T_Interruptor = 28
        Texto = 29
        TextoGeneral = 30
        Tip_Fondo_Luz_y_Titulo = 31
        ToolStripGradientBegin = 32
        Valor = 33
    End Enum

    'devuelve y define la imagen del control
    <System.ComponentModel.Category("_ZalmeTro")> _
    <System.ComponentModel.DefaultValue(GetType(Forma), "formato del control.")> _
    Public Property _ARK_FormaControl() As Forma
        Get
            Return mForma
        End Get
        Set(ByVal Value As Forma)
            mForma = Value
            ' si estamos en diseno lo cambia
            If Me.DesignMode Then
                Invalidate()
                cargarMasas()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Starts as Advertencia, so a new control shows the warning image until another form is set.
    ''' </summary>
    Private mForma As Forma = Forma.Advertencia


    'devuelve y define el tipo de control boton o etiqueta
    <System.ComponentModel.DefaultValue(GetType(Tipo), "tipo del control(etiqueta o Button).")> _
     <System.ComponentModel.Category("_ZalmeTro")> _
     Public Property _ARK_TipoControl() As Tipo
        Get
            Return TipoControl
        End Get
        Set(ByVal Value As Tipo)
            TipoControl = Value
            ' si estamos en diseno lo cambia
            If Me.DesignMode Then
                Invalidate()
                ' Button is an alias of Boton, so it also gets the hand cursor.
                If Value = Tipo.Boton Then
                    Me.Cursor = Cursors.Hand
                Else
                    Me.Cursor = Cursors.Default
                End If
                cargarMasas()

            End If
        End Set
    End Property
    ''' <summary>
    ''' Defaults to Mensaje, so a fresh control keeps its back colour on hover and press.
    ''' </summary>
    Private TipoControl As Tipo = Tipo.Mensaje

    Public Sub New()
        MyBase.New()
        ' When AutoSize is on, the control both grows and shrinks to fit its text and image.
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        ' Runs with the field defaults, Advertencia and Mensaje, since no property has been set
        ' yet; HandleCreated runs it again with the values assigned afterwards.
        cargarMasas()
    End Sub

    Private Sub cargarMasas() Handles MyClass.HandleCreated
        ' Only values 0 to 18 have a case, and SinImagen, together with its aliases Ninguna and
        ' Ninguno, is the one that clears the image; 13 and every value from 19 (Ajustes) on match
        ' nothing.
        Select Case mForma
            Case Forma.Advertencia
                Me.Image = My.Resources.advertencia2
            Case Forma.Errata
                Me.Image = My.Resources.error16
            Case Forma.SinImagen
                Me.Image = Nothing
            Case Forma.Salvar
                Me.Image = My.Resources.guardar
            Case Forma.informacion
                Me.Image = My.Resources.Informacion
            Case Forma.eliminar
                Me.Image = My.Resources.eliminar1
            Case Forma.herramientas
                Me.Image = My.Resources.herramientas
            Case Forma.AutoCAD
                Me.Image = My.Resources.autocad
            Case Forma.Nuevo
                Me.Image = My.Resources.nuevo
            Case Forma.fuentes
                Me.Image = My.Resources.fuentes
            Case Forma.Casita
                Me.Image = My.Resources.casita
            Case Forma.Checked_On
                Me.Image = My.Resources.check_on
            Case Forma.Checked_off
                Me.Image = My.Resources.check_off
            Case Forma.vaciar
                Me.Image = My.Resources.vaciar
            Case Forma.selPuntoInterno
                Me.Image = My.Resources.selPunto32_5
            Case Forma.selPorPuntos
                Me.Image = My.Resources.SelPuntos32
            Case Forma.selContornos
                Me.Image = My.Resources.SelContorno32
            Case Forma.abrir
                Me.Image = My.Resources.abrirCarpeta
        End Select
        'si es un mensaje
        If _ARK_TipoControl = Tipo.Mensaje Then
            ' Copies the back colour as it is at this call, so hover and press look unchanged when
            ' FlatStyle is Flat; a later BackColor change is not followed until cargarMasas runs
            ' again, and nothing resets these colours if the type later becomes another Tipo.
            Me.FlatAppearance.MouseOverBackColor = Me.BackColor
            Me.FlatAppearance.MouseDownBackColor = Me.BackColor
        End If


    End Sub

End Class
