' Declares the child controls of a Windows Forms user control: a tab control with tab pages,
' panels, list boxes, two property editors, list and tree views, picture boxes, a label, OK and
' Cancel buttons and an image list. Every field is Friend WithEvents, so code anywhere in the
' assembly can reach these controls, and methods of this class with Handles clauses on these names
' receive their events.
Partial Public Class MenusSeleccion
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Because the fields are WithEvents, assigning a new instance to any of them moves
    ''' Handles-bound handlers from the old object to the new one, and assigning Nothing detaches
    ''' them.
    ''' </summary>
    Friend WithEvents CambiarTamaño As System.Windows.Forms.PictureBox
    Friend WithEvents gbZonaHerramientas As System.Windows.Forms.GroupBox
    Friend WithEvents chkTodas As System.Windows.Forms.CheckBox
    Friend WithEvents grpCapas As System.Windows.Forms.GroupBox
    Friend WithEvents chkColor As System.Windows.Forms.CheckBox
    Friend WithEvents picColor As System.Windows.Forms.PictureBox
    Friend WithEvents tbMenuPrincipal As System.Windows.Forms.TabPage
    Friend WithEvents pnMenu As System.Windows.Forms.Panel
    ''' <summary>
    ''' Both this field and the next hold the same Propiedades type, as two separate instances.
    ''' </summary>
    Friend WithEvents UCProperties As EvteTro.Propiedades
    Friend WithEvents UCPropiedades As EvteTro.Propiedades
    Friend WithEvents pnPropiedades As System.Windows.Forms.Panel
    Friend WithEvents Tabs As System.Windows.Forms.TabControl
    Friend WithEvents tbHerramientas As System.Windows.Forms.TabPage
    Friend WithEvents tbCapas As System.Windows.Forms.TabPage
    Friend WithEvents picEmpezar As System.Windows.Forms.PictureBox
    Friend WithEvents picAyuda As System.Windows.Forms.PictureBox
    Friend WithEvents picAtras As System.Windows.Forms.PictureBox
    Friend WithEvents picAdelante As System.Windows.Forms.PictureBox
    Friend WithEvents picCerrar As System.Windows.Forms.PictureBox
    Friend WithEvents lblRutaMenu As System.Windows.Forms.Label
    ''' <summary>
    ''' The field shares its name with its type, so the type is written with its EvteTro prefix.
    ''' </summary>
    Friend WithEvents CasillaTexto As EvteTro.CasillaTexto
    Friend WithEvents lbMenus As System.Windows.Forms.ListBox
    Friend WithEvents TabMenus As System.Windows.Forms.TabPage
    Friend WithEvents pnSeleccion As System.Windows.Forms.Panel
    Friend WithEvents splSeleccion As System.Windows.Forms.SplitContainer
    ''' <summary>
    ''' The field names match EvteTro.ListaVista and EvteTro.ArbolVista, so types need full paths.
    ''' </summary>
    Friend WithEvents ListaVista As EvteTro.ListaVista.ListaVista
    Friend WithEvents ArbolVista As EvteTro.ArbolVista.ArbolVista
    Friend WithEvents OKbtn As System.Windows.Forms.Button
    Friend WithEvents CancelBtn As System.Windows.Forms.Button
    Friend WithEvents ImageList As System.Windows.Forms.ImageList
    Friend WithEvents TbBusquedaAvanzada As System.Windows.Forms.TabPage
    Friend WithEvents PnBusquedaAvanzada As System.Windows.Forms.Panel
    Friend WithEvents lbBusquedaAvanzada As System.Windows.Forms.ListBox

End Class
