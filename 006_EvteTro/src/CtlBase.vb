' Control that holds one string, _ARK_Valor, shown in the designer under _ZalmeTro; it starts
' empty and has no other behaviour.
Imports System.ComponentModel

Public Class CtlBase
    Inherits Control

#Region "Propiedades"


    <DefaultValue(GetType(String), ""), Category("_ZalmeTro")>
    Public Property _ARK_Valor As String
        Get
            Return mValor
        End Get
        Set(value As String)
            mValor = value
        End Set
    End Property


#End Region

    Private mValor As String = ""
    Public Sub New()

    End Sub

End Class
