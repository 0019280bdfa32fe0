' Stand-in for the DWG thumbnail ActiveX control (AxDWGTHUMBNAILLib.AxDwgThumbnail) that Icono
' (006 EvteTro) uses to preview drawings. ActiveX does not exist here and the preview stored in a
' drawing file is not read: Picture is a blank thumbnail of the control's size.

Namespace AxDWGTHUMBNAILLib
    Public Class AxDwgThumbnail
        Inherits Control

        ''' <summary>The drawing whose thumbnail is shown.</summary>
        Public Property DwgFileName As String

        ''' <summary>When set, the thumbnail is not enlarged beyond its own size.</summary>
        Public Property NoMagnify As Boolean

        ''' <summary>The thumbnail: a blank white image of the control's size.</summary>
        Public ReadOnly Property Picture As Image
            Get
                Dim imagen As New Bitmap(Math.Max(1, Width), Math.Max(1, Height))
                Using g As Graphics = Graphics.FromImage(imagen)
                    g.Clear(Color.White)
                End Using
                Return imagen
            End Get
        End Property
    End Class
End Namespace
