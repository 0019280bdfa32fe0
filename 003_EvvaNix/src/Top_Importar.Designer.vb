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

    Friend WithEvents BarraEstado1 As EvteTro.BarraEstado
    Friend WithEvents BandaSuperior1 As EvteTro.BandaSuperior
    Friend WithEvents ArchivoExcel As EvteTro.CasillaTexto
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Examinar As System.Windows.Forms.Button
    Friend WithEvents Separador As EvteTro.PanelOpciones
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents User1 As EvteTro.PanelOpciones
    Friend WithEvents User5 As EvteTro.PanelOpciones
    Friend WithEvents User4 As EvteTro.PanelOpciones
    Friend WithEvents User3 As EvteTro.PanelOpciones
    Friend WithEvents User2 As EvteTro.PanelOpciones
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LabelMensaje3 As EvteTro.LabelMensaje
    Friend WithEvents FormatoArchivo As EvteTro.PanelOpciones
    Friend WithEvents PanelFormatoUsuario As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents PanelFormatoFabricante As System.Windows.Forms.Panel
    Friend WithEvents LabelMensaje4 As EvteTro.LabelMensaje
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents PanelNumerar As System.Windows.Forms.Panel
    Friend WithEvents InterNumerar As EvteTro.CasillaTexto
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents IniNumerar As EvteTro.CasillaTexto
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelMensaje6 As EvteTro.LabelMensaje
    Friend WithEvents PuntosExistentes As EvteTro.PanelOpciones
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Quedibujar As EvteTro.PanelOpciones
    Friend WithEvents LabelMensaje5 As EvteTro.LabelMensaje
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Puntos3D As EvteTro.CtlCheckBox
    Friend WithEvents PuntosºColor As EvteTro.SelColor
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Puntosºsize As EvteTro.CasillaTexto
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PuntosºFormato As EvteTro.PanelFijoOpciones
    Friend WithEvents P2 As System.Windows.Forms.RadioButton
    Friend WithEvents P4 As System.Windows.Forms.RadioButton
    Friend WithEvents P3 As System.Windows.Forms.RadioButton
    Friend WithEvents P1 As System.Windows.Forms.RadioButton
    Friend WithEvents P36 As System.Windows.Forms.RadioButton
    Friend WithEvents P35 As System.Windows.Forms.RadioButton
    Friend WithEvents P34 As System.Windows.Forms.RadioButton
    Friend WithEvents P32 As System.Windows.Forms.RadioButton
    Friend WithEvents P33 As System.Windows.Forms.RadioButton
    Friend WithEvents P0 As System.Windows.Forms.RadioButton
    Friend WithEvents P100 As System.Windows.Forms.RadioButton
    Friend WithEvents P99 As System.Windows.Forms.RadioButton
    Friend WithEvents P98 As System.Windows.Forms.RadioButton
    Friend WithEvents P96 As System.Windows.Forms.RadioButton
    Friend WithEvents P97 As System.Windows.Forms.RadioButton
    Friend WithEvents P68 As System.Windows.Forms.RadioButton
    Friend WithEvents P67 As System.Windows.Forms.RadioButton
    Friend WithEvents P66 As System.Windows.Forms.RadioButton
    Friend WithEvents P64 As System.Windows.Forms.RadioButton
    Friend WithEvents P65 As System.Windows.Forms.RadioButton
    Friend WithEvents Simbolos As EvteTro.Propiedades
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Atributos As EvteTro.Propiedades
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LabelMensaje2 As EvteTro.LabelMensaje
    Friend WithEvents AtributosºPunto As EvteTro.CasillaTexto
    Friend WithEvents Atributosºcota As EvteTro.CasillaTexto
    Friend WithEvents Atributosºcodigo As EvteTro.CasillaTexto
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Precision As EvteTro.CasillaTexto
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Puntosºcapa As EvteTro.CasillaTexto
    Friend WithEvents Contenido As System.Windows.Forms.ListBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Zoom As EvteTro.CtlCheckBox
    Friend WithEvents LabelMensaje1 As EvteTro.LabelMensaje
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents CantidadLineas As EvteTro.CasillaTexto
    Friend WithEvents Idiomas1 As EvteTro.Idiomas
    Friend WithEvents Almacen1 As EvteTro.Almacen
    Friend WithEvents TabControl3 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Public BarraSuperior As EvteTro.BarraSuperior

End Class
