' Nombres que las acciones usan y que no estaban en ninguna parte: caminos de traducción de sus
' Idiomas1 (que no se muestran, ver Accion), el título de Acc_PaqueteXREF y la carpeta inicial del
' buscador de Acc_SustituirBloque.

Public Module CaminosAcciones
    Public Const _ECM_PATH_ACCIONES As String = "SCRIPT/ACCIONES/"
    Public Const _PATH_CONFIGURAR_ACCIONES As String = "Acc_CambiarLtScale"
End Module

Public Class Acc_DialogoArgumentos
    Public Class sCadenaArgumentos
        Public Const sCalcularDialogo As String = "SCRIPT/ACCIONES/Acc_Purgar"
        Public Const sRecuperarDialogo As String = "SCRIPT/ACCIONES/Acc_Recover"
    End Class
End Class

Namespace HerramientasCAD
    Public Enum Recursos
        Win_Configurar_Dibujo_Catalogo
    End Enum

    ''' <summary>
    ''' Textos de la parte por su nombre de recurso (My.Resources); sin texto, el nombre.
    ''' </summary>
    Public Class RecursosIdiomas
        Public Shared Path As String = "SCRIPT/ACCIONES/Acc_PaqueteXREF"

        Public Shared Function GetMensaje(ByVal recurso As Recursos) As String
            Dim texto As String = My.Resources.ResourceManager.GetString(recurso.ToString())
            If texto Is Nothing Then texto = recurso.ToString()
            Return texto
        End Function
    End Class
End Namespace

Namespace Engine
    Public Class Rutas
        ''' <summary>
        ''' Sin programa CAD que dé su carpeta actual, la del programa (como hace Acc_Guion).
        ''' </summary>
        Friend Shared ReadOnly Property RutaActualCivil3d As Microsoft.VisualBasic.ApplicationServices.ApplicationBase
            Get
                Return My.Application
            End Get
        End Property
    End Class
End Namespace
