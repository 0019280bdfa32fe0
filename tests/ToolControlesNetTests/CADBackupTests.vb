Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports Autodesk.AutoCAD.DatabaseServices
Imports Tool_ControlesNet
Imports Anf = AutoCADStandIn.Anfitrion

''' <summary>CAD-Backup (the settings dialog) and Activar-CAD-Backup (the timer that saves a copy).</summary>
Public Class CADBackupTests
    Implements IDisposable
    Private Const Camino As String = "Software\ProteccionFicheros\Varios"
    Private ReadOnly copias As String = Path.Combine(Carpeta, "copias")

    Private Sub Ajustes(ParamArray pares As String())
        Using k As Microsoft.Win32.RegistryKey = Clave(Camino)
            For i As Integer = 0 To pares.Length - 1 Step 2
                k.SetValue(pares(i), pares(i + 1))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Dialogo_TrasLaPrueba_GuardaLosValoresEnElRegistro()
        ReiniciarPrueba("Backups CAD")
        Dim directorio As String = Nothing
        Using u As New Usuario
            u.Cuando(Of EvteTro.MensajeRegistro)(AddressOf AceptarPrueba)
            u.Cuando(Of Form_CAD_Backup)(Sub(f)
                                             Miembro(Of CheckBox)(f, "CopiasOn").Checked = True
                                             Miembro(Of RadioButton)(f, "DIR_OTRO").Checked = True
                                             directorio = Miembro(Of Control)(f, "Directorio").Name
                                             Pulsar(f, True)
                                         End Sub)
            Assert.Equal("5003 True", Valores(New CAD_Backup().Inf_Tiempos(Nothing)))
            Assert.Equal(0, u.Pendientes)
        End Using
        Using k As Microsoft.Win32.RegistryKey = Clave(Camino)
            Assert.Equal("Especificar", k.GetValue(directorio.ToUpper))
            Assert.Equal("ON", k.GetValue(Environment.GetEnvironmentVariable("onedrivecommercial") & "\repositorio\CAD"))
        End Using
    End Sub

    ''' <summary>Started with no argument, the timer saves the copy named by the settings; any argument stops it.</summary>
    <Fact>
    Public Sub Activar_GuardaLaCopiaYConArgumentoPara()
        Ajustes("pb_interval_time", "0", "pb_use_path_backup", "<predetermina_>", "pb_directory_backup", copias,
                "pb_inc_key_in_name_with_dwg", "1", "pb_key_in_name", "BK_", "pb_key_in_name_more", "_v", "pb_time_backup", "1")
        Dim doc = Abrir(Dibujo("Plano.dwg", "LINE|start=0,0,0|end=1,1,0"))
        Dim copia As String = Path.Combine(copias, "BK_Plano_v.0")
        Dim cb As New CAD_Backup
        Assert.Equal("5021 True", Valores(cb.Act_cad_backup(Nothing)))
        Bombear(8, Function() File.Exists(copia))
        Assert.Contains("LINE" & vbTab & "start=0,0,0" & vbTab & "end=1,1,0", File.ReadAllText(copia))

        Assert.Equal("5021 True", Valores(cb.Act_cad_backup(New ResultBuffer(New TypedValue(5005, "parar")))))
        Assert.False(Miembro(Of Timer)(cb, "RelojCAD_Backup").Enabled)
    End Sub

    ''' <summary>Folder under the drawing's, no prefix, and with no last-backup time the copy is stamped with the date and the 24-hour time.</summary>
    <Fact>
    Public Sub Activar_SubcarpetaYSelloDeHora()
        Ajustes("pb_interval_time", "0", "pb_use_path_backup", "<pcra_persoinic_>", "pb_project_path_backup", "sub",
                "pb_inc_key_in_name_with_dwg", "0", "pb_time_backup", "")
        Abrir(Dibujo("Sello.dwg", "LINE|start=0,0,0|end=1,1,0"))
        Dim sub_ As String = Path.Combine(Carpeta, "sub")
        If Directory.Exists(sub_) Then Directory.Delete(sub_, True)
        Dim cb As New CAD_Backup
        cb.Act_cad_backup(Nothing)
        Bombear(8, Function() Directory.Exists(sub_) AndAlso Directory.GetFiles(sub_).Length > 0)
        cb.Act_cad_backup(New ResultBuffer(New TypedValue(5005, "parar")))
        Assert.Matches(New Regex("^Sello\d{4}-\d\d-\d\d_\d\d-\d\d-\d\dbackup_date>\.0$"), Path.GetFileName(Directory.GetFiles(sub_).Single()))
    End Sub

    ''' <summary>With the interval setting empty, the timer's ticks go on without an error and save no copy.</summary>
    <Fact>
    Public Sub Activar_SinIntervalo_NoFalla()
        Ajustes("pb_interval_time", "", "pb_use_path_backup", "<predetermina_>", "pb_directory_backup", copias)
        Abrir(Dibujo("Plano.dwg", "LINE|start=0,0,0|end=1,1,0"))
        Dim cb As New CAD_Backup
        cb.Act_cad_backup(Nothing)
        Bombear(6)
        cb.Act_cad_backup(New ResultBuffer(New TypedValue(5005, "parar")))
        Assert.False(Directory.Exists(copias))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Borrar(Camino)
        ReiniciarPrueba("Backups CAD")
        Anf.CerrarDocumentos()
        If Directory.Exists(copias) Then Directory.Delete(copias, True)
    End Sub
End Class
