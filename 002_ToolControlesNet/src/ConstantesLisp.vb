''' <summary>
''' Constants and settings that the LISP functions share: the interface parameters of Lim_Duplicados (AU_*) and the
''' registry key of the backup settings.
''' </summary>
Public Module ConstantesLisp
    ''' <summary>Parameter of the Lim_Duplicados dialog that chooses the interface; AU_SCI runs it without the dialog.</summary>
    Public Const AU_TIPOINTERFAZ As String = "TipoInterfaz"
    Public Const AU_SCI As String = "SCI"
    ''' <summary>The "all types" check box of Lim_Duplicados (value 1: every type is compared).</summary>
    Public Const AU_SELEC As String = "Todas"
    ''' <summary>The entity type list of Lim_Duplicados (class names, e.g. "Line,Circle").</summary>
    Public Const AU_TIPOSELECCION As String = "TipoEntidades"

    ''' <summary>Sets the registry keys the LISP functions read, once.</summary>
    Public Sub Inicializa_Constantes_Globales_Lisp()
        ' The backup timer reads its settings where the backup dialog (Form_CAD_Backup) keeps them.
        If mRegistro.worgroup_autocad Is Nothing Then mRegistro.worgroup_autocad = "Software\ProteccionFicheros\Varios"
    End Sub
End Module

''' <summary>Registry keys of the CAD tools.</summary>
Public Module mRegistro
    Public worgroup_autocad As String
End Module
