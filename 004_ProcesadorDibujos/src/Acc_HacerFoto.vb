' Dialog that keeps its panels' enabled state and its caption in step with the options chosen in
' TipoEspacio, TipoFoto, Destino and FiltroEspacios. The handlers for each of these controls, and
' for Load and Shown, call refrescar. refrescar recomputes everything from the current control
' values, so no state is kept between calls.
#Region "Imports"

Imports EvteTro

#End Region
Public Class Acc_HacerFoto

#Region "Constructor"

    Public Sub New()

        InitializeComponent()

        Me.Idiomas1.CaminoDialogo = ""

    End Sub

#End Region

#Region "Metodos"

    Public Sub refrescar()

        ' Enablement is a substring test on _ARK_Valor, so any value containing the option text
        ' counts.
        PanelEspacioPapel.Enabled = Me.TipoEspacio._ARK_Valor.Contains(":Modelos de Hacer Foto de Espacio/Papel")

        PanelFiltros.Enabled = Me.FiltroEspacios.Checked

        PanelDirectorio.Enabled = Me.Destino._ARK_Valor.Contains(":Directorios en disco")

        Me.Text = ":Hacer Foto"
        ' Suffixes accumulate, since this text is a prefix of the next two options; choosing the
        ' one ending in "llevándose espacios" yields ":Hacer Foto con estado elementos concretos".
        If Me.TipoFoto._ARK_Valor.Contains(":Con sesión de estado ,desvincular xrefs") Then Me.Text = Me.Text & " con estado"
        If Me.TipoFoto._ARK_Valor.Contains(":Con sesión de estado ,desvincular xrefs y renombrar dependencias") Then Me.Text = Me.Text & " con filtros"
        If Me.TipoFoto._ARK_Valor.Contains(":Con sesión de estado ,desvincular xrefs llevándose espacios") Then Me.Text = Me.Text & " elementos concretos"

        If Me.TipoEspacio._ARK_Valor.Contains(":Llevarse todos los espacios") Then Me.Text = Me.Text & " llevándose espacios"

        If Me.TipoEspacio._ARK_Valor.Contains(":No llevarse ningún espacio") Then Me.Text = Me.Text & " eliminando espacios"

        ' The filter name is appended last, after any space suffix, and only while the filter box
        ' is checked.
        If Me.FiltroEspacios.Checked Then Me.Text = Me.Text & " (" & Me.NombreFiltro.Text & ")"

    End Sub

#End Region

#Region "Eventos"

    Private Sub TipoEspacio_OpcionMarcada(ByVal opcion As String) Handles TipoEspacio.OpcionMarcada
        refrescar()
    End Sub

    Private Sub FiltroEspacios_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FiltroEspacios.CheckedChanged
        refrescar()
    End Sub

    Private Sub Destino_OpcionMarcada(ByVal opcion As String) Handles Destino.OpcionMarcada
        refrescar()
    End Sub

    Private Sub Acc_HacerFoto_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        refrescar()
    End Sub

    Private Sub Acc_HacerFoto_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        refrescar()
    End Sub

#End Region

End Class
