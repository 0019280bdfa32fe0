Imports EvteTro
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Tramas
    Inherits System.Windows.Forms.UserControl

    'Necesario para el diseñador de Windows Forms
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents so that any Sub with a Handles clause on these fields is attached
    ''' through them. Assigning another control to a field moves those handlers to the new control,
    ''' and assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents RotationLabel As System.Windows.Forms.Label
    Friend WithEvents Rotacion As EvteTro.CasillaTexto
    Friend WithEvents ScaleLabel As System.Windows.Forms.Label
    Friend WithEvents ScaleBox As EvteTro.CasillaTexto
    Friend WithEvents StartXBox As EvteTro.CasillaTexto
    Friend WithEvents StartPointLabel As System.Windows.Forms.Label
    Friend WithEvents PickStartPointMessage As EvteTro.LabelMensaje
    Friend WithEvents OptionTabs As System.Windows.Forms.TabControl
    Friend WithEvents TabDiseño As System.Windows.Forms.TabPage
    Friend WithEvents ZonesTab As System.Windows.Forms.TabPage
    Friend WithEvents EntitiesTab As System.Windows.Forms.TabPage
    Friend WithEvents MarcarPorPuntos As EvteTro.LabelMensaje
    Friend WithEvents MarkByContoursMessage As EvteTro.LabelMensaje
    Friend WithEvents MarkInteriorPointMessage As EvteTro.LabelMensaje
    Friend WithEvents MessageLabel As EvteTro.LabelMensaje
    Friend WithEvents RemoveEntitiesPanel As EvteTro.PanelOpciones
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents LayerLabel As System.Windows.Forms.Label
    Friend WithEvents ClassPanel As EvteTro.PanelOpciones
    Friend WithEvents FrameStore As EvteTro.Almacen
    Friend WithEvents PatternLabel As System.Windows.Forms.Label
    Friend WithEvents SpacingLabel As System.Windows.Forms.Label
    Friend WithEvents UndoMessage As EvteTro.LabelMensaje
    Friend WithEvents TakeShadedMessage As EvteTro.LabelMensaje
    Friend WithEvents RalladoDoble As EvteTro.CtlCheckBox
    Friend WithEvents OtherOptionsMessage As EvteTro.LabelMensaje
    Friend WithEvents LayerComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents HatchIcon As EvteTro.Icono
    Friend WithEvents DesignColorSelector As EvteTro.SelColor
    Friend WithEvents FeaturesPanel As System.Windows.Forms.Panel
    Friend WithEvents UserDesignPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents PreviewLabel As System.Windows.Forms.Label
    Friend WithEvents StartYBox As EvteTro.CasillaTexto
    Friend WithEvents Entidades As EvteTro.PanelOpciones
    Friend WithEvents RemoveAllMessage As EvteTro.LabelMensaje
    Friend WithEvents MarkAllMessage As EvteTro.LabelMensaje
    Friend WithEvents SelectionMessage As EvteTro.LabelMensaje
    Friend WithEvents ColorPicker As EvteTro.SelColor
    Friend WithEvents ColorPanel As System.Windows.Forms.Panel
    Friend WithEvents GradientsPanel As System.Windows.Forms.Panel
    Friend WithEvents GradientRotationBox As EvteTro.CasillaTexto
    Friend WithEvents GradientLabel As System.Windows.Forms.Label
    Friend WithEvents ColorsPanel As System.Windows.Forms.Panel
    Friend WithEvents Color2Label As System.Windows.Forms.Label
    Friend WithEvents GradientColor2Selector As EvteTro.SelColor
    Friend WithEvents Color1Label As System.Windows.Forms.Label
    Friend WithEvents GradientColor1Selector As EvteTro.SelColor
    Friend WithEvents TwoColorGradientCheckBox As EvteTro.CtlCheckBox
    Friend WithEvents GradientIcon As EvteTro.Icono
    Friend WithEvents CenteredGradientCheckBox As EvteTro.CtlCheckBox

    ' Para Tamaño y Posición del Dialog
    Private TopBar As BarraSuperior
    Private BottomBar As BarraSuperior

    ' Ruta a los recursos
    Private _resourcePath As String

    ' Para almacenar la elección del usuario
    Private _selectedIds As List(Of Autodesk.AutoCAD.DatabaseServices.ObjectId)

    ' Para almacenar el Hatch que generamos
    Private _currentHatch As Autodesk.AutoCAD.DatabaseServices.Hatch

    ' Estos valores me vienen muy bien para los FadeControls que cambian las características puntuales de la trama
    Private _scaleValue As Single
    Private _angleValue As Single

    ' Indica que estamos cambiando propiedades precargadas
    Private _isUpdating As Boolean

    Private Const NewLayerText As String = "Nueva capa..."

    ' Para ajustar el foco en MKPanel al pasar el cursor
    Private Declare Function SetFocus Lib "user32.DLL" Alias _
    "SetFocus" (ByVal p0 As IntPtr) As IntPtr

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even when disposing the component container
        ' throws, so the control itself is still released.
        Try
            ' When disposing is False the call comes from the finalizer, where other managed
            ' objects may already have been finalized, so the container is released only on an
            ' explicit Dispose. The Nothing check covers the case where no container was ever
            ' created.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
