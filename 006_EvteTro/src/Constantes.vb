''' <summary>
''' Registry key and value names that EvteTro's controls share.
''' </summary>
Module Constantes
    ''' <summary>Clave de registro de la ayuda (BotonesOkSalir).</summary>
    Public Const Ayring As String = "Ayuda"
    ''' <summary>Valor con la carpeta de instalación, bajo la que está Compilado\interfaz\ con la ayuda.</summary>
    Public Const Carpetaitaliana As String = "CarpetaInstalacion"
    ''' <summary>Valor con el tema de ayuda por defecto.</summary>
    Public Const TemaAyuda As String = "TemaAyuda"
    ''' <summary>Clave de registro con el árbol de capítulos de medición (CapitulosMedicion).</summary>
    Public Const UltraMap_Tag_MedicionCapitulos As String = "MedicionCapitulos"
    ''' <summary>Separador que sigue a la clave de capítulos en la ruta de cada capítulo: se quita con ella.</summary>
    Public Const codigo_Borrar As String = "\"
    ''' <summary>Valores del tamaño de las vistas (Tama_oVistas): área, largo y límites del deslizador.</summary>
    Public Const REG_TAMArea As String = "Area"
    Public Const REG_TAMlargo As String = "Largo"
    Public Const REG_TAMminVis As String = "MinimoVista"
    Public Const REG_TAMmaxVis As String = "MaximoVista"
End Module
