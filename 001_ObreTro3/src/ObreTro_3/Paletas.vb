' Builds per-language command palette files from the Windows registry: GeneroAllPaletas first
' loads command entries from the registry into an in-memory dictionary keyed by abbreviation, then
' regenerates the XML palette folder from that dictionary. The folder is emptied and rebuilt on
' each run, with one .xmcmd file per command group. The first command of a group creates the file
' skeleton, and each command then appends its own node block under the Text element. The
' dictionary is the only state shared between the read and write steps, so the read must finish
' before GeneroAllXML runs. Helper functions each build one XML fragment, mostly from fixed
' values, and return Nothing if building fails.
Imports EvteTro
Imports Xml = System.Xml

Namespace ObreTro_3

Public Class Paletas
    ''' <summary>
    ''' One registry command entry. GeneroAllXML and CreateMenuXML use Abreviatura, Descripcion,
    ''' Grupo and DescripcionCorta, where DescripcionCorta is the registry subkey name of the
    ''' command.
    ''' </summary>
    Public Structure Comando
        Public Abreviatura, Descripcion, Grupo, DescripcionCorta As String
        Public usos As Integer
        Public video, idWeb As String
    End Structure
    ''' <summary>
    ''' Commands keyed by Abreviatura, filled by LeoRegWinVirtual and read by GeneroAllXML. It is
    ''' never cleared, so repeated calls keep earlier entries and only add abbreviations not yet
    ''' present.
    ''' </summary>
    Private dicPaletas As Dictionary(Of String, Comando)
    Private rutascomandos As String = Nothing
    Private rutasalida As String = ""
    Private idioma As String
    Public Sub New(ByVal idioma As String)
        Me.idioma = idioma
        ' Registry branch per language; for example, idioma "español" gives ...\comandos\español\.
        ' Groups are its subkeys, and commands are subkeys of each group.
        rutascomandos = "HKEY_LOCAL_MACHINE\SOFTWARE\ObreTro\comandos\" & idioma & "\"
        dicPaletas = New Dictionary(Of String, Comando)
    End Sub

    ''' <summary>
    ''' Returns False when the registry read or GeneroAllXML throws; registry read errors also show a message.
    ''' </summary>
    Public Function GeneroAllPaletas() As Boolean
        Try
            If rutascomandos Is Nothing Then
                MsgBox("Es necesario indicar la ruta de la carpeta donde se encuentran los comandos", vbCritical)
                Return False
            Else
                ' LeoRegWinVirtual reports its own errors and then rethrows, so GeneroAllXML
                ' does not run after a failed read and the existing palettes are kept.
                LeoRegWinVirtual()
                GeneroAllXML()
            End If


        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function


    Private Sub LeoRegWinVirtual()
        'ARMO MIS PALETAS
        Try
            Dim rw As New EvteTro.RegWin(True) 'linea local path solo la van a manejar los administradores
            ' Contenido is late bound, and each item's Name is taken as a group subkey name.
            ' Nothing means no groups were found, which leaves the dictionary unchanged.
            Dim Contenido As Object = rw.Leo_lista_valores(rutascomandos, False, False, True, True)
            If Not Contenido Is Nothing Then
                For Each i In Contenido
                    Dim grupo As String = i.Name
                    Dim fuente As Object = rw.Leo_lista_valores(rutascomandos & "\" & grupo, False, False, True, True)
                    If Not fuente Is Nothing Then
                        For Each j In fuente
                            Dim row As String = j.Name
                            ' Each value is read from the command's own subkey, and the subkey
                            ' name itself becomes DescripcionCorta.
                            Dim Abreviatura As String = rw.Leer_Valor(rutascomandos & "\" & grupo & "\" & row, "Abreviatura", False, False)
                            Dim descripcion As String = rw.Leer_Valor(rutascomandos & "\" & grupo & "\" & row, "Descripcion", False, False)
                            Dim vid As String = rw.Leer_Valor(rutascomandos & "\" & grupo & "\" & row, "Video", False, False)
                            Dim idweb As String = rw.Leer_Valor(rutascomandos & "\" & grupo & "\" & row, "idWeb", False, False)
                            'debo generar las paletas
                            Dim comm As New Comando
                            comm.Abreviatura = Abreviatura
                            comm.Descripcion = descripcion
                            comm.DescripcionCorta = row
                            comm.video = vid
                            comm.Grupo = grupo
                            comm.idWeb = idweb
                            ' The first entry wins: a command whose Abreviatura already exists,
                            ' even in another group, is dropped. As a result, each abbreviation
                            ' ends up in exactly one palette.
                            If Not dicPaletas.ContainsKey(Abreviatura) Then
                                dicPaletas.Add(Abreviatura, comm)
                            End If
                        Next

                    End If
                Next
            End If
        Catch ex As Exception
            MsgBox("Error en la extracción de los comandos" & ex.Message)
            Throw
        End Try
    End Sub


    Private Sub GeneroAllXML()
        Dim rootpath As String
        Dim xmlDoc As New Xml.XmlDataDocument()
        Dim rw As New EvteTro.RegWin(True)


        ' The output root comes from the install Path value; for example, Path P and idioma
        ' "english" give P\Paletas\english.
        rootpath = rw.Leer_Valor("HKEY_LOCAL_MACHINE\SOFTWARE\ObreTro", "Path", False, False)
        rootpath = rootpath & "\Paletas\" & idioma

        Dim carpeta As IO.DirectoryInfo = My.Computer.FileSystem.GetDirectoryInfo(rootpath)
        If Not carpeta.Exists = True Then
            carpeta.Create()
        End If

        'primero borro las comunidades viejas si hubiera
        Dim Activities As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(rootpath)
        ' Every file directly in the language folder is deleted, whatever its extension. This
        ' makes palettes of groups no longer in the dictionary disappear, and the loop below
        ' starts with no palette files.
        For Each f As String In Activities
            Dim fI As IO.FileInfo = My.Computer.FileSystem.GetFileInfo(f)
            Dim a As String = fI.Name.Replace(".xmcmd", "")
            a = a.Replace(".xmcmw", "")
            If fI.Exists = True Then
                fI.Delete()
            End If
        Next
        'escribo apartir de aca cada xml
        Dim encon As New List(Of String)
        Dim cmd As Comando
        Dim grupo, clave, xmlFilePath, contextmenuname As String
        ' Commands sharing a Grupo go to the same file: group "Muros" maps to Comando-Muros.xmcmd,
        ' which is created by the first such command and appended to by the rest.
        For Each clave In dicPaletas.Keys
            cmd = dicPaletas(clave)
            grupo = cmd.Grupo
            clave = "Comando-" & grupo
            xmlFilePath = rootpath & "\" & clave & ".xmcmd"
            Dim defaultvalue As String = "comando"
            ' Only the exact string "español" keeps the Spanish word; every other language gets
            ' "Action".
            Select Case idioma
                Case "español"
                    defaultvalue = "comando"
                Case Else
                    defaultvalue = "Action"
            End Select


            ' No space is inserted: group "Muros" gives "Muroscomando ObreTro".
            contextmenuname = grupo & defaultvalue & " ObreTro"

            Dim codificacion As System.Text.Encoding = System.Text.Encoding.Default
            ' After the purge above, the file is missing for the first command of a group, so
            ' CheckFileXML fails and the skeleton is written. A file that exists but does not
            ' parse is also rewritten.
            If CheckFileXML(xmlFilePath) = False Then
                CreateFileXML(xmlFilePath, codificacion, contextmenuname)
            End If
            ' CreateFileXML's result is not checked here. If the skeleton could not be written,
            ' the load inside CreateMenuXML fails and this throw stops the whole run, leaving the
            ' palettes written so far on disk.
            If CreateMenuXML(xmlFilePath, codificacion, clave, cmd) = False Then
                Throw New Exception("No se pudo agregar el comando " & cmd.Abreviatura & " a la paleta " & xmlFilePath)
            End If
            If encon.Contains(xmlFilePath) = False Then
                encon.Add(xmlFilePath)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Creates an element named tipo, PropertyGroupNode by default, with a UniqueId attribute.
    ''' "Property" elements always get the same fixed id, while any other name gets "co-" plus a
    ''' fresh uppercase GUID plus the same fixed suffix, so those ids differ per call.
    ''' </summary>
    Private Function CreaNodo(ByVal x As Xml.XmlDataDocument, Optional ByVal tipo As String = Nothing) As Xml.XmlNode
        Try
            'creo el Propertygroupnode
            tipo = IIf(Not tipo Is Nothing, tipo, "PropertyGroupNode")
            Dim node As Xml.XmlNode
            node = x.CreateElement(tipo)
            Dim pr As Xml.XmlAttribute = x.CreateAttribute("UniqueId")

            If tipo = "Property" Then
                pr.Value = "co-01c31895-fbd1-4b00-b214-e78864d4f09d"
            Else
                pr.Value = "co-" & System.Guid.NewGuid.ToString.ToUpper & "-01c31895-fbd1-4b00-b214-e78864d4f09d"
            End If
            node.Attributes.Append(pr)
            Return node
        Catch ex As Exception
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Builds a Help element with fixed topic and subtopic attributes; its content does not depend
    ''' on the command.
    ''' </summary>
    Private Function RegHelp(ByVal x As Xml.XmlDataDocument) As Xml.XmlNode
        Try
            Dim helpN As Xml.XmlNode = x.CreateElement("Help")
            Dim a As Xml.XmlAttribute

            a = x.CreateAttribute("HelpTopic")
            a.Value = "C_Crear_Eliminar_Extremos_Muro_mdf"
            helpN.Attributes.Append(a)
            a = x.CreateAttribute("HelpSubTopic") 'puede que esto este mal
            a.Value = "C_Crear_Eliminar_Extremos_Muro_mdf_comandos"
            helpN.Attributes.Append(a)
            Return helpN
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Writes the palette skeleton, overwriting any existing file. The root ObreTroActivity holds a
    ''' PropertyGroupNode with a new id, ContentFirsts with the menu name and two Help elements,
    ''' Text with an idcmds Property, and empty ScreenCursor and PaletteController elements.
    ''' CreateMenuXML later appends command blocks under Text.
    ''' </summary>
    Private Function CreateFileXML(ByVal path As String, ByVal codificacion As System.Text.Encoding, ByVal menuname As String) As Boolean

        Dim x As New Xml.XmlDataDocument
        ' The writer is opened before the Try, so a failure to open the file propagates to the
        ' caller instead of returning False.
        Dim w As IO.StreamWriter = New IO.StreamWriter(path, False, codificacion)

        Dim writer As Xml.XmlWriter = Xml.XmlWriter.Create(w)
        Dim v As Xml.XmlAttribute
        Try

            Dim root As Xml.XmlNode = x.CreateElement("ObreTroActivity")
            x.AppendChild(root)
            'creo el Propertygroupnode
            Dim node As Xml.XmlNode = CreaNodo(x)
            x.DocumentElement.AppendChild(node)
            'creo el content firts
            Dim contentfirts As Xml.XmlNode = x.CreateElement("ContentFirsts")

            Dim nombre As Xml.XmlNode = x.CreateElement("Name")
            nombre.InnerText = menuname
            contentfirts.AppendChild(nombre)
            nombre = x.CreateElement("Help")
            contentfirts.AppendChild(nombre)
            nombre = RegHelp(x)
            contentfirts.AppendChild(nombre)
            x.DocumentElement.AppendChild(contentfirts)
            Dim text As Xml.XmlNode = x.CreateElement("Text")
            nombre = x.CreateElement("Property")
            v = x.CreateAttribute("Name")
            v.Value = "idcmds"
            nombre.Attributes.Append(v)
            text.AppendChild(nombre)
            x.DocumentElement.AppendChild(text)
            text = x.CreateElement("ScreenCursor")
            x.DocumentElement.AppendChild(text)
            Dim pc As Xml.XmlNode = x.CreateElement("PaletteController")
            x.DocumentElement.AppendChild(pc)

            ' Only the document content goes to the XmlWriter. Both writers are closed so the file
            ' is flushed before CreateMenuXML reloads it.
            x.WriteContentTo(writer)
            writer.Close()
            w.Close()
        Catch ex As Exception
            Return False
        End Try

        x = Nothing
        Return True
    End Function


    ''' <summary>
    ''' The outcome depends only on whether the file loads: any parse or IO error gives False, and a
    ''' loadable file gives True whether or not the selected nodes exist.
    ''' </summary>
    Private Function CheckFileXML(ByVal path As String) As Boolean
        Dim xmlDoc As Xml.XmlDocument
        Dim cont As Integer = 0
        Dim lista As Xml.XmlNodeList
        Try
            xmlDoc = New Xml.XmlDocument
            ' With no resolver, external entities and DTDs are not fetched during the load.
            xmlDoc.XmlResolver = Nothing
            xmlDoc.Load(path)
            lista = xmlDoc.SelectNodes("/ObreTroActivity/Text/PropertyGroupNode")
            If Not lista Is Nothing Then

                Return True
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Appends one command block under /ObreTroActivity/Text and saves the file in place. The block
    ''' is a PropertyGroupNode wrapping a nested id-bearing PropertyGroupNode, a CommandContent, an
    ''' empty VitalityMetric, ExternalCommandStartup "Local", a fixed-id Property and a
    ''' PaletteCommands section. Returns False on any exception; a file without Text shows a message
    ''' and still returns True.
    ''' </summary>
    Private Function CreateMenuXML(ByVal defaultpath As String, ByVal codificacion As System.Text.Encoding, ByVal aliasName As String, ByVal cmd As Comando)
        Try

            'aqui implemento la logica para determinar que ruta del xml
            Dim x As New Xml.XmlDataDocument
            x.XmlResolver = Nothing
            x.Load(defaultpath)
            Dim imagenes As String() = {"LeftImage", "TopSmallImage", "TopSmallSelectedImage", "TopLargeImage", "TopLargeSelectedImage", "LeftSmallImage", "LeftSmallSelectedImage", "LeftLargeImage", "LeftLargeSelectedImage"}
            Dim propagroup As Xml.XmlNode
            'lleno todos los datos del nodo menu
            Dim a As Xml.XmlAttribute
            propagroup = x.SelectSingleNode("/ObreTroActivity/Text")
            If Not propagroup Is Nothing Then
                'Creo el nodo padre del comando
                Dim XmlnodoPadre As Xml.XmlNode = x.CreateElement("PropertyGroupNode")
                Dim prope As Xml.XmlNode = CreaNodo(x)
                XmlnodoPadre.AppendChild(prope)

                Dim XmlNCommandContent As Xml.XmlNode = x.CreateElement("CommandContent")
                Dim XmlNprop As Xml.XmlNode
                XmlNprop = x.CreateElement("Name")
                ' Example: Abreviatura "MU" gives Help UniqueName "H_ComandoMU_cshap" here and
                ' CommandName "ComandoMU" below, while Name carries the registry subkey name.
                XmlNprop.InnerText = cmd.DescripcionCorta
                XmlNCommandContent.AppendChild(XmlNprop)
                XmlNprop = x.CreateElement("InvokeType")
                Dim XmlhlpNomComando As Xml.XmlNode = x.CreateElement("Help")
                a = x.CreateAttribute("Version")
                a.Value = "1"
                XmlhlpNomComando.Attributes.Append(a)
                a = x.CreateAttribute("Modo")
                a.Value = "0"
                XmlhlpNomComando.Attributes.Append(a)
                a = x.CreateAttribute("UniqueName")
                a.Value = "H_Comando" & cmd.Abreviatura & "_cshap"
                XmlhlpNomComando.Attributes.Append(a)
                XmlNprop.AppendChild(XmlhlpNomComando)

                XmlNCommandContent.AppendChild(XmlNprop)

                XmlNprop = x.CreateElement("DisplayText") 'Sin uso
                XmlNprop.InnerText = cmd.Descripcion
                XmlNCommandContent.AppendChild(XmlNprop)
                XmlNprop = LeoRegWindowsH(x)
                XmlNCommandContent.AppendChild(XmlNprop) 'role user

                XmlnodoPadre.AppendChild(XmlNCommandContent)
                XmlNprop = x.CreateElement("VitalityMetric") 'esto lo dejo vacio pendiente
                XmlnodoPadre.AppendChild(XmlNprop)
                XmlNprop = x.CreateElement("ExternalCommandStartup")
                XmlNprop.InnerText = "Local"
                XmlnodoPadre.AppendChild(XmlNprop)
                prope = CreaNodo(x, "Property")
                XmlnodoPadre.AppendChild(prope) 'si se repite el nodo del primer creador de nodo
                Dim XmlPaletas As Xml.XmlNode = x.CreateElement("PaletteCommands")
                XmlNprop = x.CreateElement("CommandGroup")
                Dim XmlCmdgroup As Xml.XmlNode
                Dim k As Xml.XmlAttribute
                'Doy formato a la paleta
                For Each s In imagenes
                    XmlCmdgroup = x.CreateElement(s)
                    Dim contenidoImagen As Xml.XmlNode = x.CreateElement("ImageContent")
                    Dim atributoData As Xml.XmlNode = x.CreateElement("Data")
                    k = x.CreateAttribute("Type")
                    k.Value = "Url"
                    atributoData.Attributes.Append(k)
                    contenidoImagen.AppendChild(atributoData)
                    XmlCmdgroup.AppendChild(contenidoImagen)
                    XmlNprop.AppendChild(XmlCmdgroup)
                Next
                XmlPaletas.AppendChild(XmlNprop)
                Dim XmlPaleta As Xml.XmlNode = x.CreateElement("Command")
                XmlNprop = x.CreateElement("CommandName")
                XmlNprop.InnerText = "Comando" & cmd.Abreviatura
                XmlPaleta.AppendChild(XmlNprop)
                XmlPaletas.AppendChild(XmlPaleta)
                XmlnodoPadre.AppendChild(XmlPaletas)

                propagroup.AppendChild(XmlnodoPadre)
                ' Saving after each command means a file grows by one block per command of its
                ' group.
                x.Save(defaultpath)
            Else
                MsgBox("error en las paletas 4")
            End If
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Builds the role element from fixed values only; no registry is read.
    ''' </summary>
    Private Function LeoRegWindowsH(ByVal doc As Xml.XmlDataDocument) As Xml.XmlNode 'empise por ponerle la palabra local
        Try
            Dim X As Xml.XmlNode = doc.CreateElement("IsRolesUserProfile")
            Dim a As Xml.XmlAttribute

            'creo el unquename
            a = doc.CreateAttribute("UniqueName")
            a.Value = "R_co-01c31895-fbd1-4b00-b214-e78864d4f09d"
            X.Attributes.Append(a)


            a = doc.CreateAttribute("VitalLevel")
            a.Value = "level3"
            X.Attributes.Append(a)

            Return X
        Catch ex As Exception
            Return Nothing
        End Try

    End Function

End Class
End Namespace
