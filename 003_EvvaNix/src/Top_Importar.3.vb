' Moves tabular settings between the registry and two item lists on the import form, and sets
' panel state from two option values. ActLV_REGEDIT_Table and ActLV_REGEDIT each take a flag: True
' reads the registry and rebuilds the list, False writes the list back. Both use the
' COMPLEMENTOS\REDES\RedesTPC key when no path is given. The first stores a three-column list as
' three comma-joined values, P1 to P3, one per column; the second stores each row as a numbered
' comma-joined value, and AddNewItems builds one row per value. ActLook only reads option values
' and toggles visibility and enablement.
Imports EvteTro

Partial Public Class Top_Importar
    Inherits Form

    ''' <summary>
    ''' Loads or saves the GetSecondaryProperties list under Ruta\ParamValor, where the eleven rows
    ''' are fields and the three subitems per row are the P1, P2 and P3 columns.
    ''' </summary>
    Private Sub ActLV_REGEDIT_Table(ByVal e As Boolean, Optional ByVal o As String = Nothing)
        Try
            Dim Ruta As String = IIf(o Is Nothing, "COMPLEMENTOS\REDES\RedesTPC", o)
            Dim Registro_param As New RegWin(True)
            If e Then
                Dim Contador As Integer = 0
                ' Each P value holds one column: field k of the split string becomes that column's
                ' subitem in row k. For example, with P1 = "a,b,c,…", "a" lands in the Ruta row
                ' and "b" in the propiedad row. Every string needs at least eleven fields (indexes
                ' 0 to 10); a shorter one throws IndexOutOfRangeException, and the empty Catch
                ' swallows it, leaving only the rows added so far.
                Dim Param1 = Registro_param.Leer_Valor(Ruta & "\" & "ParamValor", "P1", False, False).Split(",")
                Dim Param2 = Registro_param.Leer_Valor(Ruta & "\" & "ParamValor", "P2", False, False).Split(",")
                Dim Param3 = Registro_param.Leer_Valor(Ruta & "\" & "ParamValor", "P3", False, False).Split(",")
                ' mm fixes the column order P1, P2, P3; every loop below walks it once, so each
                ' row gets exactly three subitems in that order.
                Dim mm As New List(Of Object)
                mm.Add(Param1)
                mm.Add(Param2)
                mm.Add(Param3)
                With GetSecondaryProperties()
                    ' Clearing first keeps repeated loads from stacking duplicate rows.
                    .Items.Clear()


                    Dim V1 As Propiedades.CadaItem.CadaSubItem
                    Dim lvitem1 = .Items.add(GetLanguageSelector().msg(1, "Ruta"), "Ruta")
                    For Each Uno In mm
                        V1 = lvitem1.SubItems.add(Uno(0), Propiedades.CadaItem.CadaSubItem.TipoItem.Lista_de_Cursos, Propiedades.CadaItem.CadaSubItem.Origen.Interno, Nothing, False, Nothing, Nothing)
                    Next


                    lvitem1 = .Items.add(GetLanguageSelector().msg(2, "propiedad"), "propiedad")
                    For Each Dos In mm
                        ' Contador counts columns and is only used in this loop. The middle column
                        ' (P2) gets a button bound to the REGEDIT path that shows its stored field
                        ' 1. The first and third columns show a fixed "Ver claves" popup text
                        ' instead of their stored value.
                        If Contador = 1 Then
                            V1 = lvitem1.SubItems.add(Dos(1), Propiedades.CadaItem.CadaSubItem.TipoItem.Botone, Propiedades.CadaItem.CadaSubItem.Origen.Interno, Nothing, False, Nothing, Nothing)
                            With V1
                                ._ARK_LosDatos._ARK_LeerClaves = False
                                ._ARK_LosDatos._ARK_Origen = Propiedades.CadaItem.CadaSubItem.Origen.Interno
                                ._ARK_LosDatos._ARK_Path = "REGEDIT"
                            End With
                        Else
                            V1 = lvitem1.SubItems.add("Ver claves", Propiedades.CadaItem.CadaSubItem.TipoItem.Texto_BotonPopUp, Propiedades.CadaItem.CadaSubItem.Origen.Interno, Nothing, False, Nothing, Nothing)
                        End If
                        Contador = Contador + 1
                    Next

                    lvitem1 = .Items.add(GetLanguageSelector().msg(3, "Tipo"), "Tipo")
                    For Each Tres In mm
                        V1 = lvitem1.SubItems.add(Tres(2), Propiedades.CadaItem.CadaSubItem.TipoItem.Texto_Label, Propiedades.CadaItem.CadaSubItem.Origen.Interno, Nothing, False, Nothing, Nothing)
                    Next

                    lvitem1 = .Items.add(GetLanguageSelector().msg(4, "Dato"), "Dato")
                    For Each Cuatro In mm
                        V1 = lvitem1.SubItems.add(Cuatro(3), Propiedades.CadaItem.CadaSubItem.TipoItem.CajaTexto, Propiedades.CadaItem.CadaSubItem.Origen.Interno, Nothing, False, Nothing, Nothing)
                    Next

                    lvitem1 = .Items.add(GetLanguageSelector().msg(5, "item1"), "item1")
                    For Each Cinco In mm
                        V1 = lvitem1.SubItems.add(Cinco(4), Propiedades.CadaItem.CadaSubItem.TipoItem.Texto_Label, Propiedades.CadaItem.CadaSubItem.Origen.Interno, Nothing, False, Nothing, Nothing)
                    Next

                    lvitem1 = .Items.add(GetLanguageSelector().msg(6, "item2"), "item2")
                    For Each Seis In mm
                        V1 = lvitem1.SubItems.add(Seis(5), Propiedades.CadaItem.CadaSubItem.TipoItem.Texto_Label, Propiedades.CadaItem.CadaSubItem.Origen.Interno, Nothing, False, Nothing, Nothing)
                    Next

                    lvitem1 = .Items.add(GetLanguageSelector().msg(7, "item3"), "item3")
                    For Each Siete In mm
                        V1 = lvitem1.SubItems.add(Siete(6), Propiedades.CadaItem.CadaSubItem.TipoItem.Texto_Label, Propiedades.CadaItem.CadaSubItem.Origen.Interno, Nothing, False, Nothing, Nothing)
                    Next

                    lvitem1 = .Items.add(GetLanguageSelector().msg(8, "item4"), "item4")
                    For Each Ocho In mm
                        V1 = lvitem1.SubItems.add(Ocho(7), Propiedades.CadaItem.CadaSubItem.TipoItem.Texto_Label, Propiedades.CadaItem.CadaSubItem.Origen.Interno, Nothing, False, Nothing, Nothing)
                    Next

                    lvitem1 = .Items.add(GetLanguageSelector().msg(9, "codigo_inyectar"), "codigo_inyectar")
                    For Each Nueve In mm
                        ' Field 8 of every column becomes a button bound to REGEDIT\incrustacion,
                        ' unlike the single REGEDIT button in the propiedad row.
                        V1 = lvitem1.SubItems.add(Nueve(8), Propiedades.CadaItem.CadaSubItem.TipoItem.Botone, Propiedades.CadaItem.CadaSubItem.Origen.Interno, Nothing, False, Nothing, Nothing)
                        With V1
                            ._ARK_LosDatos._ARK_LeerClaves = False
                            ._ARK_LosDatos._ARK_Origen = Propiedades.CadaItem.CadaSubItem.Origen.Interno
                            ._ARK_LosDatos._ARK_Path = "REGEDIT\incrustacion"
                        End With
                    Next

                    lvitem1 = .Items.add(GetLanguageSelector().msg(10, "script_verificador"), "script_verificador")
                    For Each Diez In mm
                        V1 = lvitem1.SubItems.add(Diez(9), Propiedades.CadaItem.CadaSubItem.TipoItem.Texto_Label, Propiedades.CadaItem.CadaSubItem.Origen.Interno, Nothing, False, Nothing, Nothing)
                    Next

                    lvitem1 = .Items.add(GetLanguageSelector().msg(11, "script_creador"), "script_creador")
                    For Each Once In mm
                        V1 = lvitem1.SubItems.add(Once(10), Propiedades.CadaItem.CadaSubItem.TipoItem.Texto_Label, Propiedades.CadaItem.CadaSubItem.Origen.Interno, Nothing, False, Nothing, Nothing)
                    Next
                End With
            Else
                ' Saving transposes back. Row order becomes field order, and subitems 0, 1 and 2
                ' of each row are appended to the P1, P2 and P3 strings. Eleven rows therefore
                ' give eleven comma-joined fields per value, the shape the load branch splits.
                Dim Picker1 = ""
                Dim Picker2 = ""
                Dim Picker3 = ""
                For Each X As Propiedades.CadaItem In GetSecondaryProperties().Items
                    Picker1 = Picker1 & IIf(Not Picker1 = "", ",", "") & X.SubItems.Item(0).Text
                    Picker2 = Picker2 & IIf(Not Picker2 = "", ",", "") & X.SubItems.Item(1).Text
                    Picker3 = Picker3 & IIf(Not Picker3 = "", ",", "") & X.SubItems.Item(2).Text
                Next
                ' A failure in any of these three writes is swallowed by the empty Catch, so later
                ' values may stay unwritten without notice.
                Registro_param.Escribir_Valor(Ruta & "\" & "ParamValor", "P1", Picker1, False, False, True)

                Registro_param.Escribir_Valor(Ruta & "\" & "ParamValor", "P2", Picker2, False, False, True)
                Registro_param.Escribir_Valor(Ruta & "\" & "ParamValor", "P3", Picker3, False, False, True)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Loads or saves the GetPropertiesStore list under Ruta\Lista, with one registry value per row
    ''' holding six comma-joined fields.
    ''' </summary>
    Private Sub ActLV_REGEDIT(ByVal e As Boolean, Optional ByVal o As String = Nothing)
        Try
            Dim Ruta As String = IIf(o Is Nothing, "COMPLEMENTOS\REDES\RedesTPC", o)
            Dim Registro_param As New RegWin(True)
            If e Then
                GetPropertiesStore().Items.clear()
                ' Each returned element gives a value name, used as the row key and text, and its
                ' data string, which AddNewItems splits into the six subitems.
                Dim ListV = Registro_param.Leo_lista_valores(Ruta & "\" & "Lista", False, False, True, False)
                For Each Elemento In ListV
                    Dim name As String = Elemento.nombre
                    Dim Valor As String = Elemento.valor
                    AddNewItems(name, Valor)
                Next
            Else
                Dim Contador As Integer = 1
                ' The Lista values are cleared before rewriting so rows removed from the list do
                ' not survive. Values are then renamed 1, 2, 3… in list order, so names read
                ' earlier are not kept and a reload shows these numbers as row names.
                Registro_param.Borro_lista_claves(Ruta & "\" & "Lista", Nothing, False)
                For Each it As Propiedades.CadaItem In GetPropertiesStore().Items
                    Dim pp As String = CType(it.SubItems.Item(0), Propiedades.CadaItem.CadaSubItem).Text
                    pp = pp & "," & CType(it.SubItems.Item(1), Propiedades.CadaItem.CadaSubItem).Text
                    pp = pp & "," & CType(it.SubItems.Item(2), Propiedades.CadaItem.CadaSubItem).Text
                    pp = pp & "," & CType(it.SubItems.Item(3), Propiedades.CadaItem.CadaSubItem).Text
                    pp = pp & "," & CType(it.SubItems.Item(4), Propiedades.CadaItem.CadaSubItem).Text
                    ' The sixth field comes from _ARK_Valor of the editable text-box subitem
                    ' rather than from Text, which fits the CajaTexto that AddNewItems creates at
                    ' that position.
                    pp = pp & "," & it.SubItems(5)._ARK_Valor
                    Registro_param.Escribir_Valor(Ruta & "\" & "Lista", Contador, pp, False, False, True)
                    Contador = Contador + 1
                Next
            End If
        Catch ex As Exception
            ' Errors are shown only when saving. A load failure stops silently with the rows added
            ' so far; this includes a row with fewer than six fields, which throws inside
            ' AddNewItems.
            If Not e Then MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Adds one unprotected row keyed and labelled with Dato_1. Dato_2 must hold at least six
    ''' comma-separated fields, or the indexing throws. Fields 0 to 4 become read-only labels and
    ''' field 5 an editable text box; for example, "a,b,c,d,e,f" gives labels a to e and box f.
    ''' </summary>
    Private Sub AddNewItems(ByVal Dato_1 As String, ByVal Dato_2 As String)
        Dim Valores = Dato_2.Split(",")
        Dim lvitem1 = GetPropertiesStore().Items.add(Dato_1, Dato_1)
        lvitem1.Protegido = False
        lvitem1.SubItems.add(Valores(0), Propiedades.CadaItem.CadaSubItem.TipoItem.Texto_Label, Propiedades.CadaItem.CadaSubItem.Origen.Interno, Nothing, False, Nothing, Nothing)
        lvitem1.SubItems.add(Valores(1), Propiedades.CadaItem.CadaSubItem.TipoItem.Texto_Label, Propiedades.CadaItem.CadaSubItem.Origen.Interno, Nothing, False, Nothing, Nothing)
        lvitem1.SubItems.add(Valores(2), Propiedades.CadaItem.CadaSubItem.TipoItem.Texto_Label, Propiedades.CadaItem.CadaSubItem.Origen.Interno, Nothing, False, Nothing, Nothing)
        lvitem1.SubItems.add(Valores(3), Propiedades.CadaItem.CadaSubItem.TipoItem.Texto_Label, Propiedades.CadaItem.CadaSubItem.Origen.Interno, Nothing, False, Nothing, Nothing)
        lvitem1.SubItems.add(Valores(4), Propiedades.CadaItem.CadaSubItem.TipoItem.Texto_Label, Propiedades.CadaItem.CadaSubItem.Origen.Interno, Nothing, False, Nothing, Nothing)
        lvitem1.SubItems.add(Valores(5), Propiedades.CadaItem.CadaSubItem.TipoItem.CajaTexto, Propiedades.CadaItem.CadaSubItem.Origen.Interno, Nothing, False, Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' The content and bottom panels are shown when the septenary option value contains ON in any
    ''' letter case: "on" becomes "ON" and shows them, while "off" hides them. The list panel is
    ''' enabled only when the octonary option value contains a period.
    ''' </summary>
    Private Sub ActLook()
        GetContentPanel().Visible = GetSeptenaryOptionsPanel()._ARK_Valor.ToString().ToUpper().Contains("ON")
        GetBottomPanel().Visible = GetSeptenaryOptionsPanel()._ARK_Valor.ToString().ToUpper().Contains("ON")
        GetListPanel().Enabled = GetOctonaryOptionsPanel()._ARK_Valor.Contains(".")
    End Sub

End Class
