#Region "********á LIBRERIAS UTILIZADAS *****"
Imports System
Imports System.Drawing
Imports System.Collections.Generic
Imports System.Windows.Forms


#End Region
Public Class Acc_MedirSumar

#Region " DECLARACIÓN DE VARIABLES GLOBALES "


#End Region

    ''' <summary>
    ''' The list is filled at most once, but it is copied to the text field and the title is set on
    ''' every call.
    ''' </summary>
    Public Sub refrescar()
        Me.rellenaDatos()
        PasaranDatos()
        Me.Text = "Acumular longitudes"
    End Sub
   
    Private Sub Acc_MedirSumar_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.refrescar()
    End Sub

    Private Sub PasaranDatos()

        'pasando listview al campo txt
        If Me.Listado.Items.Count > 0 Then
            Dim resultado As String = ""

            For Each moi As EvteTro.Propiedades.CadaItem In Me.Listado.Items
                resultado &= "|" & moi.Name
                Dim subsita As ListViewItem.ListViewSubItem = moi.SubItems(0)
                resultado &= ";" & subsita.Text
                subsita = moi.SubItems(1)
                resultado &= ";" & subsita.Text
                subsita = moi.SubItems(2)
                resultado &= ";" & subsita.Text
            Next

            Me.TodosDatos.Text = resultado
        End If

    End Sub

    Private Sub rellenaDatos()

        Try
            ' Existing columns mean the list was already filled, so later refreshes add no
            ' duplicate rows.
            If Me.Listado.Columns.Count > 0 Then Exit Sub

            Dim camino As String = "_arkidata/COMUN/DORDANIX/"

            ' In each operation's list, index 1 and index 3 are image files under camino. Index 2
            ' is the plain-text cell, and indexes 4 and 5 are the texts of the two image cells.
            Dim ld As New Dictionary(Of String, List(Of String))
            Dim l, l2, l3, l4 As New List(Of String)

            With l
                .Add("SUMA")
                .Add("image_suma.jpg")
                .Add("")
                .Add("S")
                .Add("image_suma.jpg")
                .Add("'['MEDIDA']")
            End With
            ld.Add("SUMA", l)

            With l2
                .Add("RESTA")
                .Add("image_resta.jpg")
                .Add("")
                .Add("R")
                .Add("image_resta.jpg")
                .Add("'['MEDIDA']")
            End With
            ld.Add("RESTA", l2)

            With l3
                .Add("VECES")
                .Add("image_multi.jpg")
                .Add("")
                .Add("X")
                .Add("image_multi.jpg")
                .Add("'['MEDIDA']")
            End With
            ld.Add("VECES", l3)

            With l4
                .Add("DIVIDE")
                .Add("image_divide.jpg")
                .Add("")
                .Add("/")
                .Add("image_divide.jpg")
                .Add("'['MEDIDA']")
            End With
            ld.Add("DIVIDE", l4)


            With Me.Listado
                .Columns.Clear()

                ' Assigning the Double quotient to an Integer rounds half to even. A width of 450
                ' gives 4.5, which becomes 4, so the columns get widths 120, 120, 80 and 80.
                Dim col As Integer = .Width / 100

                .Columns.Add("Signo", col * 30, HorizontalAlignment.Left)
                .Columns.Add("Logo", col * 30, HorizontalAlignment.Left)
                .Columns.Add("Color", col * 20, HorizontalAlignment.Left)
                .Columns.Add("Elemento", col * 20, HorizontalAlignment.Left)


                .EliminarRegistro = False
                .CrearRegistro = False

                For Each cl As String In ld.Keys

                    Dim lllls As List(Of String) = ld(cl)

                    ' One row is added per dictionary key. Each row gets three subitems: an image,
                    ' a text cell and another image.
                    Dim items As EvteTro.Propiedades.CadaItem = .Items.add(lllls(0), cl)

                    Dim CadaSubItem As EvteTro.Propiedades.CadaItem.CadaSubItem = items.SubItems.add(lllls(4), EvteTro.Propiedades.CadaItem.CadaSubItem.TipoItem.Imagen, EvteTro.Propiedades.CadaItem.CadaSubItem.Origen.Directo)

                    With CadaSubItem
                        ._ARK_LosDatos._ARK_LeerClaves = False
                        ._ARK_LosDatos._ARK_Origen = EvteTro.Propiedades.CadaItem.CadaSubItem.Origen.Grafico
                        ._ARK_LosDatos._ARK_Path = camino & lllls(1)
                    End With

                    CadaSubItem = items.SubItems.add(lllls(2), EvteTro.Propiedades.CadaItem.CadaSubItem.TipoItem.Texto, EvteTro.Propiedades.CadaItem.CadaSubItem.Origen.Directo)

                    CadaSubItem = items.SubItems.add(lllls(5), EvteTro.Propiedades.CadaItem.CadaSubItem.TipoItem.Imagen, EvteTro.Propiedades.CadaItem.CadaSubItem.Origen.Grafico)

                    With CadaSubItem
                        ._ARK_LosDatos._ARK_LeerClaves = False
                        ._ARK_LosDatos._ARK_Origen = EvteTro.Propiedades.CadaItem.CadaSubItem.Origen.Grafico
                        ._ARK_LosDatos._ARK_Path = camino & lllls(3)
                    End With

                Next

            End With

        Catch ex As Exception
            ' An error while filling, such as a duplicate dictionary key, is only shown in a
            ' message box. The rest of refrescar still runs afterward.
            MsgBox("Error " & ex.Message)

        End Try

    End Sub

    Public Sub New()

        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me.Idiomas1.CaminoDialogo = "ARKIDATA/TOOLS/IN/MedidaSumar.xml"

    End Sub

End Class
