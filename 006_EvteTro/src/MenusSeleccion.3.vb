' Holds the child controls of a Windows Forms user control as fields, mixing standard controls
' with types from the EvteTro namespace. Each field is Friend WithEvents, so any method declared
' with a Handles clause naming one of these fields receives that control's events. The fields
' start as Nothing and hold controls only once code assigns them, so using one before then throws
' a NullReferenceException.
Partial Public Class MenusSeleccion
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Because of WithEvents, assigning a different control to one of these fields moves its
    ''' Handles-bound handlers from the old instance to the new one, and setting the field to
    ''' Nothing detaches them.
    ''' </summary>
    Friend WithEvents picEstiloTexto As System.Windows.Forms.PictureBox
    Friend WithEvents CasillaTextoHorCote As EvteTro.CasillaTexto
    Friend WithEvents label23 As System.Windows.Forms.Label
    Friend WithEvents LbEstiloTexto As System.Windows.Forms.Label
    Friend WithEvents label24 As System.Windows.Forms.Label
    Friend WithEvents label25 As System.Windows.Forms.Label
    Friend WithEvents label26 As System.Windows.Forms.Label
    Friend WithEvents label27 As System.Windows.Forms.Label
    Friend WithEvents gpOpcionesCrear3d As System.Windows.Forms.GroupBox
    Friend WithEvents selColSeleccion As EvteTro.SelColor
    Friend WithEvents BotonOcultoSeleccion As System.Windows.Forms.CheckBox
    Friend WithEvents TxCmb04 As EvteTro.LabelMensaje
    Friend WithEvents btBtCmb04 As EvteTro.BarraEstado
    Friend WithEvents TxCmb03 As EvteTro.LabelMensaje
    Friend WithEvents btBtCmb03 As EvteTro.BarraEstado
    Friend WithEvents TxCmb02 As EvteTro.LabelMensaje
    Friend WithEvents TxCmb01 As EvteTro.LabelMensaje
    Friend WithEvents btBtCmb02 As EvteTro.BarraEstado
    Friend WithEvents TxCmb08 As EvteTro.LabelMensaje
    Friend WithEvents btBtCmb01 As EvteTro.BarraEstado
    Friend WithEvents TxCmb07 As EvteTro.LabelMensaje
    Friend WithEvents TxCmb05 As EvteTro.LabelMensaje
    Friend WithEvents TxCmb06 As EvteTro.LabelMensaje
    Friend WithEvents TxCmb09 As EvteTro.LabelMensaje
    Friend WithEvents TxCmb10 As EvteTro.LabelMensaje
    Friend WithEvents btBtCmb01_2 As EvteTro.BarraEstado
    Friend WithEvents BottomSuperior As EvteTro.BandaSuperior
    Friend WithEvents TxCmb11 As EvteTro.LabelMensaje
    Friend WithEvents btBtCmb01_1 As EvteTro.BarraEstado
    Friend WithEvents TxCmb12 As EvteTro.LabelMensaje
    ''' <summary>
    ''' Friend access lets any code in the same assembly read or replace these controls, not just
    ''' this class.
    ''' </summary>
    Friend WithEvents seleccion As System.Windows.Forms.ListBox
    Friend WithEvents BottomSuperior1 As EvteTro.BandaSuperior
    Friend WithEvents BottomSuperior2 As EvteTro.BandaSuperior
    Friend WithEvents btBtCmb01_4 As EvteTro.BarraEstado
    Friend WithEvents Arquitectura As EvteTro.BandaSuperior
    Friend WithEvents Nombres As EvteTro.Propiedades
    Friend WithEvents CheckCasillas As EvteTro.Propiedades
    Friend WithEvents Comstr As System.Windows.Forms.ComboBox
    Friend WithEvents txtstr As System.Windows.Forms.TextBox
    Friend WithEvents picFuente As System.Windows.Forms.PictureBox
    Friend WithEvents Lbltooltip As System.Windows.Forms.Label
End Class
