Imports EvteTro

Namespace ObreTro_3
''' <summary>
''' Host of TraduceGoogle: queues every text that Idiomas keeps for the source language (registry
''' keys "FORMULA.&lt;idioma&gt;.&lt;dialogo&gt;") and has it written, translated, under the same
''' dialogs of the target language. Values already there are kept.
''' </summary>
Public Class GEN_Traduce
    Private WithEvents Traductor As TraduceGoogle
    Private Registro As New RegWin(True)

    Private Sub GEN_Traduce_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For Each k As String In ClavesFormula()
            Dim lengua As String = k.Split("."c)(1)
            If Not SourceLanguage.Items.Contains(lengua) Then
                SourceLanguage.Items.Add(lengua)
                TargetLanguage.Items.Add(lengua)
            End If
        Next
        SourceLanguage.Text = "es"
        TargetLanguage.Text = Registro.Leer_Valor("MAESTRO.Idioma", "Idioma", False, False)
    End Sub

    ''' <summary>
    ''' The keys "FORMULA.&lt;idioma&gt;.&lt;dialogo&gt;" of every language.
    ''' </summary>
    Private Function ClavesFormula() As List(Of String)
        Dim lista As New List(Of String)
        Dim claves As Object = Registro.Leo_lista_valores("", False, False, False, True)
        If claves IsNot Nothing Then
            For Each k As String In claves
                If k.StartsWith("FORMULA.", StringComparison.OrdinalIgnoreCase) And k.Split("."c).Length > 2 Then lista.Add(k)
            Next
        End If
        Return lista
    End Function

    Private Sub TranslateButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TranslateButton.Click
        If SourceLanguage.Text = "" Or TargetLanguage.Text = "" Or SourceLanguage.Text = TargetLanguage.Text Then Exit Sub
        Traductor = New TraduceGoogle(SourceLanguage.Text, TargetLanguage.Text, TranslateButton, Progress, , CancelTranslation)
        Dim origen As String = "FORMULA." & SourceLanguage.Text & "."
        For Each k As String In ClavesFormula()
            If k.StartsWith(origen, StringComparison.OrdinalIgnoreCase) Then
                AgregoTextos(k, "FORMULA." & TargetLanguage.Text & "." & k.Substring(origen.Length))
            End If
        Next
        ' TraduceGoogle puts its own hidden browser beside this one.
        Traductor.EjecutoTraduccion(Browser)
    End Sub

    ''' <summary>
    ''' Queues the values of the key and of its subkeys, each for the same name under destino.
    ''' </summary>
    Private Sub AgregoTextos(ByVal origen As String, ByVal destino As String)
        Dim textos As Object = Registro.Leo_lista_valores(origen, False, False, True, False)
        If textos IsNot Nothing Then
            For Each t In textos
                ' Idiomas marks a text that is not translated yet with "¬".
                Traductor.addRegistro(destino, t.Nombre, Traductor.Translate(CStr(t.Valor).Replace("¬", "")))
            Next
        End If
        Dim claves As Object = Registro.Leo_lista_valores(origen, False, False, False, True)
        If claves IsNot Nothing Then
            For Each c As String In claves
                AgregoTextos(origen & "\" & c, destino & "\" & c)
            Next
        End If
    End Sub

    Private Sub Traductor_Traducido(ByVal resultados As Dictionary(Of String, String)) Handles Traductor.Traducido
        Traductor.ResuelvoRegistro()
        Traductor.EjecutoRegistro()
        Traductor.Finalizado()
    End Sub

    Private Sub CancelTranslation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelTranslation.Click
        Traductor.PararEjecucion()
    End Sub
End Class
End Namespace
