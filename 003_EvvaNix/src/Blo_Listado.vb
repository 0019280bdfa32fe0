''' <summary>
''' Form that lets the user choose which stored listings to keep under the configuration path plus
''' "\Listado". Each stored value has the form "text;flag". PoblarListadoVistas reads them through
''' RegWin into ItemList, one checkable row per listing, when the form is shown and again whenever
''' UsedOnlyCheckBox changes. FilterButton and the select labels only change check marks. On
''' Aceptar, the stored list is erased and rebuilt from the checked rows alone.
''' </summary>
Public Class Blo_Listado
    Inherits System.Windows.Forms.Form
    Public BarraSuperior As EvteTro.BarraSuperior
    Private Configurador As String = ""

    Public Sub New()
        InitializeComponent()
        ' Dialog texts resolve against the same path used for the stored listings.
        Languages.CaminoDialogo = Me.Configurador
        BarraSuperior = New EvteTro.BarraSuperior(Me, Me.Configurador, EvteTro.BarraSuperior.tipoForm.normal, Nothing, True, True, Nothing)
    End Sub
    Private Sub PoblarListadoVistas(ByVal e As Object, ByVal o As System.EventArgs) Handles Me.Shown
        PoblarListadoVistas()
    End Sub
    Private Sub PoblarListadoVistas()
        Try
            Dim W32 As New EvteTro.RegWin(True)
            Dim tabla As Object = W32.Leo_lista_valores(Me.Configurador & "\Listado", False, False, True, False)
            With ItemList
                .Columns.Clear()
                .Items.clear()
                .CheckBoxes = True
                ' Column widths scale with the list width: 500 px gives cuantos 5, so the columns
                ' are 300, 50 and 50. CInt rounds halves to even, so 450 px gives 4.
                Dim cuantos As Integer = CInt(.Width / 100)
                .Columns.Add(Languages.msg(1, "Nombre del Listado"), cuantos * 60)
                .Columns.Add(Languages.msg(2, "Mostrar Plantas"), cuantos * 10)
                .Columns.Add(Languages.msg(3, "Mostrar Cambio de Planta"), cuantos * 10)
                If Not tabla Is Nothing Then
                    For Each fila As Object In tabla
                        Dim nombre As String = fila.clave()
                        Dim valor As String = fila.valor()

                        ' Defaults apply to values without ";", which then show as "Sin" and "No".
                        Dim cadena As String = "Sin"
                        Dim campo As String = "N"

                        If valor.Contains(";") Then
                            Dim nodos As Object = valor.Split(";")
                            cadena = nodos(0)
                            campo = nodos(1)
                        End If

                        ' With only-used ticked, rows whose text is "Sin" are skipped.
                        If (UsedOnlyCheckBox.Checked And cadena <> "Sin") Or Not UsedOnlyCheckBox.Checked Then
                            Dim linea As EvteTro.Propiedades.CadaItem = .Items.add(nombre, nombre)
                            campo = IIf(campo = "1", "Si", "No")
                            linea.SubItems.add(cadena, EvteTro.Propiedades.CadaItem.CadaSubItem.TipoItem.Lista_Valores, EvteTro.Propiedades.CadaItem.CadaSubItem.Origen.Objetos, Nothing, False, Nothing, Nothing)
                            linea.SubItems.add(campo, EvteTro.Propiedades.CadaItem.CadaSubItem.TipoItem.Lista_Valores, EvteTro.Propiedades.CadaItem.CadaSubItem.Origen.Objetos, Nothing, False, Nothing, Nothing)
                        End If
                    Next
                End If
            End With
        Catch ex As Exception
        End Try
    End Sub
    Private Sub FilterButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterButton.Click
        ' Matching is case-insensitive and unchecks every non-matching row. An empty filter checks
        ' all rows, because Contains("") is true.
        Dim Texto As String = FilterBox.Text.ToUpper
        For Each Fila As EvteTro.Propiedades.CadaItem In ItemList.Items
            Fila.Checked = False
            If Fila.Text.ToUpper.Contains(Texto) Then
                Fila.Checked = True
            End If
        Next
    End Sub
    Private Sub SelectOnLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectOnLabel.Click, SelectOffLabel.Click
        For Each Fila As EvteTro.Propiedades.CadaItem In ItemList.Items
            ' Only a label whose text equals this literal checks every row. Any other sender
            ' clears them all.
            If sender.Text.ToString.ToUpper = "SELECIONAR TODOS" Then
                Fila.Checked = True
            Else
                Fila.Checked = False
            End If
        Next
    End Sub
    Private Sub BarraSuperior_BotonPinchado(ByVal BotonPulsado As EvteTro.BarraSuperior.BotonMarcado) Handles StatusBar.BotonPinchado
        Me.BarraSuperior.CerrarVentana(BotonPulsado, False, "")
        Dim w32 As New EvteTro.RegWin(True)
        If BotonPulsado = EvteTro.BarraSuperior.BotonMarcado.Aceptar Then
            ' The stored list is deleted first, so unchecked rows disappear from storage. A row
            ' showing "Sin" and "No" is written back as "Sin;0".
            w32.Borro_lista_valores(Me.Configurador & "\Listado", False)
            For Each Listado As EvteTro.Propiedades.CadaItem In ItemList.Items
                If Listado.Checked Then
                    Dim valor As String = Listado.SubItems(0).Text & ";" & IIf(Listado.SubItems(1).Text = "Si", "1", "0")
                    w32.Escribir_Valor(Me.Configurador & "\Listado", Listado.Name, valor, False, False, True)
                End If
            Next
        End If
    End Sub
    Private Sub BloqueºAlineacion_cLICK(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptionsGroup.Enter

    End Sub
    Private Sub SoloUsados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsedOnlyCheckBox.CheckedChanged
        ' Clears and recreates every row from storage, so unsaved check changes are lost.
        PoblarListadoVistas()
    End Sub
End Class
