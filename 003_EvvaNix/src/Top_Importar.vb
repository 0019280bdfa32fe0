Partial Public Class Top_Importar
    Inherits System.Windows.Forms.Form

    ' The controls the code reaches by role, as InitializeComponent builds them.
    Friend Function GetPropertiesStore() As EvteTro.Propiedades
        Return PropertiesStore
    End Function

    Friend Function GetSecondaryProperties() As EvteTro.Propiedades
        Return SecondaryProperties
    End Function

    Friend Function GetOptionsPanel() As EvteTro.PanelOpciones
        Return OptionsPanel
    End Function

    Friend Function GetSeptenaryOptionsPanel() As EvteTro.PanelOpciones
        Return SeptenaryOptionsPanel
    End Function

    Friend Function GetOctonaryOptionsPanel() As EvteTro.PanelOpciones
        Return OctonaryOptionsPanel
    End Function

    Friend Function GetContentList() As System.Windows.Forms.ListBox
        Return ContentList
    End Function

    Friend Function GetLanguageSelector() As EvteTro.Idiomas
        Return LanguageSelector
    End Function

    ' The "txtArchOrigen" box beside the browse button.
    Friend Function GetFileNameBox() As EvteTro.CasillaTexto
        Return InputBox
    End Function

    Friend Function GetLineCountBox() As EvteTro.CasillaTexto
        Return LineCountBox
    End Function

    Friend Function GetContentPanel() As System.Windows.Forms.Panel
        Return ContentPanel
    End Function

    Friend Function GetBottomPanel() As System.Windows.Forms.Panel
        Return BottomPanel
    End Function

    Friend Function GetListPanel() As System.Windows.Forms.Panel
        Return ListPanel
    End Function

    ''' <summary>
    ''' Adds an empty row to the keyed list: code Numero, description Nombre and the other five
    ''' fields blank, as ActLV_REGEDIT saves and reloads them.
    ''' </summary>
    Private Sub CargarNuevoCampo(ByVal Numero As String, ByVal Nombre As String)
        AddNewItems(Numero, Nombre & ",,,,,")
    End Sub

End Class
