Partial Public Class Top_Importar
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Friend WithEvents points3DCheckBox As EvteTro.CtlCheckBox
    Friend WithEvents pointColorSelector As EvteTro.SelColor
    Friend WithEvents pointSizeBox As EvteTro.CasillaTexto
    Friend WithEvents pointFormatPanel As EvteTro.PanelFijoOpciones
    Friend WithEvents radioP2 As System.Windows.Forms.RadioButton
    Friend WithEvents radioP4 As System.Windows.Forms.RadioButton
    Friend WithEvents radioP3 As System.Windows.Forms.RadioButton
    Friend WithEvents radioP1 As System.Windows.Forms.RadioButton
    Friend WithEvents radioP36 As System.Windows.Forms.RadioButton
    Friend WithEvents radioP35 As System.Windows.Forms.RadioButton
    Friend WithEvents radioP34 As System.Windows.Forms.RadioButton
    Friend WithEvents radioP32 As System.Windows.Forms.RadioButton
    Friend WithEvents radioP33 As System.Windows.Forms.RadioButton
    Friend WithEvents radioP0 As System.Windows.Forms.RadioButton
    Friend WithEvents radioP100 As System.Windows.Forms.RadioButton
    Friend WithEvents radioP99 As System.Windows.Forms.RadioButton
    Friend WithEvents radioP98 As System.Windows.Forms.RadioButton
    Friend WithEvents radioP96 As System.Windows.Forms.RadioButton
    Friend WithEvents radioP97 As System.Windows.Forms.RadioButton
    Friend WithEvents radioP68 As System.Windows.Forms.RadioButton
    Friend WithEvents radioP67 As System.Windows.Forms.RadioButton
    Friend WithEvents radioP66 As System.Windows.Forms.RadioButton
    Friend WithEvents radioP64 As System.Windows.Forms.RadioButton
    Friend WithEvents radioP65 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' The dialog handles this list's add and delete events, and those of attributesProperties, so
    ''' both fields must stay WithEvents.
    ''' </summary>
    Friend WithEvents symbolsProperties As EvteTro.Propiedades
    Friend WithEvents attributesProperties As EvteTro.Propiedades
    Friend WithEvents messageLabel2 As EvteTro.LabelMensaje
    Friend WithEvents attributesPointBox As EvteTro.CasillaTexto
#End Region

End Class
