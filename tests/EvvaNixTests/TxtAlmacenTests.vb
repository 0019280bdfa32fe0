Imports System.Reflection
Imports EvvaNix

''' <summary>
''' Txt_Almacen's list menu on its check lists (pro_Lista) and its editor list (PropertyEditor).
''' The form is built as far as its constructor goes (it stops after InitializeComponent, at the
''' blanked process name), so the menu works on the lists as the designer makes them.
''' </summary>
<Collection("Registro")>
Public Class TxtAlmacenTests
    Implements IDisposable

    Private ReadOnly frm As Txt_Almacen = CType(Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(Txt_Almacen)), Txt_Almacen)
    Private ReadOnly editor As EvteTro.Propiedades.CadaItem

    Public Sub New()
        Try
            GetType(Txt_Almacen).GetConstructor(Type.EmptyTypes).Invoke(frm, Nothing)
        Catch ex As TargetInvocationException When TypeOf ex.InnerException Is ArgumentException
        End Try
        frm.pro_Lista.Items.AddRange({"abc Def", "xyz"})
        frm.pro_Lista.SetItemChecked(0, True)
        editor = frm.PropertyEditor.Items.add("abc Def")
        editor.SubItems.add("abc Def")
        editor.Checked = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Clicks the menu item of that name over the list, as the right click leaves it in the menu's Tag.
    ''' </summary>
    Private Sub Elijo(ByVal lista As Control, ByVal nombre As String)
        frm.Menu_Seleccion.Tag = lista
        GetType(ToolStrip).GetMethod("OnItemClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(
            frm.Menu_Seleccion, {New ToolStripItemClickedEventArgs(New ToolStripMenuItem() With {.Name = nombre})})
    End Sub

    <Theory>
    <InlineData("LVMenuSeleccionar", True)>
    <InlineData("LVMenuDeseleccionar", False)>
    Public Sub SeleccionarMarcaYDeseleccionarDesmarcaTodo(ByVal opcion As String, ByVal marcado As Boolean)
        Elijo(frm.pro_Lista, opcion)
        Elijo(frm.PropertyEditor, opcion)
        Assert.Equal({marcado, marcado}, {frm.pro_Lista.GetItemChecked(0), frm.pro_Lista.GetItemChecked(1)})
        Assert.Equal(marcado, editor.Checked)
    End Sub

    <Theory>
    <InlineData("LVMenuMinuscula", "abc def")>
    <InlineData("LVMenuMayusculasPrimeraLetra", "ABC DEF")>
    <InlineData("LVMenuMayuscula", "Abc Def")>
    Public Sub CambiaLasMayusculasDeLosMarcados(ByVal opcion As String, ByVal esperado As String)
        Elijo(frm.pro_Lista, opcion)
        Elijo(frm.PropertyEditor, opcion)
        Assert.Equal({esperado, "xyz"}, frm.pro_Lista.Items.Cast(Of String)().ToArray())
        Assert.Equal(esperado, editor.SubItems(0).Text)
    End Sub
End Class
