Imports EvteTro

''' <summary>
''' The dialog frame: a form with a status bar whose buttons go to BarraSuperior.CerrarVentana,
''' as every dialog of the parts is built.
''' </summary>
Public Class BarraSuperiorTests
    Implements IDisposable

    Private Const Camino As String = "EvteTroTests-BarraSuperior\Dialogo"

    Private Class Dialogo
        Inherits Form
        Public Barra As BarraSuperior
        Public WithEvents Estado As New BarraEstado
        Public Marco As New Panel
        Public Altura As New TextBox
        Public Recortar As New CheckBox
        Public Muestra As New CtlBase
        Public Variables As New ListBox

        Public Sub New()
            Altura.Name = "Altura"
            Altura.Text = "1"
            Recortar.Name = "Recortar"
            Muestra.Name = "Muestra"
            Muestra._ARK_Valor = "1"
            Variables.Name = "Variables"
            Variables.SelectionMode = SelectionMode.MultiSimple
            Variables.Items.AddRange(New Object() {"A", "B"})
            Marco.Controls.AddRange(New Control() {Altura, Recortar, Muestra, Variables})
            Controls.Add(Marco)
            Controls.Add(Estado)
            Barra = New BarraSuperior(Me, Camino, BarraSuperior.tipoForm.Normal, Nothing, True, True, Nothing)
        End Sub

        Private Sub Estado_BotonPinchado(ByVal e As BarraSuperior.BotonMarcado) Handles Estado.BotonPinchado
            Barra.CerrarVentana(e, False, "")
        End Sub
    End Class

    ''' <summary>
    ''' Fills the dialog once it shows and presses a button of its status bar. A timer closes it
    ''' if the button does not.
    ''' </summary>
    Private Shared Function Muestro(ByVal f As Dialogo, ByVal boton As String) As DialogResult
        Dim reloj As New Timer With {.Interval = 10000}
        AddHandler reloj.Tick, Sub() f.Close()
        AddHandler f.Shown, Sub()
                                reloj.Start()
                                f.Altura.Text = "7.5"
                                f.Recortar.Checked = True
                                f.Muestra._ARK_Valor = "25"
                                f.Variables.SetSelected(1, True)
                                f.Variables.SetSelected(f.Variables.Items.Add("C"), True)
                                For Each c As Control In f.Estado.Controls
                                    If TypeOf c Is ToolStrip Then CType(c, ToolStrip).Items(boton).PerformClick()
                                Next
                            End Sub
        Dim resultado As DialogResult = f.ShowDialog()
        reloj.Dispose()
        Return resultado
    End Function

    Public Sub New()
        Call (New RegWin(True)).Borro_lista_claves(Camino, Nothing, False)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Call (New RegWin(True)).Borro_lista_claves("EvteTroTests-BarraSuperior", Nothing, False)
    End Sub

    <Fact>
    Public Sub OkGuardaLosValoresYOtroDialogoLosMuestra()
        Using f As New Dialogo
            Assert.Equal(DialogResult.OK, Muestro(f, "Aceptar"))
            Assert.Equal(BarraSuperior.BotonMarcado.Ok, f.Barra.ElUltimoBotonMarcado)
        End Using
        Using g As New Dialogo
            Assert.Equal("7.5", g.Altura.Text)
            Assert.True(g.Recortar.Checked)
            Assert.Equal("25", g.Muestra._ARK_Valor)
            ' An entry the user had added comes back with the selection.
            Assert.Equal(New Object() {"B", "C"}, g.Variables.SelectedItems.Cast(Of Object).ToArray())
            ' What a caller reads before showing the dialog.
            Assert.Equal("7.5", g.Barra.GetParametro("Altura"))
        End Using
    End Sub

    <Fact>
    Public Sub CancelarNoGuardaNada()
        Using f As New Dialogo
            Assert.Equal(DialogResult.Cancel, Muestro(f, "Cancelar"))
            Assert.Equal(BarraSuperior.BotonMarcado.Cancelar, f.Barra.ElUltimoBotonMarcado)
        End Using
        Using g As New Dialogo
            Assert.Equal("1", g.Altura.Text)
            Assert.False(g.Recortar.Checked)
            Assert.Equal("1", g.Muestra._ARK_Valor)
            Assert.Equal(2, g.Variables.Items.Count)
        End Using
    End Sub
End Class
