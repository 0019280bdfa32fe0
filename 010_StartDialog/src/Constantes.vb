''' <summary>
''' Claves de registro e idioma de StartDialog.
''' </summary>
Module Constantes
    ''' <summary>Grupo de registro de StartDialog (ToolTipAcad lee aquí ControlTooltip).</summary>
    Public Const Nombre_Grp_Reg As String = "StartDialog"
    ''' <summary>Clave de idioma de los mensajes de ARClass.</summary>
    Public Const arKIdiomas As String = "StartDialog"
End Module
