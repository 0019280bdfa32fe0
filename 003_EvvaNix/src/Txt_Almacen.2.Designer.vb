Partial Class Txt_Almacen
    Inherits System.Windows.Forms.Form

    Friend WithEvents PrimaryButton As System.Windows.Forms.Button
    Friend WithEvents PrimaryLabel As System.Windows.Forms.Label
    Friend WithEvents SecondaryButton As System.Windows.Forms.Button
    Friend WithEvents SecondaryLabel As System.Windows.Forms.Label
    Friend WithEvents HelpToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents IconList As System.Windows.Forms.ImageList
    Friend WithEvents OptionsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents ThirdButton As System.Windows.Forms.Button
    Friend WithEvents PropertiesPanel As EvteTro.Propiedades
    Friend WithEvents FirstCheckBox As EvteTro.CtlCheckBox
    Friend WithEvents SecondCheckBox As EvteTro.CtlCheckBox
    Friend WithEvents FirstTextBox As EvteTro.CasillaTexto
    Friend WithEvents ThirdCheckBox As EvteTro.CtlCheckBox
    Friend WithEvents FourthCheckBox As EvteTro.CtlCheckBox
    Friend WithEvents FifthCheckBox As EvteTro.CtlCheckBox
    Friend WithEvents SecondTextBox As EvteTro.CasillaTexto
    Friend WithEvents ColorSelector As EvteTro.SelColor
    Friend WithEvents SixthCheckBox As EvteTro.CtlCheckBox
    Friend WithEvents SeventhCheckBox As EvteTro.CtlCheckBox
    Friend WithEvents ThirdTextBox As EvteTro.CasillaTexto
    Friend WithEvents FourthTextBox As EvteTro.CasillaTexto
    Friend WithEvents OptionsPanel As EvteTro.PanelOpciones
    Friend WithEvents MessageLabel As EvteTro.LabelMensaje
    Friend WithEvents ThirdLabel As System.Windows.Forms.Label
    Friend WithEvents FourthLabel As System.Windows.Forms.Label
    Friend WithEvents FifthLabel As System.Windows.Forms.Label
    Friend WithEvents SixthLabel As System.Windows.Forms.Label
    Friend WithEvents StatusLabel As EvteTro.LabelMensaje
    Friend WithEvents SeventhLabel As System.Windows.Forms.Label
    Friend WithEvents FifthTextBox As EvteTro.CasillaTexto
    Friend WithEvents PropertyEditor As EvteTro.Propiedades
    Friend WithEvents FourthButton As System.Windows.Forms.Button
End Class
