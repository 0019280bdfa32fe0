Imports LibreriasExternas_2011

Public Class MyHardlockTests

    ' No hardware key here: the key check refuses and reports the missing driver.
    <Fact>
    Public Sub SinLlaveLaComprobacionNiega()
        Dim llave As New MyHardlock
        Assert.False(llave.isDriverInstalled())
        Assert.False(llave.CheckFromRegistroWindows("COMPUTER"))
        Assert.Equal("9898", llave.GetError())
        Assert.False(llave.CheckTodasVersiones(1, 2, 3, 4, 5, 6, 7, 8))
    End Sub

End Class
