''' <summary>
''' A settings form that keeps a list of key-and-colour pairs in one Windows registry value under
''' EnWin. ref_cambia_caminos_menu sends "ACCIONACTUAL" to the load branch of GestionoPropiedades
''' and any other path to the save branch. Loading rebuilds the columns and adds one row per stored
''' pair through AnadirLinea. Saving joins the rows back into one string. The list's add and delete
''' events change only the rows on screen, so the registry changes on the next save.
''' </summary>
Public Class Acc_ColorCapas
    Public Sub New()
        InitializeComponent()
        Idiomas1.CaminoDialogo = ";acciones dibujos"
    End Sub
    ''' <summary>
    ''' The registry key is used for both reading and writing.
    ''' </summary>
    Dim EnWin As String = ";Software\Fennoto\CAD\Acciones\Colores"
    Public Sub refrescar()
        Me.Text = ";colores capas autocad"
    End Sub
    Public Sub GestionoPropiedades(ByVal LeerDelRegistro As String)
        ' Any exception is discarded, so a failed read or write leaves the list as it stood and
        ' shows no message.
        Try
            Dim Reg As New EvteTro.RegWin(True)
            ' Only this exact value loads. Any other argument saves.
            If LeerDelRegistro = ";pres;capas;filtro" Then
                'leemos linea a linea, de los diferentes registros de windows
                With Me.ListaCapas
                    .CrearRegistro = True
                    .EliminarRegistro = True
                    .Columns.Clear()
                    'anchos columnas
                    Dim ancho As Integer = CInt(.Width / 100)
                    Dim ClmX As ColumnHeader = .Columns.Add("", 20)
                    ClmX = .Columns.Add(";descripcion", ancho * 70)
                    ClmX = .Columns.Add(";color", ancho * 15)

                    Dim VlrCampo As String = (Reg.Leer_Valor(EnWin, ";claves", False, False))
                    If VlrCampo IsNot Nothing Then
                        ' The saved string starts with ";", so the first piece is empty and the
                        ' "=" test skips it. For example, ";a=1;b=2" yields a=1 and b=2.
                        Dim Datos = VlrCampo.Split(";")
                        For Each d As String In Datos
                            If d.Contains("=") Then
                                Dim ConjuntoValor = d.Split("=")
                                Dim clave As String = ConjuntoValor(0)
                                Dim Valor As String = ConjuntoValor(1)
                                AnadirLinea(clave, Valor)
                            End If
                        Next
                    End If
                End With
            Else
                ' The save always targets EnWin, whatever path was passed in.
                LeerDelRegistro = EnWin
                Dim cadenaleida As String = ""
                If Not Reg.Existe_clave(LeerDelRegistro, False, False) Then
                    Reg.Creo_clave_registro(LeerDelRegistro, True, False)
                End If
                'escribimos objeto a objeto
                With Me.ListaCapas
                    For Each r As EvteTro.Propiedades.CadaItem In .Items
                        Dim clave As String = r.SubItems(0).Text
                        Dim Valor As String = r.SubItems(1).Text
                        ' Each pair gets a leading ";", giving ";k1=v1;k2=v2", which the loader
                        ' splits the same way. An empty list writes an empty string.
                        cadenaleida = cadenaleida + ";" + clave + "=" + Valor
                    Next
                End With
                Reg.Escribir_Valor(LeerDelRegistro, ";claves", cadenaleida, False, False, True)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Al cargar la acción ("ACCIONACTUAL") lee la lista de capas y colores; al aceptar la guarda.
    ''' </summary>
    Public Overrides Sub ref_cambia_caminos_menu(ByVal camino As String)
        If camino = "ACCIONACTUAL" Then camino = ";pres;capas;filtro"
        GestionoPropiedades(camino)
    End Sub
    Private Sub AnadirLinea(ByVal ClaveColor As String, ByVal Valor As String)
        Dim Lst As EvteTro.Propiedades = Me.ListaCapas
        Dim rx As EvteTro.Propiedades.CadaItem = Lst.Items.Add("", Nothing)
        rx.Protegido = False
        rx.ImageKey = "Globe_white_medium_18pxg.png"
        rx.SubItems.Add(ClaveColor, EvteTro.Propiedades.CadaItem.CadaSubItem.TipoItem.Texto, EvteTro.Propiedades.CadaItem.CadaSubItem.Origen.Registro, Nothing, False, Nothing, Nothing)
        rx.SubItems.Add(Valor, EvteTro.Propiedades.CadaItem.CadaSubItem.TipoItem.Color, EvteTro.Propiedades.CadaItem.CadaSubItem.Origen.Registro, Nothing, False, Nothing, Nothing)
    End Sub
    Private Sub ListaCapas_CrearNuevoRegistro(ByVal clave As Object) Handles ListaCapas.CrearNuevoRegistro
        Dim CadenaTxt As String = InputBox(";valor clave", ";clave", "", -1, -1)
        ' Blank or cancelled input adds nothing. A new row gets placeholder colour text.
        If CadenaTxt <> "" Then
            AnadirLinea(CadenaTxt, ";color")
        End If
    End Sub
    Private Sub ListaCapas_EliminoUnRegistro(ByVal clave As Object, ByVal linea As EvteTro.Propiedades.CadaItem) Handles ListaCapas.EliminoUnRegistro
        Dim Lst As EvteTro.Propiedades = Me.ListaCapas
        Lst.Items.Remove(linea)
    End Sub
End Class
