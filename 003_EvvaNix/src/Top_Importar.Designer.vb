<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Top_Importar
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents MainLabel As System.Windows.Forms.Label
    Friend WithEvents ActionButton As System.Windows.Forms.Button
    Friend WithEvents FormatGroup As System.Windows.Forms.GroupBox
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents SummaryLabel As System.Windows.Forms.Label
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents BottomPanel As System.Windows.Forms.Panel
    Friend WithEvents FileListBox As System.Windows.Forms.ListBox
    Friend WithEvents ListPanel As System.Windows.Forms.Panel
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents HintLabel As System.Windows.Forms.Label
    Friend WithEvents SettingsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents ActionGroup As System.Windows.Forms.GroupBox
    Friend WithEvents MainTabs2 As System.Windows.Forms.TabControl
    Friend WithEvents FirstTab As System.Windows.Forms.TabPage
    Friend WithEvents DetailsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents ContentList As System.Windows.Forms.ListBox
    Friend WithEvents LinesLabel As System.Windows.Forms.Label
    Friend WithEvents SecondTab As System.Windows.Forms.TabPage
    Friend WithEvents OptionsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents ToleranceLabel As System.Windows.Forms.Label
    Friend WithEvents LayerLabel As System.Windows.Forms.Label
    Friend WithEvents ThirdTab As System.Windows.Forms.TabPage
    Friend WithEvents TabControlMain As System.Windows.Forms.TabControl
    Friend WithEvents TabPageFirst As System.Windows.Forms.TabPage
    Friend WithEvents DetailGroup As System.Windows.Forms.GroupBox
    Friend WithEvents ScaleLabel As System.Windows.Forms.Label
    Friend WithEvents LabelStatus As System.Windows.Forms.Label
    Friend WithEvents LabelTitle As System.Windows.Forms.Label
    Friend WithEvents LabelHint As System.Windows.Forms.Label
    Friend WithEvents GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents TabPageSecond As System.Windows.Forms.TabPage
    Friend WithEvents LabelDescription As System.Windows.Forms.Label
    Friend WithEvents LabelFooter As System.Windows.Forms.Label
    Friend WithEvents ImportTab As System.Windows.Forms.TabPage
    Friend WithEvents ZoomGroup As System.Windows.Forms.GroupBox
    Friend WithEvents StoreControl As EvteTro.Almacen
    Friend WithEvents InputBox As EvteTro.CasillaTexto
    Friend WithEvents TertiaryOptionsPanel As EvteTro.PanelOpciones
    Friend WithEvents QuaternaryOptionsPanel As EvteTro.PanelOpciones
    Friend WithEvents QuinaryOptionsPanel As EvteTro.PanelOpciones
    Friend WithEvents SenaryOptionsPanel As EvteTro.PanelOpciones
    Friend WithEvents SecondaryOptionsPanel As EvteTro.PanelOpciones
    Friend WithEvents MessageLabel2 As EvteTro.LabelMensaje
    Friend WithEvents OptionsPanel As EvteTro.PanelOpciones
    Friend WithEvents SeptenaryOptionsPanel As EvteTro.PanelOpciones
    Friend WithEvents SecondaryMessageLabel As EvteTro.LabelMensaje
    Friend WithEvents PrecisionBox As EvteTro.CasillaTexto
    Friend WithEvents NonaryOptionsPanel As EvteTro.PanelOpciones
    Friend WithEvents FooterMessageLabel As EvteTro.LabelMensaje
    Friend WithEvents SecondaryInputBox As EvteTro.CasillaTexto
    Friend WithEvents PathInputBox As EvteTro.CasillaTexto
    Friend WithEvents TitleMessageLabel As EvteTro.LabelMensaje
    Friend WithEvents OctonaryOptionsPanel As EvteTro.PanelOpciones
    Friend WithEvents LayerPointsBox As EvteTro.CasillaTexto
    Friend WithEvents TextBoxInput As EvteTro.CasillaTexto
    Friend WithEvents OptionsPanel2 As EvteTro.PanelFijoOpciones
    Friend WithEvents RadioButtonOptionK As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonOptionL As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonOptionM As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonOptionN As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonOptionO As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonOptionP As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonOptionQ As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonOptionR As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonOptionS As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonOptionT As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonOptionE As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonOptionF As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonOptionG As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonOptionH As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonOptionI As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonOptionJ As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonOptionB As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonOptionC As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonOptionD As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonOptionA As System.Windows.Forms.RadioButton
    Friend WithEvents ColorSelector As EvteTro.SelColor
    Friend WithEvents CheckBoxEnable As EvteTro.CtlCheckBox
    Friend WithEvents SecondaryProperties As EvteTro.Propiedades
    Friend WithEvents MessageLabel3 As EvteTro.LabelMensaje
    ''' <summary>
    ''' The dialog handles this list's add and delete events, and the store's save and select
    ''' events, so these fields must stay WithEvents.
    ''' </summary>
    Friend WithEvents PropertiesStore As EvteTro.Propiedades
    Friend WithEvents ZoomCheck As EvteTro.CtlCheckBox
    Friend WithEvents MessageLabel As EvteTro.LabelMensaje
    Friend WithEvents StatusBar As EvteTro.BarraEstado
    Friend WithEvents TopBand As EvteTro.BandaSuperior
    Friend WithEvents LanguageSelector As EvteTro.Idiomas
    Friend WithEvents LineCountBox As EvteTro.CasillaTexto
    Friend WithEvents TextBoxSearch As EvteTro.CasillaTexto
    Friend WithEvents ElevationBox As EvteTro.CasillaTexto
    Friend WithEvents CodeBox As EvteTro.CasillaTexto
    Friend WithEvents MainTabs As System.Windows.Forms.TabControl
    Friend WithEvents SecondTab2 As System.Windows.Forms.TabPage
    Friend WithEvents LastTab As System.Windows.Forms.TabPage
    Public BarraSuperior As EvteTro.BarraSuperior

End Class
