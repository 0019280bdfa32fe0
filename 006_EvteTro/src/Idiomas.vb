#Region "Importaciones"
Imports System.ComponentModel

#End Region

''' <summary>
''' Clase auxiliar para los idiomas buscará en el resgistro la traducción de la forma activa
''' Si la encuentra leerá del registro creará en caso de que no la encuentre.
''' Posibilidad de grabar en dos frases con y y contar caracteres
''' </summary>
''' <remarks>
''' En el proyecto en MyApp debe estar puesto el directorio por defecto en RutaLOCAL_Registro 
''' </remarks>
Public Class Idiomas
    ''' <summary>
    ''' Idioma seleccionado por el cliente
    ''' </summary>
    ''' <remarks></remarks>
    Public Idioma As String = "en"
    ''' <summary>
    ''' Created by whichever of LeoIdiomaYCamino or FuerzoClaveIdioma runs first. TraduzcoControl
    ''' and TraduzcoTextoSimple assume it is already set.
    ''' </summary>
    Private registro As RegWin
    ''' <summary>
    ''' Camino donde se encuentra la traducción de la forma activa
    ''' </summary>
    ''' <remarks></remarks>
    Private rutaTraduccion As String = Nothing
    ''' <summary>
    ''' Set even when translation throws, so a failed dialog is not retried unless forzarTraduccion
    ''' is passed.
    ''' </summary>
    Private dialogoTraducido As Boolean = False
    ''' <summary>
    ''' Este será el carácter separado, para diferentes conceptos
    ''' </summary>
    ''' <remarks></remarks>
    Private separador As String = "¬"
    Private formulaActiva As Form
    Private claveForzada As String
    ''' <summary>
    ''' Si queremos forzar una carpeta para la búsqueda de Dialogo nos la indicará
    ''' </summary>
    ''' <remarks></remarks>
    Public CaminoDialogo As String = Nothing

    Public ToolTipDialogo As ToolTip

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        Me.New()
        If container IsNot Nothing Then
            container.Add(Me)
        End If
    End Sub

    ''' <summary>
    ''' The key is "vmensaje" plus the number, e.g. 5 gives "vmensaje5". Any exception returns the
    ''' untranslated message.
    ''' </summary>
    Public Function msg(ByVal numero As Integer, ByVal mensaje As String) As String
        Try
            LeoIdiomaYCamino()
            If formulaActiva Is Nothing Then
                Return TraduzcoTextoSimple(claveForzada, mensaje, "vmensaje" & numero)
            End If
            Return TraduzcoNombreControl(formulaActiva, mensaje, "vmensaje" & numero)
        Catch ex As Exception
            Return mensaje
        End Try
    End Function
    ''' <summary>
    ''' The result is cached in rutaTraduccion and only rebuilt while it is Nothing. For example,
    ''' "en" on Form1 gives "FORMULA.en.Dialogo.Form1". This always returns True.
    ''' </summary>
    Private Function LeoIdiomaYCamino() As Boolean
        If rutaTraduccion Is Nothing Then
            registro = New RegWin(True)
            Idioma = registro.Leer_Valor("MAESTRO.Idioma", "Idioma", False, False)
            ' A missing registry value means "es", overriding the "en" field default.
            If Idioma Is Nothing Then
                Idioma = "es"
            End If
            If formulaActiva Is Nothing Then
                ' Needs a parent. Without one this throws, and the callers' Catch swallows it.
                formulaActiva = Me.Parent.TopLevelControl
            End If
            ' Without a top-level form the path stays Nothing, so the next call tries again.
            If formulaActiva IsNot Nothing Then
                rutaTraduccion = "FORMULA." & Idioma & "." & IIf(CaminoDialogo IsNot Nothing, CaminoDialogo, "Dialogo." & formulaActiva.Name)
            End If
            Return True
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Me garantiza que me lee el idioma del registro Y EL PATH
    ''' </summary>
    ''' <returns>True si se ha conseguido el Idioma</returns>
    Private Function LeoIdiomaNoEspañol() As Boolean
        If rutaTraduccion Is Nothing Then
            registro = New RegWin(True)
            Idioma = registro.Leer_Valor("MAESTRO.Idioma", "Idioma", False, False)
            If Idioma Is Nothing Then
                Idioma = "es"
            End If
            ' Returns False only when the language is "es" and no path is cached yet. No path is
            ' built for "es".
            If Idioma <> "es" Then
                If formulaActiva Is Nothing Then
                    formulaActiva = Me.Parent.TopLevelControl
                End If
                If formulaActiva IsNot Nothing Then
                    rutaTraduccion = "FORMULA." & Idioma & "." & IIf(CaminoDialogo IsNot Nothing, CaminoDialogo, "Dialogo." & formulaActiva.Name)
                End If
                Return True
            End If
        Else
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Si no es Mensaje me obliga asignarlo
    ''' </summary>
    ''' <param name="clave">Se usa como la clave de formula.es.mensaje.xxx</param>
    ''' <remarks></remarks>
    Public Sub FuerzoClaveIdioma(ByVal clave As String, Optional formula As Form = Nothing)
        formulaActiva = formula
        claveForzada = clave
        ''leo el idioma

        registro = New RegWin(True)
        Idioma = registro.Leer_Valor("MAESTRO.Idioma", "Idioma", False, False)
        If Idioma Is Nothing Then
            Idioma = "es"
        End If

        ' Caching the path here stops LeoIdiomaYCamino from overwriting it. With clave "Alta",
        ' msg(3, ...) reads "Alta.vmensaje3" under "FORMULA.en.mensaje.Alta".
        rutaTraduccion = "FORMULA." & Idioma & ".mensaje." & clave
    End Sub
    ''' <summary>
    ''' Cambia los titulos e indicadores del Dialogo activo.
    ''' </summary>
    ''' <param name="forzarTraduccion">Forzar la selección de idioma por memoria</param>
    ''' <remarks></remarks>
    Public Sub TraduzcoDialogo(Optional forzarTraduccion As Boolean = False)
        Try
            ' Translates only once per instance unless forced. Forcing clears the path so the
            ' language is read again.
            If dialogoTraducido And Not forzarTraduccion Then
                Return
            End If
            ''VUELVO A BUSCAR EL IDIOMA

            If forzarTraduccion = True Then rutaTraduccion = Nothing

            If LeoIdiomaYCamino() = True Then
                ''Me cambio el nombre de la formula en el gestor de ventanas'
                TraduzcoControl(formulaActiva)
                Dim oDiag As New EvteTro.Utilidades.Dialogos
                Dim cc = oDiag.BuscoTodosControles(formulaActiva)
                For Each i As String In oDiag.listacont.Keys
                    Dim elc As Control = oDiag.listacont.Item(i)
                    Dim bTraduzcoInterno As Boolean = True
                    ' Dynamic panels keep their own contents, but their tooltip and context menu
                    ' are still translated.
                    If TypeOf (elc) Is PanelOpciones Then
                        Dim Panel1 = CType(elc, PanelOpciones)
                        If Panel1._ARK_Dinamico = True Then
                            bTraduzcoInterno = False
                        End If
                    End If
                    If ToolTipDialogo IsNot Nothing Then
                        Dim vtool = ToolTipDialogo.GetToolTip(elc)
                        If vtool <> "" Then
                            ' Tooltips use the key "<control name>.Tip".
                            vtool = TraduzcoNombreControl(elc, vtool, "Tip")
                            ToolTipDialogo.SetToolTip(elc, vtool)
                        End If
                    End If
                    Dim ctx = elc.ContextMenuStrip
                    If ctx IsNot Nothing Then
                        'Traducir el menu
                        For Each mni In ctx.Items
                            If TypeOf (mni) Is ToolStripMenuItem Then
                                Dim miMni = CType(mni, ToolStripMenuItem)
                                mni.Text = TraduzcoNombreMenu(miMni, miMni.Text)
                            End If
                        Next

                    End If

                    If bTraduzcoInterno Then
                        TraduzcoControl(elc)
                    End If


                Next


            End If

        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
        dialogoTraducido = True
    End Sub
    ''' <summary>
    ''' Se encarga de traducir TipoCaldatoControl en concreto
    ''' </summary>
    ''' <param name="elemento"></param>
    ''' <remarks>
    ''' </remarks>
    Private Sub TraduzcoControl(elemento As Object)
        Try
            Dim Lnombre As String = Nothing
            ' Text-entry controls keep their contents untouched.
            If TypeOf (elemento) Is TextBox Or TypeOf (elemento) Is CasillaTexto Then Return  'Los controles de texto NO se traducen
            If TypeOf (elemento) Is Idiomas Then Return ' No se traduce el IDioma
            If TypeOf (elemento) Is Almacen Then
                Dim Alma = CType(elemento, Almacen)
                Lnombre = TraduzcoNombreControl(Alma, Alma._ARK_Titular)
                If Lnombre IsNot Nothing Then
                    Alma._ARK_Titular = Lnombre
                    Return
                End If
            ElseIf TypeOf (elemento) Is BarraEstado Then
                Dim BarEst = CType(elemento, BarraEstado)
                Return
            ElseIf TypeOf (elemento) Is Propiedades Then
                Dim Probien = CType(elemento, Propiedades)
                For Each co As ColumnHeader In Probien.Columns
                    Lnombre = TraduzcoNombreColumna(co, co.Text)
                    If Lnombre IsNot Nothing Then
                        co.Text = Lnombre
                    End If
                Next
                Return
            ElseIf TypeOf (elemento) Is PanelOpciones Then

                Dim Opciones = CType(elemento, PanelOpciones)
                ' Only registry-backed panels are handled; every panel returns below without
                ' further translation.
                If Opciones._ARK_Origen = PanelOpciones.Origen.RegistroW Then
                    'Me pongo en el path de las opciones va con idioma
                    Dim pathDestino As String = "OPCIONES." & Idioma & "." & Opciones._ARK_Path
                    ' If the language-specific copy exists, the panel switches to it. Otherwise
                    ' the source values are copied there with the separator appended, and the
                    ' panel keeps its original path until the next run.
                    If registro.Existe_clave(pathDestino, False, False) Then
                        Opciones._ARK_Path = pathDestino
                        Opciones.refresh()
                        Return
                    End If
                    Dim Las = registro.Leo_lista_valores(Opciones._ARK_Path, False, False, True, False)
                    For Each si In Las
                        Dim nTitulo As String = si.nombre
                        nTitulo &= separador
                        registro.Escribir_Valor(pathDestino, nTitulo, si.Registro, False, False, True)
                    Next


                End If
                Return 'Me voy aunque no traduzca nada
            ElseIf TypeOf (elemento) Is BandaSuperior Then
                Dim Opciones = CType(elemento, BandaSuperior)
                Lnombre = TraduzcoNombreControl(Opciones, Opciones.Titulo, "Titulo")
                If Lnombre IsNot Nothing Then
                    Opciones.Titulo = Lnombre
                End If
                Lnombre = TraduzcoNombreControl(Opciones, Opciones.Descripcion, "Descripcion")
                If Lnombre IsNot Nothing Then
                    Opciones.Descripcion = Lnombre
                    ' Title and description are both attempted. The generic Text translation below
                    ' is skipped only if the description returned a value.
                    Return  'Me voy para que no lo haga por debajo.'
                End If
            Else
                Dim lcon = CType(elemento, Control)
                Lnombre = TraduzcoNombreControl(lcon, lcon.Text)
                If Lnombre IsNot Nothing Then
                    elemento.Text = Lnombre
                End If
            End If

        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Sub

    Private Function TraduzcoNombreControl(elControl As Control, texto As String, Optional subClave As String = Nothing) As String
        Dim nombreControl = elControl.Name
        Return TraduzcoTextoSimple(nombreControl, texto, subClave)
    End Function
    Private Function TraduzcoNombreColumna(laColumna As ColumnHeader, texto As String, Optional subClave As String = Nothing) As String
        Dim nombreColumna = laColumna.Name
        Return TraduzcoTextoSimple(nombreColumna, texto, subClave)
    End Function
    Private Function TraduzcoNombreMenu(elMenu As ToolStripMenuItem, texto As String, Optional subClave As String = Nothing) As String
        Dim nombreMenu = elMenu.Name
        Return TraduzcoTextoSimple(nombreMenu, texto, subClave)
    End Function
    Public Function TraduzcoTextoSimple(nombre As Object, textoActual As Object, subDato As Object) As String
        Dim Resultado As String = CStr(textoActual)
        'Hay que mirar si el control tiene Nombre y si tiene texto
        If nombre <> "" And textoActual <> "" Then
            If subDato IsNot Nothing Then
                nombre = nombre & "." & subDato
            End If
            Resultado = registro.Leer_Valor(rutaTraduccion, CStr(nombre), False, False)
            If Resultado Is Nothing Or Resultado = "" Then
                ' A missing entry is written back as the current text plus "¬". The "¬" marks it
                ' as untranslated and is stripped before returning. "&&" is stored as a
                ' placeholder and restored on read.
                Dim Cadena1 As String = textoActual & separador
                Cadena1 = Cadena1.Replace("&&", "Ky!P7")
                registro.Escribir_Valor(rutaTraduccion, CStr(nombre), Cadena1, False, False, True)
                Resultado = textoActual & separador
            Else
                Resultado = Resultado.Replace("Ky!P7", "&&")
            End If
            ''aquí compruebo que el texto es el mismo es decir ,chequeo si la way es correcta
            Resultado = Resultado.Replace(separador, "")
        End If
        ' For "es" the original text is always returned, even though a missing entry may just have
        ' been written.
        If Idioma = "es" Then
            Resultado = textoActual
        End If
        Return Resultado
    End Function
    Private Sub Idiomas_HandleCreated(sender As Object, e As EventArgs) Handles Me.HandleCreated
        ' Runs before the DesignMode check, so the designer also reads the registry.
        TraduzcoDialogo()

        If Me.DesignMode Then
            Me.Size = New Size(20, 14)
            If Idioma = "es" Then
                Me.BackgroundImage = My.Resources.Español
            ElseIf Idioma = "en" Then
                Me.BackgroundImage = My.Resources.English
            End If
        Else
            ' Off-screen at run time so the control is never visible.
            Me.Location = New Point(100000, 100000)  'le pongo un valor en el que tenga escapatoria el cliente
        End If

    End Sub
    Private Sub Idiomas_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' The size is fixed at 20x14 whatever the layout requests.
        Me.Size = New Size(20, 14)
    End Sub
End Class
