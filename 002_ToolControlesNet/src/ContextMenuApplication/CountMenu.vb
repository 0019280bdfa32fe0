' Adds a context menu for 3D solids when the extension loads and removes it when it unloads.
' Attach builds the menu items and registers one extension for the Solid3d class; Detach removes
' that same instance, so Attach must run first. All four clickable items share one click handler,
' which tells them apart by reference and sends the matching command to the active document.
' Before each display, the Popup handler stores the cursor's world point and shows the items only
' when the preselected set holds a solid with XData under "CGS_SOLIDCOMP".
#If NCadVersion Then
Imports EvteTro.My.Resources
Imports EvteTro
Imports Bricscad.ApplicationServices
Imports Bricscad.EditorInput
Imports Teigha.DatabaseServices
Imports Teigha.Geometry
Imports Teigha.Runtime
#Else
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.Runtime
Imports Autodesk.AutoCAD.EditorInput
Imports Autodesk.AutoCAD.Geometry
Imports EvteTro
Imports EvteTro.My.Resources
#End If

Imports Autodesk.AutoCAD.Windows
Imports System.Drawing

Namespace ContextMenuApplication

Public Class ContextMenu
    Implements IExtensionApplication
    ''' <summary>
    ''' The host calls this when the assembly loads; until then no menu is registered.
    ''' </summary>
    Public Sub Initialize() Implements IExtensionApplication.Initialize
        CountMenu.Attach()
    End Sub
    Public Sub Terminate() Implements IExtensionApplication.Terminate
        ' The host calls this at unload; it removes the extension instance that Attach created.
        CountMenu.Detach()
    End Sub
End Class

Public Class CountMenu
    Shared msg As New Idiomas
    ''' <summary>
    ''' Shared so that Detach can pass the same instance to the removal call that was passed when it
    ''' was added.
    ''' </summary>
    Shared menuExt As ContextMenuExtension
    ''' <summary>
    ''' Six slots: 0 and 5 hold separator items that are never added to the menu. Slots 1 to 4 are
    ''' the entries item_click compares against by reference.
    ''' </summary>
    Shared item_menu() As MenuItem
    ''' <summary>
    ''' The world point under the cursor, rewritten each time the menu pops up.
    ''' </summary>
    Shared pntMenu As Point3d

    Public Shared Sub Attach()
        Try
            msg.FuerzoClaveIdioma("Tool-ControlesNet", Nothing)
            menuExt = New ContextMenuExtension
            ' Popup fires before every display, so visibility can be decided from the current
            ' selection.
            AddHandler menuExt.Popup, AddressOf menuExt_Popup

            'Create menu items with corresponding eventhandlers
            ReDim item_menu(5)
            item_menu(0) = New MenuItem("-")
            item_menu(1) = New MenuItem("Solid " & msg.msg(1, "Longitud"))
            ' The items share this handler, so each array entry must stay the same object that
            ' item_click later compares against.
            AddHandler item_menu(1).Click, AddressOf item_click
            menuExt.MenuItems.Add(item_menu(1))

            item_menu(2) = New MenuItem("Solid " & msg.msg(2, "Cálculo"))
            AddHandler item_menu(2).Click, AddressOf item_click
            menuExt.MenuItems.Add(item_menu(2))

            item_menu(3) = New MenuItem("Solid " & msg.msg(3, "Tipo"))
            AddHandler item_menu(3).Click, AddressOf item_click
            menuExt.MenuItems.Add(item_menu(3))

            item_menu(4) = New MenuItem("Solid " & msg.msg(4, "Z"))
            AddHandler item_menu(4).Click, AddressOf item_click
            menuExt.MenuItems.Add(item_menu(4))

            item_menu(5) = New MenuItem("-")
            'Add contextmenuextension to the solids
            Dim _rxClass As RXClass
            _rxClass = RXObject.GetClass(GetType(Solid3d))
            ' Registering for the Solid3d class alone means the menu is offered only when
            ' right-clicking solids.
            Autodesk.AutoCAD.ApplicationServices.Application.AddObjectContextMenuExtension(_rxClass, CountMenu.menuExt)
        Catch exc As Exception
        Finally
        End Try
    End Sub
    Public Shared Sub Detach()
        Try
            'Remove contextmenuextension from the solids
            Dim _rxClass As RXClass
            _rxClass = RXObject.GetClass(GetType(Solid3d))
            ' Removal must use the same RXClass and the same extension object that were registered
            ' in Attach.
            Autodesk.AutoCAD.ApplicationServices.Application.RemoveObjectContextMenuExtension(_rxClass, CountMenu.menuExt)
        Catch exc As Exception
        Finally
        End Try
    End Sub

    Private Shared Sub item_click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim doc As Document = Application.DocumentManager.MdiActiveDocument
        Dim str_command As String = ""

        ' For example, clicking item_menu(2) sends "_.AU_COGESCALCULOSOLID " to the command line.
        ' The "_." prefix calls the global built-in command name, and the trailing space acts as
        ' Enter.
        If sender Is item_menu(1) Then
            str_command = "AU_COGESLONSOLID" 'Actualiza Longitud. Para Menú
        ElseIf sender Is item_menu(2) Then
            str_command = "AU_COGESCALCULOSOLID"
        ElseIf sender Is item_menu(3) Then
            str_command = "AU_COGESTIPOSOLID"
        ElseIf sender Is item_menu(4) Then
            str_command = "AU_COGESZSOLID"
        End If
        doc.SendStringToExecute("_." & str_command & " ", True, False, False)
    End Sub
    Private Shared Sub menuExt_Popup(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim doc As Document = Application.DocumentManager.MdiActiveDocument
            Dim ed = doc.Editor
            Dim pos As System.Drawing.Point
            Dim scrpoint As System.Drawing.Point
            scrpoint = System.Windows.Forms.Cursor.Position
            Dim mainWindow As Window = Application.MainWindow
            pos = ed.Document.Window.Location
            ' Turns the screen cursor position into a position relative to the document window.
            ' For example, a cursor at (500,400) with the window at (100,50) gives (400,350),
            ' which PointToWorld then maps into model coordinates.
            scrpoint = scrpoint - CType(pos, System.Drawing.Size)
            pntMenu = ed.PointToWorld(scrpoint)

            Dim mostrar As Boolean = False
            ' Reads the pickfirst selection. When nothing is preselected, the status is not OK,
            ' mostrar stays False and every item is hidden.
            Dim ss = ed.SelectImplied()
            If ss.Status = PromptStatus.OK Then
                Dim acSSet As SelectionSet = ss.Value
                Dim aryObjId() As ObjectId = acSSet.GetObjectIds
                ' One qualifying solid is enough to show the menu, even if the other selected
                ' objects are not solids.
                For Each ObjId In aryObjId
                    If EsSolidComp(ObjId, doc) Then
                        mostrar = True
                    End If
                Next
            End If

            Dim itm As MenuItem
            ' Visibility is applied to every slot, separators included.
            For Each itm In item_menu
                If itm IsNot Nothing Then
                    itm.Visible = mostrar
                End If
            Next
        Catch ex As Exception
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Opens a short read-only transaction for each id. It returns True only for a Solid3d that
    ''' carries XData registered under "CGS_SOLIDCOMP". Any other entity type, or any exception,
    ''' leaves the default False.
    ''' </summary>
    Private Shared Function EsSolidComp(ByVal ob As Autodesk.AutoCAD.DatabaseServices.ObjectId, ByVal doc As Document) As Boolean
        EsSolidComp = False
        Try
            Using tr As Transaction = doc.Database.TransactionManager.StartTransaction
                Dim solid As Solid3d = TryCast(tr.GetObject(ob, OpenMode.ForRead), Solid3d)
                If solid IsNot Nothing Then
                    Dim extClase As Autodesk.AutoCAD.DatabaseServices.ResultBuffer = solid.GetXDataForApplication("CGS_SOLIDCOMP")
                    If extClase IsNot Nothing Then
                        EsSolidComp = True
                    End If
                End If
                ' Nothing was modified; the commit simply closes the transaction before the Using
                ' block disposes it.
                tr.Commit()
            End Using
        Catch ex As Exception
        Finally
        End Try
    End Function
End Class
End Namespace
