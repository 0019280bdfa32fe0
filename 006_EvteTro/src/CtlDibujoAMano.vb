''' <summary>
''' Requires implementers to expose a read-write String property _ARK_Valor, and nests an enum with
''' Form = 0 and Container = 1.
''' </summary>
Public Interface CtlDibujoAMano


    Property _ARK_Valor() As String

    Enum eBackgroundImageSource
        Form = 0
        Container = 1
    End Enum

End Interface
