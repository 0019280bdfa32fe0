' Builds a modal text-entry dialog entirely in code, shows it, and returns the typed text when the
' user confirms or Nothing otherwise. Button captions come from a language helper held for the
' life of each instance. The label sits on the left, the two buttons are stacked to its right, and
' the text box runs across the bottom.
Option Explicit On

Namespace Utilidades
Public Class Mensajes
    ''' <summary>
    ''' One instance serves every InputBox call on this object and supplies the localized OK and
    ''' Cancel captions through msg.
    ''' </summary>
    Dim Idioma As Idiomas = New Idiomas

    Public Function InputBox(ByVal Prompt As String, _
            Optional ByVal title As String = "Mensaje de ZalmeTro.", _
            Optional ByVal DefaultResposeString As String = "", _
            Optional ByVal Xpos As Integer = -1, _
            Optional ByVal Ypos As Integer = -1) As String
        Idioma.FuerzoClaveIdioma(57872, Nothing)


        Dim Result As String = Nothing
        Dim Margin As Integer = 10
        Dim ButtonWidth As Integer = 100
        Dim DoubleMargin = (Margin * 2)
        Dim TextBoxHeight As Integer = 24
        Dim ButtonHeight As Integer = 25
        Dim LabelHeight As Integer = 90

        Dim InputBoxForm As New System.Windows.Forms.Form
        Dim InputBoxLabel As New System.Windows.Forms.Label
        Dim InputBoxButtonOK As New System.Windows.Forms.Button
        Dim InputBoxButtonCancel As New System.Windows.Forms.Button
        Dim InputBoxTextBox As New System.Windows.Forms.TextBox

        With InputBoxForm
            .Width = 520
            .Height = 170
            .TopMost = True
            .FormBorderStyle = Windows.Forms.FormBorderStyle.FixedToolWindow
            .Text = title

            .Controls.Add(InputBoxLabel)
            With InputBoxLabel
                .AutoSize = False
                .Top = Margin
                .Left = Margin
                ' The label leaves room for the button column: 520 - (100 + 20 + 10) = 390 pixels
                ' wide.
                .Width = InputBoxForm.Width - (ButtonWidth + DoubleMargin + Margin)
                .Height = LabelHeight
                .Text = Prompt
            End With

            .Controls.Add(InputBoxButtonOK)
            With InputBoxButtonOK
                .DialogResult = Windows.Forms.DialogResult.OK
                .Width = ButtonWidth
                .Top = Margin
                ' The buttons start right after the label, at 10 + 390 = 400, so they end at 500
                ' inside the 520-wide form.
                .Left = Margin + InputBoxLabel.Width
                .Height = ButtonHeight
                .Text = Idioma.msg(1, 57942)
            End With
            .AcceptButton = InputBoxButtonOK

            .Controls.Add(InputBoxButtonCancel)
            With InputBoxButtonCancel
                .DialogResult = Windows.Forms.DialogResult.Cancel
                .Width = ButtonWidth
                ' Cancel goes one margin below OK: 10 + 10 + 25 = 45.
                .Top = Margin + InputBoxButtonOK.Top + InputBoxButtonOK.Height
                .Left = InputBoxButtonOK.Left
                .Height = ButtonHeight
                .Text = Idioma.msg(2, 57950)
            End With
            .CancelButton = InputBoxButtonCancel

            .Controls.Add(InputBoxTextBox)
            With InputBoxTextBox
                .Left = Margin
                .Height = TextBoxHeight
                .Width = InputBoxForm.Width - (DoubleMargin + Margin)
                ' The text box sits below the label at 10 + 90 + 10 = 110 and spans 520 - 30 = 490
                ' pixels.
                .Top = InputBoxLabel.Top + InputBoxLabel.Height + Margin
                .Text = DefaultResposeString
                .TabIndex = 0
            End With

            ' If either coordinate is left at -1, the dialog centres on its parent and both given
            ' values are ignored.
            If Xpos = -1 Or Ypos = -1 Then
                .StartPosition = Windows.Forms.FormStartPosition.CenterParent
            Else
                .StartPosition = Windows.Forms.FormStartPosition.Manual
                .Top = Ypos
                .Left = Xpos
            End If

            Dim DR As System.Windows.Forms.DialogResult = .ShowDialog()

            ' Result stays Nothing on Cancel, Escape or closing the window, so callers can tell a
            ' cancelled dialog from an empty answer. The text is read before Dispose, because a
            ' form shown with ShowDialog is not disposed when it closes.
            If DR = Windows.Forms.DialogResult.OK Then Result = InputBoxTextBox.Text
            .Dispose()

        End With
        Return Result
    End Function
End Class
End Namespace
