' Keeps the window title in step with the text-search options: each handled checkbox change or
' search-text change calls refrescar, which rebuilds the whole title from the current control
' values.
Imports EvteTro
Public Class Acc_BuscarTextos

	Public Sub New()
		' Llamada necesaria para el Diseñador.
		InitializeComponent()
		' Agregue cualquier inicialización después de la llamada a InitializeComponent().
		Idiomas1.CaminoDialogo = "AutoCADTool_AccBuscarTextos"
	End Sub

	Public Sub refrescar()
		' Set first, because the panel-dependent checks below read PanelNoBorrar.Enabled instead
		' of Borrar.
		PanelNoBorrar.Enabled = Not Borrar.Checked
		Me.Text = "Busqueda de Texto : " & TextoLocalizar.Text & " en :"
		' Each letter found in Entidades._ARK_Valor adds one entity kind; for example "ma" yields
		' ",textos,atributos de bloques".
		If Entidades._ARK_Valor.Contains("m") Then
			Me.Text = Me.Text & ",textos"
		End If
		If Entidades._ARK_Valor.Contains("t") Then
			Me.Text = Me.Text & ",cotas "
		End If
		If Entidades._ARK_Valor.Contains("a") Then
			Me.Text = Me.Text & ",atributos de bloques"
		End If
		If Entidades._ARK_Valor.Contains("e") Then
			Me.Text = Me.Text & ",atributos de extensión"
		End If

		' Panel options only count while Borrar is unchecked.
		If PanelNoBorrar.Enabled And CambiarTexto.Checked Then
			Me.Text = Me.Text & " resaltar con : " & NewTexto.Text & "  mm"
		End If
		If PanelNoBorrar.Enabled And Resaltar.Checked Then
			Me.Text = Me.Text & " . Cambiar Texto por : " & ResaltarºColor._ARK_Valor
		End If
		If Borrar.Checked Then
			Me.Text = Me.Text & " Borrar Texto"
		End If
	End Sub

	Private Sub ckBorrar_CheckedChanged(ByVal e As System.Object, ByVal o As System.EventArgs) Handles Borrar.CheckedChanged
		refrescar()
	End Sub

	Private Sub ckResalto_CheckedChanged(ByVal e As System.Object, ByVal o As System.EventArgs) Handles CambiarTexto.CheckedChanged
		refrescar()
	End Sub

	Private Sub TextoLocalizar_textChanged(ByVal e As System.Object, ByVal o As System.EventArgs) Handles Resaltar.CheckedChanged, TextoLocalizar.TextChanged
		refrescar()
	End Sub

End Class
