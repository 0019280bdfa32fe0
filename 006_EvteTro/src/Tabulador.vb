' A TabControl that exposes two designer properties in the "_ZalmeTro" category. The multi-source
' flag is passed to a dialog helper on every set. The value property reads back the selected
' page's name, and when set it selects a page by key or, failing that, by index. Releasing the
' mouse over the control clears the flag.
Imports System.ComponentModel

Public Class Tabulador
    Inherits TabControl

    Private _VariasFuentes As Boolean = False
    Private _Valor As String = ""

    <DefaultValue(GetType(Boolean), _
        "Indica si el control tiene varias fuentes, es decir si esta mostrando datos de varias entidades"), _
        Category("_ZalmeTro")> _
    Public Property _ARK_Varias_Fuentes() As Boolean
        Get
            Return _VariasFuentes
        End Get
        Set(ByVal value As Boolean)
            Dim utils As New EvteTro.Utilidades.Dialogos
            ' The helper runs before the field is updated, so during this call the getter still
            ' returns the previous value.
            utils.CambioEstadoVariasFuentes(Me, value)
            _VariasFuentes = value
        End Set
    End Property

    <DefaultValue(GetType(String), ""), Category("_ZalmeTro"), _
Description("Opcion u opciones marcadas en la lista.")> _
    Public Property _ARK_Valor() As String
        Get
            Dim Retorno As String = _Valor
            Try
                ' With no pages SelectedTab is Nothing; the exception is caught and the getter
                ' returns _Valor.
                Retorno = Me.SelectedTab.Name
                If Retorno Is Nothing Then Retorno = _Valor
            Catch ex As Exception
                Debug.Print(ex.Message)
            End Try
            Return Retorno
        End Get
        Set(ByVal value As String)
            _Valor = value
            Try
                If Me.TabPages.ContainsKey(value) Then
                    Me.SelectedTab = Me.TabPages(value)
                Else
                    ' A text that is not a page key is converted to an index, so "2" selects the
                    ' third page. Non-numeric or out-of-range text throws, and the exception is
                    ' caught, leaving only _Valor changed.
                    Me.SelectedIndex = value
                End If
            Catch ex As Exception
                Debug.Print(ex.Message)
            End Try
        End Set
    End Property

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The flag is cleared through the property rather than the field, so the dialog helper also
    ''' sees the change.
    ''' </summary>
    Private Sub Tabulador_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        'Si estamos en varias fuentes quito el cambio de valor

        If _ARK_Varias_Fuentes Then _ARK_Varias_Fuentes = False

    End Sub
End Class
