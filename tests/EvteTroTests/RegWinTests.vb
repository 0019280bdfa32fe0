Imports EvteTro

Public Class RegWinTests
    Implements IDisposable

    Private Const Raiz As String = "EvteTroTests-RegWin"

    Public Sub Dispose() Implements IDisposable.Dispose
        Call (New RegWin(True)).Borro_lista_claves(Raiz, Nothing, False)
    End Sub

    <Fact>
    Public Sub EscribeListaCopiaYBorraClaves()
        Dim reg As New RegWin(True)
        reg.Escribir_Valor(Raiz & "\Lista", "Uno", "1", False, False, True)
        reg.Escribir_Valor(Raiz & "\Lista", "Dos", 2)
        reg.Creo_clave_registro(Raiz & "\Lista\Hija", True, False)

        ' Names match without regard to case, as on Windows.
        Assert.Equal("1", reg.Leer_Valor(Raiz & "\Lista", "UNO", False, False))
        Assert.Null(reg.Leer_Valor(Raiz & "\Lista", "Tres", False, False))

        ' Items are read late-bound by the callers, under their own names.
        Dim pares As New List(Of String)
        For Each elemento As Object In reg.Leo_lista_valores(Raiz & "\Lista", False, False, True, False)
            pares.Add(elemento.Nombre & "=" & elemento.Dato)
        Next
        pares.Sort()
        Assert.Equal(New String() {"Dos=2", "Uno=1"}, pares.ToArray())
        Dim claves() As String = reg.Leo_lista_valores(Raiz & "\Lista", False, False, False, True)
        Assert.Equal("HIJA", Assert.Single(claves).ToUpper)

        Assert.True(reg.Copiar_clave(Raiz & "\Lista", Raiz & "\Copia", False, True))
        Assert.Equal("2", reg.Leer_Valor(Raiz & "\Copia", "Dos", False, False))
        Assert.True(reg.Existe_clave(Raiz & "\Copia\Hija", False, False))

        Assert.Equal("2", reg.Borro_valor(Raiz & "\Copia", "Dos", False))
        reg.Borro_lista_valores(Raiz & "\Copia", False)
        Assert.Empty(reg.Leo_lista_valores(Raiz & "\Copia", False, False, False, False))
        Assert.True(reg.Existe_clave(Raiz & "\Copia\Hija", False, False))

        reg.Borro_lista_claves(Raiz & "\Lista", Nothing, False)
        Assert.False(reg.Existe_clave(Raiz & "\Lista", False, False))
        ' A missing key lists nothing, so callers can loop over it.
        Dim existe As Boolean = True
        Assert.Empty(reg.Leo_lista_valores(Raiz & "\Lista", False, existe, True, False))
        Assert.False(existe)
    End Sub
End Class
