Imports System.Runtime.InteropServices
Imports EvteTro
Imports Bricscad.ApplicationServices
Imports Bricscad.EditorInput
Imports Bricscad.Windows
Imports Teigha.DatabaseServices
Imports Teigha.Geometry
Imports Teigha.Runtime


Public Class CAD_Times
    Private Shared WithEvents RelojCAD_Times As Timer
    'VARIABLES SUPERVISOR LA ACTIVACIÓN A PARA CADA MOMENTO
    Private Shared UsuDWG As String
    Private ControlTiempos As ProteccionPlus
    ' 6. COMANDO PARA LA ACTIVAR EL CONTROL DE tiempos PERMITE ACTIVAR O DESACTIVAR EL PROCESO DE SINCRONIZACION POR MODIFICACION DE EL DWG ACTUAL
   <LispFunctionAttribute("Activar-CAD-Times")> _
    Public Function Act_Inf_Tiempos(ByVal args As ResultBuffer) As Object

        Try
            ' Any argument stops counting. Calling with none starts it and reuses the existing
            ' timer, so repeated calls never run two timers.
            If Not args Is Nothing Then
                'Desactivo la ejecución si existe
                If Not RelojCAD_Times Is Nothing Then
                    RelojCAD_Times.Enabled = False
                End If
            Else
                'ACTIVO EL RELOJ CON UNA VELOCIDAD SOBRE LA SENSIBILIDAD

                UsuDWG = Environment.UserName


                If RelojCAD_Times Is Nothing Then
                    RelojCAD_Times = New System.Windows.Forms.Timer()
                End If
                With RelojCAD_Times
                    .Interval = 10000
                    .Enabled = True
                End With

            End If
        Catch ex As Teigha.Runtime.Exception
        End Try
        Return New ResultBuffer(New TypedValue(LispDataType.T_atom, True))
    End Function

   <LispFunctionAttribute("CAD-Times")> _
        Public Function Inf_Tiempos(ByVal args As ResultBuffer) As Object
        Dim rtb As New ResultBuffer()
        Dim ControlTiempos As New ProteccionPlus
        Try
            If ControlTiempos.ChequeoProteccion("CAD-Times") = False Then
                Return New ResultBuffer(New TypedValue(LispDataType.Nil, False))
            End If

            Dim frmgeneral = New Form_CAD_Tiempos
            Dim ResultadoFormulario As Integer
            ResultadoFormulario = frmgeneral.ShowDialog()
            frmgeneral.Dispose()

            Return New ResultBuffer(New TypedValue(LispDataType.T_atom, False))

        Catch ex As Teigha.Runtime.Exception
            Return New ResultBuffer(New TypedValue(LispDataType.Nil, False))
        End Try

    End Function


Private Shared Sub RelojCAD_Times_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles RelojCAD_Times.Tick

        ' Every exception is swallowed. The remaining drawings miss this tick, and the next tick
        ' tries again.
        Try

        'PARA CADA DOCUMENTOS ACTIVOS
        Dim BBD As Document
        'DEFINO LA CLAVE DEL DIA Y DEL USUARIO
        Dim CadenaComentario As String = "CAD-Times-" & Date.Now.Day & "-" & Date.Now.Month & "-" & Date.Now.Year
        ' The key holds the day, month, year and Windows user name, all in lower case and without
        ' zero padding. Each user therefore gets one property per calendar day in each drawing.
        CadenaComentario = CadenaComentario.ToLower & "-" & UsuDWG.ToLower
        For Each BBD In Application.DocumentManager

            'SI ESTÁ VACIO NO LO ABRO
            If BBD Is Nothing Then
                ' A missing document ends the whole tick, not just that drawing.
                Exit Sub
            End If
            'OBTENGO LA DWG-DATABASE
            Dim bb2 As Database = BBD.Database
            'DEFINO LAS PROPIEDADES A OBSERVAR Y LOS COMENTARIOS
            Dim SummaryInfo As DatabaseSummaryInfo = bb2.SummaryInfo
            ' Every existing custom property is copied because the whole SummaryInfo is replaced
            ' below. Any property not rebuilt here would be lost from the drawing.
            Dim infoBuilderEnum As IDictionaryEnumerator = SummaryInfo.CustomProperties
            Dim DSI_NEW As New DatabaseSummaryInfo
            Dim CadenasModificadas As New Dictionary(Of String, String)
            'Voy guardando las variables en el diccionario para poder modificarlas
            Do While infoBuilderEnum.MoveNext()
                CadenasModificadas.Add(CStr(infoBuilderEnum.Key), CStr(infoBuilderEnum.Current.Value))
            Loop
            'Compruebo que siempre exista une entrada como mínimo
            If CadenasModificadas.ContainsKey(CadenaComentario) = False Then
                ' A new day or user starts at "0:0".
                CadenasModificadas.Add(CadenaComentario, "0:0")
            End If

                'Con el diccionario modifico la información y preparo la actualización de la información en el DWG correspondiente.
                Dim builder As New DatabaseSummaryInfoBuilder(SummaryInfo)
                builder.CustomProperties.Clear()
            For Each cadenacom As String In CadenasModificadas.Keys
                Dim ValorCad As String = CadenasModificadas(cadenacom)
                Dim ACTIVO As Integer = 0
                Dim INAC As Integer = 0
                'Analizo la información de cada
                If cadenacom = CadenaComentario Then
                    If Not (ValorCad Is Nothing) Then
                        ' The value must be two integers separated by a colon. Anything else
                        ' throws and ends this tick.
                        Dim tvalues As Object = ValorCad.Split(":"c)
                        ACTIVO = tvalues(0)
                        INAC = tvalues(1)
                    End If

                    Dim EdtProduccion As Editor = BBD.Editor
                    'MIRO SI LOS COMANDOS ESTAN EN USO
                    If (BBD.CommandInProgress <> "") Or Not EdtProduccion.IsQuiescent Then
                        ' The second figure grows only while a command runs or the editor is not
                        ' quiescent. The first grows on every tick. Both add 10 to match the 10000
                        ' ms interval, so a minute with one busy tick turns "0:0" into "60:10".
                        INAC = INAC + 10
                    End If
                    ACTIVO = ACTIVO + 10
                    ValorCad = ACTIVO & ":" & INAC
                End If

                If Not (builder.CustomProperties.ContainsKey(cadenacom)) Then
                    builder.CustomProperties.Add(cadenacom, ValorCad)
                End If
            Next
            DSI_NEW = builder.ToDatabaseSummaryInfo()
            'Voy guardando las variables en el diccionario para poder modificarlas y actualizando el tiempo activo 
            Using DocBloqueo As DocumentLock = BBD.LockDocument()
                BBD.Database.SummaryInfo = DSI_NEW
            End Using


        Next

    Catch ex As Teigha.Runtime.Exception
        Catch ex As InvalidOperationException
        Catch ex As AccessViolationException
        Catch ex As System.Exception

        Finally

        End Try

    End Sub


End Class
