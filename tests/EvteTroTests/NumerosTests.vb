Imports EvteTro.Utilidades

''' <summary>
''' The user's decimal separator is one for every program: alone, so that no other test reads it
''' while it is changed.
''' </summary>
<CollectionDefinition("Separador decimal", DisableParallelization:=True)>
Public Class SeparadorDecimal
End Class

<Collection("Separador decimal")>
Public Class NumerosTests
    <Fact>
    Public Sub ElSeparadorPuestoSeLeeDespuesYSeRepone()
        Dim num As New Numeros
        Dim original As String = num.DecimalSeparator
        Dim otro As String = If(original = ".", ",", ".")
        Try
            num.DecimalSeparator = otro
            Assert.Equal(otro, New Numeros().DecimalSeparator)
        Finally
            num.DecimalSeparator = original
        End Try
        Assert.Equal(original, New Numeros().DecimalSeparator)
    End Sub
End Class
