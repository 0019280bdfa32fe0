Imports Microsoft.Win32

''' <summary>
''' Lo que comparten las pruebas: abrir Acciones como la abre el arranque, pulsar su barra de
''' estado, contestar los mensajes que abre y borrar al final las claves que el programa crea.
''' </summary>
Module Ayudas
    ''' <summary>
    ''' Acciones con la acción del primer argumento, mostrada hasta que corren su Load y su Shown;
    ''' un mensaje que se abra entretanto se cierra y la prueba falla.
    ''' </summary>
    Function Abro(ByVal accion As String) As ProcesadorDibujos.Acciones
        Dim ventana As New ProcesadorDibujos.Acciones With {.AccionAEjecutar = accion}
        Dim mensajes As New List(Of String)
        Dim reloj As New Timer With {.Interval = 100}
        AddHandler reloj.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If f.Modal AndAlso f.Visible Then mensajes.Add(f.Text) : f.Close()
                Next
            End Sub
        reloj.Start()
        ventana.Show()
        Espero()
        reloj.Stop()
        reloj.Dispose()
        Assert.True(mensajes.Count = 0, "mensajes al abrir: " & String.Join(", ", mensajes))
        Return ventana
    End Function

    Sub Espero()
        For i As Integer = 1 To 10
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Next
    End Sub

    ''' <summary>
    ''' Aceptar (True) o Cancelar (False) en la barra de estado, como el usuario.
    ''' </summary>
    Sub Pulso(ByVal ventana As Form, ByVal aceptar As Boolean)
        Dim tira As StatusStrip = Busco(Of StatusStrip)(Busco(Of EvteTro.BarraEstado)(ventana))
        For Each item As ToolStripItem In tira.Items
            If UCase(CStr(item.Tag)) = If(aceptar, "TRUE", "FALSE") Then item.PerformClick() : Exit For
        Next
        Espero()
    End Sub

    Function Busco(Of T As Control)(ByVal padre As Control) As T
        For Each hijo As Control In padre.Controls
            If TypeOf hijo Is T Then Return DirectCast(hijo, T)
            Dim r As T = Busco(Of T)(hijo)
            If r IsNot Nothing Then Return r
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Corre accion contestando Sí (o Aceptar) a cada mensaje modal que abra.
    ''' </summary>
    Sub Contesto(ByVal accion As Action)
        Dim reloj As New Timer With {.Interval = 100}
        AddHandler reloj.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If Not f.Modal OrElse Not f.Visible Then Continue For
                    Dim boton As IButtonControl = f.AcceptButton
                    For Each b As Button In Busco2(f)
                        If b.DialogResult = DialogResult.Yes OrElse b.DialogResult = DialogResult.OK OrElse b.Text.Replace("&", "") = "Yes" Then boton = b
                    Next
                    If boton IsNot Nothing Then boton.PerformClick() Else f.Close()
                Next
            End Sub
        reloj.Start()
        Try
            accion()
            Espero()
        Finally
            reloj.Stop()
            reloj.Dispose()
        End Try
    End Sub

    Private Iterator Function Busco2(ByVal padre As Control) As IEnumerable(Of Button)
        For Each hijo As Control In padre.Controls
            If TypeOf hijo Is Button Then Yield DirectCast(hijo, Button)
            For Each b In Busco2(hijo)
                Yield b
            Next
        Next
    End Function
End Module

''' <summary>
''' El programa guarda en claves fijas de HKEY_CURRENT_USER (la lista de acciones, los valores de
''' cada acción, el almacén ...): al terminar se borran las que no estaban al empezar.
''' </summary>
Public Class RegistroDePrueba
    Implements IDisposable

    Public Const Almacen As String = "Software\VB and VBA Program Settings\ARK\ProcesadorDibujos"
    Private ReadOnly Antes As New List(Of String)(Registry.CurrentUser.GetSubKeyNames())
    Private ReadOnly AlmacenAntes As Boolean = Registry.CurrentUser.OpenSubKey(Almacen) IsNot Nothing

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each k As String In Registry.CurrentUser.GetSubKeyNames()
            If Not Antes.Contains(k) Then Registry.CurrentUser.DeleteSubKeyTree(k, False)
        Next
        If Not AlmacenAntes Then Registry.CurrentUser.DeleteSubKeyTree(Almacen, False)
    End Sub
End Class
