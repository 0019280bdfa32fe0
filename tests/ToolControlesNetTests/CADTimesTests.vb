Imports System.IO
Imports System.Windows.Forms
Imports Autodesk.AutoCAD.DatabaseServices
Imports Tool_ControlesNet
Imports Anf = AutoCADStandIn.Anfitrion

''' <summary>CAD-Times (the report of the drawings' time properties) and Activar-CAD-Times (the timer adding time).</summary>
Public Class CADTimesTests
    Implements IDisposable
    Private Const Camino As String = "Software\CALDATO_Soft\CadCalendar"
    Private ReadOnly obra As String = Path.Combine(Carpeta, "obra")

    <Fact>
    Public Sub Informe_SumaLosTiemposDeCadaDibujoDeLaCarpeta()
        ReiniciarPrueba("CAD-Times")
        Directory.CreateDirectory(obra)
        File.WriteAllLines(Path.Combine(obra, "Plano.dwg"), {"PROPERTY" & vbTab & "name=REGISTRO_DIBUJO.15.3.2024" & vbTab & "value=90:30:Tiempo de ficha",
                                                           "PROPERTY" & vbTab & "name=REGISTRO_DIBUJO.16.3.2024" & vbTab & "value=1500:45:Tiempo de ficha",
                                                           "PROPERTY" & vbTab & "name=Autor" & vbTab & "value=X"})
        File.WriteAllLines(Path.Combine(obra, "Vacio.dwg"), {"LINE" & vbTab & "start=0,0,0" & vbTab & "end=1,1,0"})
        Using k As Microsoft.Win32.RegistryKey = Clave(Camino)
            k.SetValue("DIRECTORIO", obra)
        End Using
        Anf.CerrarDocumentos()
        Dim filas As List(Of String) = Nothing
        Dim detalle As String = Nothing
        Using u As New Usuario
            u.Cuando(Of EvteTro.MensajeRegistro)(AddressOf AceptarPrueba)
            u.Cuando(Of Form_CAD_Tiempos)(Sub(f)
                                              Dim lista As ListView = Miembro(Of ListView)(f, "ListView1")
                                              filas = LeerFilas(lista)
                                              ' The user clicks the drawing's row: its detail opens (Form_CAD_Tiempos_2).
                                              Dim fila As ListViewItem = lista.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "Plano.dwg")
                                              Dim clic As New MouseEventArgs(MouseButtons.Left, 1, fila.Bounds.X + 5, fila.Bounds.Y + 3, 0)
                                              f.BeginInvoke(New Action(Sub() GetType(Control).GetMethod("OnMouseClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(lista, {clic})))
                                          End Sub)
            u.Cuando(Of Form_CAD_Tiempos_2)(Sub(f)
                                                detalle = Miembro(Of Label)(f, "Archivo").Text & "|" & String.Join("/", LeerFilas(Miembro(Of ListView)(f, "Listado")))
                                                Pulsar(f, True)
                                            End Sub)
            u.Cuando(Of Form_CAD_Tiempos)(Sub(f) Pulsar(f, True))
            Assert.Equal("5021 False", Valores(New CAD_Times().Inf_Tiempos(Nothing)))
        End Using
        Assert.Equal({"Plano.dwg|0d 1h 15min|1d 2h 30min", "Vacio.dwg|--/--|--/--"}, filas)
        Dim u2 As String = Environment.UserName
        Assert.Equal("Plano.dwg|15/03/24|0d 0h 30min|0d 1h 30min|" & u2 & "/16/03/24|0d 0h 45min|1d 1h 0min|" & u2, detalle)
    End Sub

    Private Shared Function LeerFilas(lista As ListView) As List(Of String)
        Return lista.Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))).OrderBy(Function(s) s).ToList()
    End Function

    ''' <summary>Each 10-second tick adds 10 to the day's and user's property of every open drawing.</summary>
    <Fact>
    Public Sub Activar_AnadeTiempoACadaDibujoAbierto()
        Dim a = Abrir(Dibujo("T1.dwg", "LINE|start=0,0,0|end=1,1,0"), Dibujo("T2.dwg", "LINE|start=0,0,0|end=1,1,0"))
        Dim clave As String = ("clave" & Now.Day & "abcdef" & Now.Month & "hijklmn" & Now.Year & "opqrstu" & Environment.UserName).ToLower
        Dim tiempos As New CAD_Times
        Assert.Equal("5021 True", Valores(tiempos.Act_Inf_Tiempos(Nothing)))
        Dim valor = Function(d As Autodesk.AutoCAD.ApplicationServices.Document) As Object
                        Dim p As New DatabaseSummaryInfoBuilder(d.Database.SummaryInfo)
                        Return If(p.CustomProperties.ContainsKey(clave), p.CustomProperties(clave), Nothing)
                    End Function
        Dim docs = Autodesk.AutoCAD.ApplicationServices.Application.DocumentManager.Cast(Of Autodesk.AutoCAD.ApplicationServices.Document).ToList()
        Bombear(12, Function() docs.All(Function(d) valor(d) IsNot Nothing))
        Assert.Equal("5021 True", Valores(tiempos.Act_Inf_Tiempos(New ResultBuffer(New TypedValue(5005, "parar")))))
        Assert.Equal({"10:0", "10:0"}, docs.Select(Function(d) valor(d)))
    End Sub

    ''' <summary>Activated from each of two drawings (the host makes one instance per drawing), a tick still adds 10 once.</summary>
    <Fact>
    Public Sub Activar_DesdeDosDibujos_CuentaUnaVez()
        Dim doc = Abrir(Dibujo("T1.dwg", "LINE|start=0,0,0|end=1,1,0"), Dibujo("T2.dwg", "LINE|start=0,0,0|end=1,1,0"))
        Dim clave As String = ("clave" & Now.Day & "abcdef" & Now.Month & "hijklmn" & Now.Year & "opqrstu" & Environment.UserName).ToLower
        Dim uno As New CAD_Times, otro As New CAD_Times
        uno.Act_Inf_Tiempos(Nothing)
        otro.Act_Inf_Tiempos(Nothing)
        Dim valor = Function() As Object
                        Dim p As New DatabaseSummaryInfoBuilder(doc.Database.SummaryInfo)
                        Return If(p.CustomProperties.ContainsKey(clave), p.CustomProperties(clave), Nothing)
                    End Function
        Bombear(12, Function() valor() IsNot Nothing)
        Bombear(1)
        uno.Act_Inf_Tiempos(New ResultBuffer(New TypedValue(5005, "parar")))
        otro.Act_Inf_Tiempos(New ResultBuffer(New TypedValue(5005, "parar")))
        Assert.Equal("10:0", valor())
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Borrar(Camino)
        ReiniciarPrueba("CAD-Times")
        Anf.CerrarDocumentos()
    End Sub
End Class
