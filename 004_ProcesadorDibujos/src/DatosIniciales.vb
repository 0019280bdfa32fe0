''' <summary>
''' Los datos que el primer arranque necesita, en el registro de la parte (RegWin(True)): la lista
''' de acciones, la clase de cada acción (GetClase) y las listas de opciones de los paneles. Vienen
''' en ProcesadorDibujos.ini junto al programa: "[clave]" abre una clave, "nombre=valor" pone un
''' valor ("@" es el valor por defecto). Sólo se escribe lo que falta; lo que ya hay se respeta.
''' </summary>
Public Module DatosIniciales
    Public Sub CargarDatosIniciales()
        Dim archivo As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(Acciones).Assembly.Location), "ProcesadorDibujos.ini")
        If Not IO.File.Exists(archivo) Then Exit Sub
        Dim reg As New EvteTro.RegWin(True)
        Dim clave As String = Nothing
        For Each linea As String In IO.File.ReadAllLines(archivo)
            If linea.StartsWith("[") AndAlso linea.EndsWith("]") Then
                clave = linea.Substring(1, linea.Length - 2)
                If Not reg.Existe_clave(clave, False, False) Then reg.Creo_clave_registro(clave, True, False)
            ElseIf clave IsNot Nothing AndAlso linea.Contains("=") Then
                Dim nombre As String = linea.Substring(0, linea.IndexOf("="))
                If nombre = "@" Then nombre = ""
                If reg.Leer_Valor(clave, nombre, False, False) Is Nothing Then
                    reg.Escribir_Valor(clave, nombre, linea.Substring(linea.IndexOf("=") + 1), False, False, True)
                End If
            End If
        Next
    End Sub
End Module
