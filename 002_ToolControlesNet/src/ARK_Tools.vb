Namespace Global.ARK_Tools
    ''' <summary>Values of the clean-up dialogs (Lim_Duplicados).</summary>
    Public Module [Const]
        ''' <summary>The action (Accion) that takes the duplicates to a layer, so it needs the layer panel.</summary>
        Public Const recursoCad_LimpiezaDatos_053 As String = "Capa"
        ''' <summary>Registry key of the Lim_Duplicados dialog (its values and parameters).</summary>
        Public Const recursoCad_LimpiezaDatos_054 As String = "Software\CALDATO_Soft\LimpiezaDatos\Duplicados"
    End Module
End Namespace
