Option Explicit On

Imports System.Xml

''' <summary>
''' The symbol catalogue read from an XML file (ArbolVista and ListaVista with origin XML).
''' File format: ArchivoXML names the file, relative to the program folder, with or without the
''' ".xml" extension ("ProcesadorDibujos\Acciones" reads ProcesadorDibujos/Acciones.xml beside the
''' program). The file holds pages; each page lists its symbols in order:
'''   &lt;Simbolos&gt;
'''     &lt;Pagina nombre="Acciones"&gt;
'''       &lt;Simbolo arbol="Acc_Purgar" nombre="Acc_Purgar" /&gt;
'''     &lt;/Pagina&gt;
'''   &lt;/Simbolos&gt;
''' A symbol's RaizArbol is the name of its page, Arbol its "arbol" attribute (its key in the
''' page) and nombre the text shown. ArbolVista shows a page's symbols under the node whose key is
''' the page name, and looks for a symbol's children in the page named by the key it gives that
''' symbol's node.
''' </summary>
Public Class PagSimbolos

    Enum tipControl
        EstructuraArbol
    End Enum

    Public ArchivoXML As String
    Public TipoControl As tipControl
    Public NombrePagina As String
    ''' <summary>
    ''' Symbols of the page last read by ReadSimbolosPagina, by their order in the page.
    ''' </summary>
    Public SimbolosPagina As New SortedDictionary(Of Integer, Simbolo)
    ''' <summary>
    ''' Every symbol of the file, by page name and key ("Pagina\arbol").
    ''' </summary>
    Public TodosSimbolos As New Dictionary(Of String, Simbolo)

    Private mDocumento As XmlDocument

    ''' <summary>
    ''' Reads the file named by ArchivoXML. A missing file leaves the catalogue empty.
    ''' </summary>
    Public Sub ReadFromXML()
        mDocumento = Nothing
        TodosSimbolos = New Dictionary(Of String, Simbolo)
        Dim archivo As String = RutaArchivo()
        If archivo Is Nothing Then Exit Sub
        mDocumento = New XmlDocument
        mDocumento.Load(archivo)
        For Each pagina As XmlElement In mDocumento.SelectNodes("/Simbolos/Pagina")
            For Each elem As XmlElement In pagina.SelectNodes("Simbolo")
                Dim sim As Simbolo = LeoSimbolo(pagina, elem)
                TodosSimbolos(sim.RaizArbol & "\" & sim.Arbol) = sim
            Next
        Next
    End Sub

    ''' <summary>
    ''' Fills SimbolosPagina (a new dictionary each time) with the symbols of the page named pagina.
    ''' </summary>
    Public Sub ReadSimbolosPagina(ByVal pagina As String)
        SimbolosPagina = New SortedDictionary(Of Integer, Simbolo)
        If mDocumento Is Nothing OrElse pagina Is Nothing Then Exit Sub
        For Each pag As XmlElement In mDocumento.SelectNodes("/Simbolos/Pagina")
            If pag.GetAttribute("nombre") = pagina Then
                For Each elem As XmlElement In pag.SelectNodes("Simbolo")
                    SimbolosPagina.Add(SimbolosPagina.Count, LeoSimbolo(pag, elem))
                Next
            End If
        Next
    End Sub

    Private Shared Function LeoSimbolo(ByVal pagina As XmlElement, ByVal elem As XmlElement) As Simbolo
        Dim sim As New Simbolo(elem.GetAttribute("nombre"))
        sim.RaizArbol = pagina.GetAttribute("nombre")
        sim.Arbol = elem.GetAttribute("arbol")
        Return sim
    End Function

    Private Function RutaArchivo() As String
        If String.IsNullOrEmpty(ArchivoXML) Then Return Nothing
        Dim ruta As String = ArchivoXML.Replace("\"c, IO.Path.DirectorySeparatorChar)
        If Not IO.Path.IsPathRooted(ruta) Then ruta = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, ruta)
        If IO.File.Exists(ruta) Then Return ruta
        If IO.File.Exists(ruta & ".xml") Then Return ruta & ".xml"
        Return Nothing
    End Function

End Class
