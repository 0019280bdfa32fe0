' Shows a progress form whose list view collects report lines grouped by document or by a given
' group name, and lets the user flag cancellation. On load the progress bar is zeroed and the list
' is reset to one column. AñadoLineaInfome then adds or extends lines, creating groups on demand
' and choosing colour and image from the text. The Cancel button only sets the public Cancelado
' flag after confirmation, so it stops nothing by itself.
Imports EvteTro
Imports System.Drawing

Public Class Informando

    Public BarraSuperior As BarraSuperior

    ''' <summary>
    ''' Set to True only when the user confirms in the Cancel dialog; nothing here resets it to
    ''' False.
    ''' </summary>
    Public Cancelado As Boolean = False

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        BarraSuperior = New BarraSuperior(Me, "Informando", 0, Nothing, True, False, Nothing)

    End Sub

    Private Sub Informando_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        'Actualizamos la barra de progreso.
        BarraProgreso.Value = 0

        'Inicializamos la barra
        With Informe
            .Columns.Clear()
            .Items.clear()
            ' Width is rounded to whole hundreds: 347 px gives 3 and a 300 px column, and
            ' Math.Round rounds halves to even, so 250 px gives 200.
            Dim tamañoColumnas As Integer = Math.Round(.Width / 100)
            .Columns.Add("Informe", tamañoColumnas * 100)
            .ShowItemToolTips = True

        End With
    End Sub

    ''' <summary>
    ''' Returns the added or extended item. It returns Nothing when neither documento nor grupo
    ''' gives a group name, or when any step throws; lines added before an exception stay in the
    ''' list.
    ''' </summary>
    Public Function AñadoLineaInfome(ByVal documento As Object, ByVal accion As Dictionary(Of String, String),
                                     Optional grupo As String = Nothing, _
                                     Optional mensaje As String = Nothing,
                                     Optional ItemAnterior As System.Windows.Forms.ListViewItem = Nothing) As System.Windows.Forms.ListViewItem
        Try
            Dim gr As System.Windows.Forms.ListViewGroup = Nothing
            Dim img As String = "Aviso"

            Dim nom_grupo As String = Nothing
            ' documento takes precedence over grupo; its Name is resolved by late binding at run
            ' time, so an object without Name throws and ends in the Catch.
            If documento Is Nothing Then
                If Not grupo Is Nothing Then
                    nom_grupo = grupo
                End If
            Else
                nom_grupo = "Doc.: " & documento.Name()
            End If

            'Buscamos si el grupo está definido.
            With Informe
                If Not nom_grupo Is Nothing Then
                    ' If several groups share the header, the last one found is used.
                    For Each lvgroup As System.Windows.Forms.ListViewGroup In Informe.Groups
                        If lvgroup.Header = nom_grupo Then
                            gr = lvgroup
                        End If
                    Next
                    If gr Is Nothing Then
                        'Si no existe, lo añadimos
                        gr = New System.Windows.Forms.ListViewGroup(nom_grupo)
                        .Groups.Add(gr)
                    End If

                    'Creamos la Nueva Linea
                    Dim mensajePredefinido As String = ""
                    Dim tituloPredefinido As String = ""
                    ' Without a message the line is a default error built from
                    ' accion("TipoAccion"); a missing key or a Nothing accion throws and the
                    ' function returns Nothing. The title falls back to Advertencia when the
                    ' registry value is missing.
                    If mensaje Is Nothing Then
                        Dim registro As New RegWin(True)
                        tituloPredefinido = registro.Leer_Valor("Form_ChangedImages", "TituloPredefinido", False, False)
                        If tituloPredefinido Is Nothing Then
                            tituloPredefinido = "Advertencia"
                        End If
                        mensajePredefinido = accion("TipoAccion")
                        mensajePredefinido = "Se ha detectado un error al '" & mensajePredefinido & "'"
                        img = "error"
                    Else
                        mensajePredefinido = mensaje
                        ' An explicit message clears the title, so no second row is added.
                        tituloPredefinido = ""

                    End If
                    ' Reusing an item appends " - " plus the message, e.g. "Copiar" becomes
                    ' "Copiar - Hecho", and moves it to the current group.
                    If Not ItemAnterior Is Nothing Then
                        AñadoLineaInfome = ItemAnterior
                        AñadoLineaInfome.Text = AñadoLineaInfome.Text & " - " & mensajePredefinido
                        AñadoLineaInfome.Group = gr

                    Else

                        AñadoLineaInfome = .Items.add(mensajePredefinido, Nothing)
                        AñadoLineaInfome.Group = gr
                    End If
                    'Seleccionamos ImageKey
                    If AñadoLineaInfome.Text.ToUpper.Contains("ERROR") Then
                        ' Any text containing error in any case turns red and forces the error
                        ' image, even for a supplied message.
                        AñadoLineaInfome.ForeColor = Color.Red
                        img = "error"

                    End If
                    AñadoLineaInfome.ImageKey = img
                    AñadoLineaInfome.EnsureVisible()


                    ' The second row is red with the error image when the title contains advert in
                    ' any case, as the default Advertencia does; other titles are dark cyan.
                    If tituloPredefinido <> "" Then
                        'Añadimos una segunda fila de descripción.
                        Dim será As System.Windows.Forms.ListViewItem = .Items.add(tituloPredefinido, Nothing)
                        If tituloPredefinido.ToUpper.Contains("ADVERT") Then
                            será.ForeColor = Color.Red
                            img = "error"

                        Else
                            será.ForeColor = Color.DarkCyan
                            img = "aviso"

                        End If
                        será.ImageKey = img
                        será.Group = gr
                    End If

                End If
            End With

        Catch ex As Exception
            Return Nothing
        End Try
    End Function


    Private Sub BotonCancelarResume_Click(sender As System.Object, e As System.EventArgs) Handles Cancelar.Click
        'Capturamos el evento click de Cancelar
        Dim respuesta As MsgBoxResult = MsgBox("Desea cancelar la tarea?", _
                          MsgBoxStyle.YesNo)
        ' Answering No leaves the flag as it was.
        If respuesta = MsgBoxResult.Yes Then
            'Indicamos que se ha cancelado el proceso.
            Cancelado = True
        End If

    End Sub


End Class
