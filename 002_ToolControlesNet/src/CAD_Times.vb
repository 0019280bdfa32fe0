' Records, in each open drawing's custom file properties, counters for the current user on the
' current day. Activar-CAD-Times starts or stops a shared ten-second timer. Each tick adds 10 to
' the first field of a colon-separated value, and adds 10 to the second field only while the
' drawing is busy. CAD-Times only shows the Form_CAD_Tiempos dialog after a license check. The
' timer and the user name are Shared, so one timer serves all drawings.
Option Strict Off
Option Explicit On

Imports Autodesk.AutoCAD.Runtime
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.EditorInput

Public Class CAD_Times
    ''' <summary>
    ''' Shared so that one timer serves every instance; WithEvents attaches the Shared tick handler
    ''' to it.
    ''' </summary>
    Private Shared WithEvents RelojCAD_Times As Timer = Nothing
    Private Shared NombreUsuario As String
    Private prot As New EvteTro.ProteccionPlus
    <LispFunction("Activar-CAD-Times")> _
  Public Function Act_Inf_Tiempos(ByVal args As ResultBuffer) As Object
        Try
            ' Any argument means stop: the timer is disabled but kept; with no timer yet, Exit Try
            ' falls through to the same T result.
            If Not args Is Nothing Then
                If RelojCAD_Times Is Nothing Then Exit Try
                RelojCAD_Times.Enabled = False
                Return New ResultBuffer(New TypedValue(LispDataType.T_atom, True))
            End If

            ' The user name is captured at start and read by every tick to build the property key.
            NombreUsuario = Environment.UserName
            ' An existing timer is reused, so calling again simply re-enables it.
            If RelojCAD_Times Is Nothing Then
                RelojCAD_Times = New Timer
            End If
            With RelojCAD_Times
                .Interval = 10000
                .Enabled = True
            End With
        Catch ex As Autodesk.AutoCAD.Runtime.Exception
        End Try
        Return New ResultBuffer(New TypedValue(LispDataType.T_atom, True))
    End Function
    <LispFunction("CAD-Times")> _
    Public Function Inf_Tiempos(ByVal args As ResultBuffer) As Object
        Dim Mensajes As New ResultBuffer
        Dim result As ResultBuffer
        Try
            If Not prot.ChequeoProteccion("CAD-Times", Nothing, 10) Then
                result = New ResultBuffer(New TypedValue(LispDataType.Nil, False))
                Return result
            End If
            Using dlg As New Form_CAD_Tiempos
                Dim result2 As DialogResult = dlg.ShowDialog
            End Using
        Catch ex As Autodesk.AutoCAD.Runtime.Exception
            result = New ResultBuffer(New TypedValue(LispDataType.Nil, False))
            Return result
        End Try
        Return New ResultBuffer(New TypedValue(LispDataType.T_atom, False))
    End Function
    Private Shared Sub RelojCAD_Times_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles RelojCAD_Times.Tick
        Dim propiedad As String
        Dim documento As Document
        Try
            ' The key changes per day and per user: fixed text joined with the current day, month
            ' and year, then the lowercased user name.
            propiedad = "clave" & Now.Day & "abcdef" & Now.Month & "hijklmn" & Now.Year
            propiedad = (propiedad.ToLower & "opqrstu" & NombreUsuario.ToLower)
            For Each documento In Application.DocumentManager
                ' A missing document ends the whole tick, so the documents after it are skipped
                ' this round.
                If (documento Is Nothing) Then Return
                Dim infoCustom As DatabaseSummaryInfo = documento.Database.SummaryInfo

                Dim propiedades As System.Collections.IDictionaryEnumerator = infoCustom.CustomProperties
                Dim infoBuilder As DatabaseSummaryInfoBuilder
                ' Existing properties are copied out so the builder's list can be cleared and
                ' rebuilt with the updated value.
                Dim Props As New Collections.Generic.Dictionary(Of String, String)
                While propiedades.MoveNext
                    Props.Add(propiedades.Key, propiedades.Current.Value)
                End While
                ' A drawing first seen today starts at 0:0 and gets its first increment in this
                ' same tick.
                If Not Props.ContainsKey(propiedad) Then
                    Props.Add(propiedad, "0:0")
                End If
                infoBuilder = New DatabaseSummaryInfoBuilder(infoCustom)
                infoBuilder.CustomProperties.Clear()
                Dim valor As String
                Dim minutos As Integer
                Dim segundos As Integer
                Dim parte As Object
                For Each kvp As String In Props.Keys
                    valor = Props.Item(kvp)
                    minutos = 0
                    segundos = 0
                    If kvp = propiedad Then
                        If Not valor Is Nothing Then
                            ' Both fields are converted to Integer implicitly under Option Strict
                            ' Off; a value without a colon or with text throws, and the catch-all
                            ' ends the tick without saving.
                            parte = valor.Split(":"c)
                            minutos = parte(0)
                            segundos = parte(1)
                        End If
                        Dim ed As Editor = documento.Editor
                        ' Busy time counts only while a command is active or the editor is not
                        ' idle; for example, 30:10 becomes 40:20 when busy and 40:10 when idle.
                        If (documento.CommandInProgress <> "") Or ed.IsQuiescent = False Then
                            segundos = segundos + 10
                        End If
                        minutos = minutos + 10
                        valor = CStr(minutos) & ":" & CStr(segundos)
                    End If
                    If Not infoBuilder.CustomProperties.ContainsKey(kvp) Then
                        infoBuilder.CustomProperties.Add(kvp, valor)
                    End If

                Next
                Dim infoNueva As DatabaseSummaryInfo
                infoNueva = infoBuilder.ToDatabaseSummaryInfo()
                ' The tick runs outside any command, so the document is locked before its database
                ' is written.
                Using documento.LockDocument
                    documento.Database.SummaryInfo = infoNueva
                End Using
            Next
        Catch ex As Autodesk.AutoCAD.Runtime.Exception
            ' Every error is swallowed; the timer keeps running and the next tick tries again.
            Return
        Catch ex As InvalidOperationException
            Return
        Catch ex As AccessViolationException
            Return
        Catch
            Return
        Finally
        End Try
    End Sub
End Class
