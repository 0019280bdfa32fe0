''' <summary>
''' Queues text segments, sends them through a hidden WebBrowser to the Google Translate page and
''' parses the reply into a dictionary keyed by numbered markers; it can then write key paths and
''' named values through RegWin with markers replaced by their translations. A caller adds text with
''' Translate, which returns the marker, calls EjecutoTraduccion and waits for Traducido or
''' ErrorTraduccion. The Navigated handler and RelojEspera ticks run NtVigilo, which fills the page,
''' clicks, then polls for the reply. Registry work runs addRegistro, ResuelvoRegistro (needs
''' Resultados), then EjecutoRegistro. Setting cancelarAhora makes each loop call PararEjecucion.
''' </summary>
Public Class TraduceGoogle
    'Permite realizar la traducción con Google Translate

    Dim ReemplazoID As System.Collections.Generic.Dictionary(Of String, System.Collections.Generic.Dictionary(Of String, String))


    ''' <summary>
    ''' Segments queued by Translate, keyed 0, 1, 2… in the order they were added; each value is its
    ''' marker followed by the text.
    ''' </summary>
    Dim Traducciones As Dictionary(Of Integer, String)

    ''' <summary>
    ''' Translated text keyed by marker, rebuilt by NtVigilo on each completed reply and read by
    ''' cambioCodigos to swap markers.
    ''' </summary>
    Dim Resultados As Dictionary(Of String, String)
    ''' <summary>
    ''' Copy of ReemplazoID built by ResuelvoRegistro, with markers in key paths, names and values
    ''' already replaced; EjecutoRegistro writes from it.
    ''' </summary>
    Dim PrimeraRespuesta As System.Collections.Generic.Dictionary(Of String, System.Collections.Generic.Dictionary(Of String, String))
    ''' <summary>
    ''' Created anew on each EjecutoTraduccion call; its Navigated event starts NtVigilo.
    ''' </summary>
    WithEvents elTraductor As WebBrowser


    'NO TRADUCIR
    Dim nt_IdiomaGoogle1 As String
    ''' <summary>
    ''' Target language code; "it", "fr" and "pt" switch the markers to "#" and "(#!|" in the
    ''' constructor.
    ''' </summary>
    Dim nt_IdiomaGoogle2 As String
    Dim NtDocument As Object
    Dim nt_Paso2 As String
    Dim nt_eCambioDoc As Boolean = False
    Dim nt_sLoading As Boolean = False
    ''' <summary>
    ''' Start marker placed before each segment number; cad_inicio_termino_parte closes it, so with
    ''' the defaults the first marker is "¨1¨".
    ''' </summary>
    Dim cad_inicio_termino As String = "¨"
    Dim cad_inicio_termino_parte As String = "¨"
    Dim btnTraducir As Button
    Dim Barra As ProgressBar
    Public Event Traducido(ByVal resultados As Dictionary(Of String, String))
    Public Event ErrorTraduccion()
    ''' <summary>
    ''' Holds the number of the last queued marker, which NtVigilo must find in the reply before it
    ''' treats the reply as complete.
    ''' </summary>
    Dim contadorOriginales As String
    WithEvents RelojEspera As New Timer
    Dim nt_Respuesta As Object = Nothing
    ''' <summary>
    ''' True after Reinicio, so NtVigilo ignores any later navigation until EjecutoTraduccion clears
    ''' it.
    ''' </summary>
    Dim yaNoprocesar As Boolean = False
    Dim nt_cad_inicio_termino As String = "¨"
    ''' <summary>
    ''' Pairs of text protected from translation: before sending, each key found in a segment is
    ''' replaced by its value, and after the reply the value is turned back into the key.
    ''' </summary>
    Public PalabrasSinTraduccion As Dictionary(Of String, String)
    Dim cadena_reservada As String = ""
    Public Trabajando As Boolean = False
    Dim btn_Cancelar As Button = Nothing
    ''' <summary>
    ''' Polled inside every loop here; when True the loop calls PararEjecucion and stops.
    ''' </summary>
    Public cancelarAhora As Boolean = False
    Dim NoCambiarCodigos As Boolean = False

    ''' <summary>
    ''' Shows the progress bar at once, loads protected pairs from the list read at KeyNOTraducir
    ''' (first occurrence of a key wins), then adds fixed words and the marker strings so they pass
    ''' through unchanged.
    ''' </summary>
    Sub New(ByVal idioma1 As String, ByVal idioma2 As String, ByVal _BtnTraducir As Button, ByVal barraProg As ProgressBar, Optional ByVal KeyNOTraducir As String = "Planillas\ObreTro\CAD_Translate\NoTraducir", Optional _BtnCancelar As Button = Nothing, Optional _NoCambiarCodigos As Boolean = False)

        NoCambiarCodigos = _NoCambiarCodigos

        ReemplazoID = New System.Collections.Generic.Dictionary(Of String, System.Collections.Generic.Dictionary(Of String, String))
        Me.Traducciones = New Dictionary(Of Integer, String)
        nt_IdiomaGoogle1 = idioma1
        nt_IdiomaGoogle2 = idioma2
        btnTraducir = _BtnTraducir
        Barra = barraProg
        btn_Cancelar = _BtnCancelar

        Me.BarraYBoton()

        Dim TradCerradas As Object
        Dim regW As New RegWin(True)

        PalabrasSinTraduccion = New Dictionary(Of String, String)
        TradCerradas = regW.Leo_lista_valores(KeyNOTraducir,, , True)
        If Not TradCerradas Is Nothing Then
            For Each regg In TradCerradas
                Dim ks As String = regg.GetValueType
                Dim val As String = regg.ToString
                If Not Me.PalabrasSinTraduccion.ContainsKey(ks) Then
                    Me.PalabrasSinTraduccion.Add(ks, val)
                End If
            Next
        End If

        ' For these targets both markers change, so a first key becomes "#1(#!|" rather than
        ' "¨1¨".
        If idioma2 = "it" Or idioma2 = "fr" Or idioma2 = "pt" Then
            cad_inicio_termino_parte = "(#!|"
            cad_inicio_termino = "#"
        End If

        PalabrasSinTraduccion.Add("#", "#")

        PalabrasSinTraduccion.Add("Áreas", "Áreas")
        PalabrasSinTraduccion.Add("Directory", "Directory")
        PalabrasSinTraduccion.Add("Class", "Class")
        PalabrasSinTraduccion.Add("Value", "Value")
        PalabrasSinTraduccion.Add("Name", "Name")
        If Not PalabrasSinTraduccion.ContainsKey(Me.nt_cad_inicio_termino) Then PalabrasSinTraduccion.Add(Me.nt_cad_inicio_termino, "¨")
        PalabrasSinTraduccion.Add("Volumes", "Volumes")

        If Not PalabrasSinTraduccion.ContainsKey(Me.cad_inicio_termino) Then PalabrasSinTraduccion.Add(Me.cad_inicio_termino, "¨")
        If Not PalabrasSinTraduccion.ContainsKey(cad_inicio_termino_parte) Then PalabrasSinTraduccion.Add(cad_inicio_termino_parte, "¨")

    End Sub
    ''' <summary>
    ''' Clears every collection and flag, stops the browser and sets yaNoprocesar, so a navigation
    ''' already in flight can no longer produce results; returns False only if something in the
    ''' reset throws.
    ''' </summary>
    Public Function Reinicio() As Boolean
        Try
            Traducciones.Clear()
            If PrimeraRespuesta IsNot Nothing Then
                PrimeraRespuesta.Clear()
            End If
            ReemplazoID.Clear()
            If Resultados IsNot Nothing Then
                Resultados.Clear()
            End If
            nt_eCambioDoc = False
            contadorOriginales = Nothing
            nt_sLoading = False
            nt_Respuesta = Nothing
            RelojEspera.Enabled = False
            yaNoprocesar = True
            cancelarAhora = False
            If elTraductor IsNot Nothing Then
                elTraductor.Stop()
            End If
            btnTraducir.Visible = True
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Undoes the visual part of BarraYBoton and clears cancelarAhora so the next run starts
    ''' without a pending cancel.
    ''' </summary>
    Public Function Finalizado() As Boolean
        Barra.Visible = False
        If Me.btn_Cancelar IsNot Nothing Then
            btn_Cancelar.Visible = False
        End If
        btnTraducir.Visible = True
        Me.cancelarAhora = False
        Return True
    End Function
    ''' <summary>
    ''' Lays the progress bar over the translate button; with a cancel button the bar narrows by its
    ''' width plus 5 px, e.g. a 200 px button and 60 px cancel give a 135 px bar.
    ''' </summary>
    Private Sub BarraYBoton()
        Dim wBarra As Single = btnTraducir.Width

        With Barra
            If Me.btn_Cancelar IsNot Nothing Then
                wBarra = wBarra - Me.btn_Cancelar.Width - 5
                Me.btn_Cancelar.Visible = True
            End If
            .Width = wBarra
            .Height = btnTraducir.Height
            .Top = btnTraducir.Top
            .Left = btnTraducir.Left
            .Visible = True
        End With
        btnTraducir.Visible = False
    End Sub


    ''' <summary>
    ''' Segments must already be queued with Translate; the passed browser only supplies the parent
    ''' container for the new hidden browser. Returns True once navigation starts, and False when an
    ''' exception is printed.
    ''' </summary>
    Public Function EjecutoTraduccion(ByVal _traductor As WebBrowser) As Boolean
        Try
            Me.BarraYBoton()

            Me.elTraductor = New WebBrowser

            With Me.elTraductor
                .Width = 200
                .Height = 200
                .BringToFront()
                .Visible = False
            End With

            ' The new browser has to sit in a form's control tree before it navigates.
            _traductor.Parent.Controls.Add(Me.elTraductor)

            Me.cancelarAhora = False
            Me.yaNoprocesar = False
            Me.Trabajando = True
            Me.nt_sLoading = False

            Me.btnTraducir.Visible = False
            Me.btnTraducir.Tag = Me.btnTraducir.Text
            Me.btnTraducir.Text = "Translating..."

            ' Segment n gets marker number n, so after n Translate calls the count equals the last
            ' marker's number.
            Me.contadorOriginales = Me.Traducciones.Count
            ' The address names the source and the target language.
            Me.elTraductor.Navigate("http://translate.google.com/?sl=" & nt_IdiomaGoogle1 & "&tl=" & nt_IdiomaGoogle2)
            Return True
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Groups name/value pairs under key path clave. A name already present under that path makes
    ''' Add throw, so the method returns False; in both cases the Boolean comes back as its String
    ''' form.
    ''' </summary>
    Public Function addRegistro(ByVal clave As String, ByVal nombre As String, ByVal valor As String) As String
        Try
            Dim claves_existentes As New Dictionary(Of String, String)
            If nombre IsNot Nothing And valor IsNot Nothing Then
                If Me.ReemplazoID.ContainsKey(clave) Then
                    claves_existentes = Me.ReemplazoID.Item(clave)
                End If
                claves_existentes.Add(nombre, valor)
            End If
            If Me.ReemplazoID.ContainsKey(clave) Then
                Me.ReemplazoID.Item(clave) = claves_existentes
            Else
                Me.ReemplazoID.Add(clave, claves_existentes)
            End If
            If Me.cancelarAhora Then
                Me.PararEjecucion()
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Full stop: the state reset of Reinicio followed by the screen reset of Finalizado.
    ''' </summary>
    Public Function PararEjecucion()
        Me.Reinicio()
        Me.Finalizado()
    End Function

    ''' <summary>
    ''' Runs after Traducido has filled Resultados, because cambioCodigos reads it for every key
    ''' path, name and value.
    ''' </summary>
    Public Function ResuelvoRegistro() As Boolean
        Try
            Me.PrimeraRespuesta = New Dictionary(Of String, Dictionary(Of String, String))
            For Each clave As String In Me.ReemplazoID.Keys
                If Me.cancelarAhora Then
                    Me.PararEjecucion()
                    Exit For
                End If
                Dim claves_existentes As Dictionary(Of String, String)
                Dim valor As String
                claves_existentes = Me.ReemplazoID.Item(clave)
                ' Replaces markers inside the key path with their translated text, so the new key
                ' path is written in the target language.
                clave = cambioCodigos(clave)

                Dim nuevaColeccion As New Dictionary(Of String, String)
                For Each subclave As String In claves_existentes.Keys
                    valor = claves_existentes.Item(subclave)
                    subclave = cambioCodigos(subclave)
                    valor = cambioCodigos(valor)
                    While nuevaColeccion.ContainsKey(subclave)
                        subclave = subclave & ""
                    End While
                    nuevaColeccion.Add(subclave, valor)
                Next

                While Me.PrimeraRespuesta.ContainsKey(clave)
                    clave = clave & ""
                End While
                If Not Me.PrimeraRespuesta.ContainsKey(clave) Then
                    Me.PrimeraRespuesta.Add(clave, nuevaColeccion)
                End If
            Next
            Return True
        Catch ex As Exception
            Debug.Print(ex.Message)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Creates each missing key and writes only names that have no value yet, so existing values
    ''' are kept; an empty value is stored as "Vacio".
    ''' </summary>
    Public Function EjecutoRegistro() As Boolean
        Try
            Dim regW As New RegWin(True)
            For Each clave As String In Me.PrimeraRespuesta.Keys
                If Me.cancelarAhora Then
                    Me.PararEjecucion()
                    Exit For
                End If
                If Not regW.Existe_clave(clave) Then
                    regW.Creo_clave_registro(clave, True)
                End If
                Dim claves_existentes As Dictionary(Of String, String)
                Dim valor As String
                claves_existentes = Me.PrimeraRespuesta.Item(clave)
                For Each subclave As String In claves_existentes.Keys
                    valor = claves_existentes.Item(subclave)
                    If regW.Leer_Valor(clave, subclave) Is Nothing Then
                        If valor = "" Then
                            valor = "Vacio"
                        End If
                        regW.Escribir_Valor(clave, subclave, valor,,, True)
                    End If
                Next
            Next
            Return True

        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Finds each marker whose number starts with a digit and replaces it with its translation.
    ''' Example with the default markers: "¨2¨" has ini 1 at index 0, the end marker is found at 2,
    ''' cod is "2", and "¨2¨" becomes Resultados("¨2¨").
    ''' </summary>
    Private Function cambioCodigos(ByVal e As String) As String
        Try
            Dim ini As Integer = 1
            Dim GuardoCodigos As New List(Of String)
            Dim c As Char
            For Each c In e
                If Me.cancelarAhora Then
                    Me.PararEjecucion()
                    Exit For
                End If
                ' ini always equals the current character index plus one, so the search for the
                ' end marker starts just after this start marker.
                If CStr(c) = Me.cad_inicio_termino Then
                    Dim n As Integer = e.IndexOf(Me.cad_inicio_termino_parte, ini)
                    If n > 0 Then
                        Dim cod As String = e.Substring(ini, n - ini)
                        ' Marker text without a leading digit is not recorded, so other text
                        ' between two marker characters stays as it is.
                        If Char.IsNumber(cod(0)) Then
                            Dim variable As String = Me.cad_inicio_termino & cod & Me.cad_inicio_termino_parte
                            GuardoCodigos.Add(variable)
                        End If
                    End If
                End If
                ini = ini + 1
            Next
            ' Markers missing from Resultados stay in the text unchanged.
            For Each gM As String In GuardoCodigos
                If Me.Resultados.ContainsKey(gM) Then
                    e = e.Replace(gM, Me.Resultados(gM))
                End If
            Next
            Return e
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the marker for this segment; the caller keeps it and later looks up its translation
    ''' in Resultados.
    ''' </summary>
    Public Function Translate(ByVal dato As String) As String
        Dim key As String = Nothing
        Try
            Dim contador As Integer = Me.Traducciones.Count
            ' The number is the count before adding plus one, so markers run 1, 2, 3… in the order
            ' of the calls.
            key = Me.cad_inicio_termino & Me.cadena_reservada & CStr(contador + 1) & Me.cad_inicio_termino_parte
            ' Protects listed words before sending; NtVigilo reverses this after the reply.
            dato = cambioCodigos2(dato, False)
            Me.nt_cad_inicio_termino = ""
            Dim agrego As String = Me.nt_cad_inicio_termino & key & dato & Me.nt_cad_inicio_termino
            Me.Traducciones.Add(Me.Traducciones.Count, agrego)
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
        Return key
    End Function

#Region "Traducción"

    Private Sub elTraductor_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles elTraductor.DocumentCompleted
    End Sub

    Private Sub elTraductor_Navigated(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatedEventArgs) Handles elTraductor.Navigated
        Me.NtVigilo()
    End Sub

    Private Sub NtVigilo()
        Dim parteOriginal As String
        Dim CuerpoTraducido As Object
        Dim Cuerpo As Object
        Dim InnerTExt() As Char

        Try
            If Me.cancelarAhora Then
                Me.PararEjecucion()
            End If
            If Me.yaNoprocesar Then Exit Sub
            parteOriginal = Nothing
            Me.NtDocument = Me.elTraductor.Document.DomDocument

            If Me.NtDocument.act_doc Is DBNull.Value Then Exit Sub
            If Me.NtDocument.all Is Nothing Then Exit Sub

            If Me.nt_sLoading Then Exit Sub

            ' First pass: the page has loaded but nothing has been sent yet. RelojEspera_Tick
            ' clears nt_eCambioDoc, so each tick sends the text again.
            If Me.nt_eCambioDoc = False Then
                Cuerpo = Me.NtDocument.act_doc.Document.getElementById("tlid-translation")
                If Cuerpo IsNot Nothing Then
                    Dim enviar As String = ""
                    ' All segments go to the page as one text, joined in key order and separated
                    ' by "~ ~ ~", e.g. "¨1¨uno~ ~ ~¨2¨dos".
                    For Each i As String In Me.Traducciones.Keys
                        Dim ps As String = Me.Traducciones.Item(i)
                        enviar = enviar & IIf(enviar <> "", "~ ~ ~", "") & ps
                    Next
                    ' With nothing to translate the run ends at once and ErrorTraduccion is
                    ' raised.
                    If enviar.Trim = "" Then
                        Me.PararEjecucion()
                        RaiseEvent ErrorTraduccion()
                        Exit Sub
                    End If
                    Me.elTraductor.Focus()
                    Cuerpo.innerText = enviar
                    Me.elTraductor.Focus()
                End If

                If Me.cancelarAhora Then
                    Me.PararEjecucion()
                End If

                ' Clicking this element sets nt_eCambioDoc, so the next pass reads the reply
                ' rather than sending the text again.
                Me.nt_Respuesta = Me.NtDocument.act_doc.Document.getElementById("body")
                If Me.nt_Respuesta IsNot Nothing AndAlso Me.nt_eCambioDoc = False Then
                    Me.nt_Respuesta.click()
                    Me.nt_eCambioDoc = True
                End If
            End If

            If Me.nt_eCambioDoc = False Then Exit Sub

            ' The reply is read from this element's text; if it is missing the call does nothing
            ' and waits for the next tick.
            CuerpoTraducido = Me.NtDocument.act_doc.Document.getElementById("ltaMenu")
            If CuerpoTraducido IsNot Nothing Then
                If CuerpoTraducido.innerText Is Nothing Then Exit Sub

                InnerTExt = CuerpoTraducido.innerText.ToString.ToCharArray

                ' This acts as a one-pass check, not a loop: every branch leaves the Sub. The
                ' reply is taken as complete only once it holds both markers and
                ' contadorOriginales, the number of the last key. Until then the timer is armed
                ' (10 s the first time; each tick lengthens it) and the Tick handler calls NtVigilo
                ' again.
                While Not (CuerpoTraducido.innerText.ToString.ToUpper.Contains(Me.cad_inicio_termino) And CuerpoTraducido.innerText.ToString.ToUpper.Contains(Me.contadorOriginales) And CuerpoTraducido.innerText.ToString.ToUpper.Contains(Me.cad_inicio_termino_parte))
                    If Me.cancelarAhora Then
                        Me.PararEjecucion()
                        Exit Sub
                    End If
                    If Me.RelojEspera.Interval < 10000 Then Me.RelojEspera.Interval = 10000
                    Me.RelojEspera.Enabled = True
                    Application.DoEvents()
                    Exit Sub
                End While
                ' Reply complete: the timer is stopped so no further tick sends the text again.
                Me.RelojEspera.Enabled = False
                '--------------------------------------------------------------------
                'parte original
                Me.nt_Paso2 = CuerpoTraducido.innerText
                Try
                    ' Set so that a navigation arriving during parsing leaves NtVigilo at once.
                    Me.nt_sLoading = True
                    Me.btnTraducir.Text = Me.btnTraducir.Tag

                    '--------------------------------------------------------------------
                    'parte traducida
                    Dim parteTraducida As Object = Me.nt_Paso2.Split(vbCr)
                    Me.Resultados = New Dictionary(Of String, String)
                    Dim nt_ini As Integer
                    Dim nt_fin As Integer
                    Dim key As String
                    Dim valor As String
                    For Each dato As String In parteTraducida
                        If cancelarAhora Then
                            Me.PararEjecucion()
                            Exit Sub
                        End If
                        If dato.Trim <> "" Then
                            ' Each line is expected to start with its marker; a line without both
                            ' markers is skipped.
                            nt_ini = dato.IndexOf(Me.cad_inicio_termino)
                            nt_fin = dato.IndexOf(Me.cad_inicio_termino_parte, nt_ini + 1)

                            If nt_ini > -1 And nt_fin > -1 Then
                                ' The key runs from the start marker through the first character
                                ' of the end marker. Example: "¨3¨hola" gives nt_ini 0, nt_fin 2,
                                ' key "¨3¨" and valor "hola".
                                key = dato.Substring(nt_ini, nt_fin - (nt_ini - 1))
                                Dim ds3 As String = key
                                key = key.Replace("#!|", "")

                                valor = dato.Replace(ds3, "")

                                If valor.Trim <> "" Then
                                    If Asc(valor.Substring(0, 1)) = 10 Then
                                        valor = valor.Substring(1)
                                    End If
                                    ' A leading marker character or a trailing "|" left by the
                                    ' page around a value is removed.
                                    If valor.Substring(0, 1) = "¨" Then
                                        valor = valor.Substring(1)
                                    End If
                                    If valor.EndsWith("|") Then
                                        valor = valor.Substring(0, valor.Length - 1)
                                    End If
                                    If valor.Trim <> "" Then
                                        ' Restores protected words and the "(" that the markers
                                        ' replaced.
                                        valor = cambioCodigos2(valor, True)
                                        ' If the same marker appears twice, only its first
                                        ' translation is kept.
                                        If Not Me.Resultados.ContainsKey(key) Then
                                            Me.Resultados.Add(key, valor)
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Next

                    ' Listeners get the live dictionary, which the next reply or Reinicio clears.
                    RaiseEvent Traducido(Me.Resultados)

                Catch ex As Exception
                    Debug.Print(ex.Message)
                    Me.PararEjecucion()
                    RaiseEvent ErrorTraduccion()
                    Exit Sub
                Finally

                End Try
            End If
        Catch nt_ex As Exception
            MsgBox("Falla inesperada." & nt_ex.Message)
            Debug.Print(nt_ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Forward mode (False) swaps each protected key for its value; reverse mode (True) swaps the
    ''' value back. NoCambiarCodigos turns both into no-ops.
    ''' </summary>
    Private Function cambioCodigos2(ByVal e As String, Optional ByVal RevertirCodsOriginales As Boolean = False) As String
        If NoCambiarCodigos Then Return e

        Try
            ' Marker leftovers are removed before the word swap so that they cannot break a match.
            If RevertirCodsOriginales Then

                e = e.Replace("(#!|", "(")
                e = e.Replace("#!|", "")

                For Each s In PalabrasSinTraduccion.Keys
                    If cancelarAhora Then
                        Me.PararEjecucion()
                        Return False
                    End If

                    Dim original As String = PalabrasSinTraduccion.Item(s)
                    ' The match ignores case; exact, upper and lower forms are replaced, and if a
                    ' mixed-case form remains, the whole text is lowercased before the last
                    ' replace.
                    If e.ToUpper.Contains(original.ToUpper) Then
                        e = e.Replace(original, s)
                        e = e.Replace(original.ToUpper, s)
                        e = e.Replace(original.ToLower, s)
                        If e.ToUpper.Contains(original.ToUpper) Then
                            e = e.ToLower.Replace(original.ToLower, s)
                        End If
                    End If
                Next
            Else

                ' Same four-step replacement as the reverse branch, searching for keys rather than
                ' values.
                For Each s In PalabrasSinTraduccion.Keys
                    If cancelarAhora Then
                        Me.PararEjecucion()
                        Return False
                    End If
                    Dim original As String = PalabrasSinTraduccion.Item(s)
                    If e.ToUpper.Contains(s.ToUpper) Then
                        e = e.Replace(s, original)
                        e = e.Replace(s.ToUpper, original)
                        e = e.Replace(s.ToLower, original)
                        If e.ToUpper.Contains(s.ToUpper) Then
                            e = e.ToLower.Replace(s.ToLower, original)
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            Return e
        End Try
        Return e
    End Function

    Dim RelojDeTraduccion As Integer = 0
    ''' <summary>
    ''' First arm sets 10 s; ticks raise it to 20 s and then 30 s, and the third tick reaches 40 s
    ''' and gives up, so a reply that never completes ends after about 60 s.
    ''' </summary>
    Private Sub RelojEspera_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles RelojEspera.Tick
        Try
            Me.RelojEspera.Enabled = False
            ' Clearing both flags makes the NtVigilo call below send the text and click again,
            ' rather than only reading the reply.
            Me.nt_eCambioDoc = False
            Me.nt_sLoading = False

            If Me.cancelarAhora Then
                Me.PararEjecucion()
                Exit Sub
            End If
            ' Each tick adds 10 s to the interval, and an interval above 30 s ends the run with
            ' ErrorTraduccion. NtVigilo raises a shorter interval to 10 s when it re-arms the
            ' timer and keeps a longer one.
            Me.RelojEspera.Interval = Me.RelojEspera.Interval + 10000

            If Me.RelojEspera.Interval > 30000 Then
                Me.PararEjecucion()
                RaiseEvent ErrorTraduccion()
                Exit Sub
            End If
            Me.NtVigilo()
        Catch ex As Exception
            Me.PararEjecucion()
            RaiseEvent ErrorTraduccion()
        End Try

    End Sub
#End Region

End Class
