Option Explicit On

''' <summary>
''' The line-type counterpart of SelColor: it holds a line-type name in _ARK_Valor and asks for a
''' new one in MostrarVentanaTiposLinea.
''' </summary>
Public Class SelTipolinea
    Inherits UserControl

    Private varVALOR As String

    <System.ComponentModel.Category("_ZalmeTro"), System.ComponentModel.Description("Tipo de línea marcado.")> _
    Public Property _ARK_Valor() As String
        Get
            Return varVALOR
        End Get
        Set(dato As String)
            varVALOR = dato
            Text = dato
        End Set
    End Property

    ''' <summary>
    ''' Asks for the line-type name, starting from the current one. Cancelling or an empty answer
    ''' keeps the current value.
    ''' </summary>
    Public Sub MostrarVentanaTiposLinea()
        Dim respuesta As String = (New Utilidades.Mensajes).InputBox("Tipo de línea", "Tipos de línea", _ARK_Valor)
        If Not String.IsNullOrEmpty(respuesta) Then _ARK_Valor = respuesta
    End Sub

End Class
