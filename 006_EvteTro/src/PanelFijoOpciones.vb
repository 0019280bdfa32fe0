' Keeps a panel of radio buttons and check boxes in sync with a text value that lists the checked
' controls' names joined by "#". Writing _ARK_Valor unchecks every option and re-checks the named
' ones through PonMarcado. Reading _ARK_Valor rebuilds the text from the controls first. pinta
' gives the checked radio button its "marked" look, either a border size or an image, and resets
' the other radio buttons. When the multi-source flag is set, a mouse move shows a tooltip balloon
' and a mouse up clears the flag.
Imports EvteTro.Utilidades
Public Class PanelFijoOpciones
    Inherits System.Windows.Forms.Panel
    ''' <summary>
    ''' Created on the first mouse move while the multi-source flag is set, then reused.
    ''' </summary>
    Dim m_tooltip As System.Windows.Forms.ToolTip

    ''' <summary>
    ''' Names of the checked controls, for example "opA#c1#c2"; a leading "#" is harmless because
    ''' the split drops empty entries.
    ''' </summary>
    Dim _valor As String = ""
    Dim _Apariencia_normal As Integer = 0
    Dim _Apariencia_marcado As Integer = 1
    Dim _ImagenMarcada As System.Drawing.Image = Nothing
    Dim _varias_fuentes As Boolean = False

    Public Event OpcionMarcada(ByVal valor As String)

    <System.ComponentModel.Category("_ZalmeTro")> _
<System.ComponentModel.DefaultValue(GetType(Boolean), _
 "Indica si el control tiene varias fuentes, es decir si esta mostrando datos de varias entidades")> _
Public Property _ARK_Varias_Fuentes() As Boolean
        Get
            Return _varias_fuentes
        End Get
        Set(ByVal value As Boolean)
            Dim dlg As New Dialogos
            ' Dialogos is called before the field changes, so during that call _varias_fuentes
            ' still holds the old value.
            dlg.CambioEstadoVariasFuentes(Me, value)
            _varias_fuentes = value
        End Set
    End Property

    <System.ComponentModel.Category("_ZalmeTro"), _
    System.ComponentModel.Description("Apariencia cuando el boton es normal."), _
    System.ComponentModel.DefaultValue(GetType(System.Drawing.Image), "")> _
    Public Property _ARK_ImagenMarcada() As System.Drawing.Image
        Get
            Return _ImagenMarcada
        End Get
        Set(ByVal value As System.Drawing.Image)
            _ImagenMarcada = value
        End Set
    End Property

    <System.ComponentModel.DefaultValue(GetType(String), ""), _
    System.ComponentModel.Description("Opcion u opciones marcadas en la lista."), _
    System.ComponentModel.Category("_ZalmeTro")> _
    Public Property _ARK_Valor() As String
        Get
            ' Every read rebuilds _valor from the current check states and also re-checks and
            ' repaints those controls.
            PonMarcado(True)
            Return _valor
        End Get
        Set(ByVal value As String)
            _valor = value
            PonMarcado()
        End Set
    End Property
    <System.ComponentModel.Category("_ZalmeTro")> _
    <System.ComponentModel.Description("Apariencia cuando el boton es normal.")> _
      <System.ComponentModel.DefaultValue(GetType(Integer), "")> _
    Public Property _ARK_Apariencia_normal() As Integer
        Get
            Return _Apariencia_normal
        End Get
        Set(ByVal value As Integer)
            _Apariencia_normal = value
        End Set
    End Property

    <System.ComponentModel.Category("_ZalmeTro")> _
      <System.ComponentModel.Description("apariencia cuando esta marcado.")> _
        <System.ComponentModel.DefaultValue(GetType(Integer), "")> _
    Public Property _ARK_Apariencia_marcado() As Integer
        Get
            Return _Apariencia_marcado
        End Get
        Set(ByVal value As Integer)
            _Apariencia_marcado = value
        End Set
    End Property
    ''' <summary>
    ''' leo = True rebuilds _valor from the controls; otherwise all are unchecked and only the
    ''' controls named in _valor (joined by "#") are checked again.
    ''' </summary>
    Private Sub PonMarcado(Optional ByVal leo As Boolean = False)

        ' In read mode the value is rebuilt from scratch, so names of options that are no longer
        ' checked drop out.
        If leo Then
            _valor = ""
        End If
        For Each c As Control In Me.Controls
            ' Matching on the upper-cased full type name also catches any control type whose name
            ' contains these words.
            Dim tipo = UCase(c.GetType().ToString)
            If tipo.Contains("RADIOBUTTON") Then
                Dim opc As RadioButton = c
                If leo Then
                    If opc.Checked Then
                        ' A checked radio button replaces everything built so far instead of
                        ' appending to it.
                        _valor = c.Name
                    End If
                Else
                    opc.Checked = False
                End If
            ElseIf tipo.Contains("CHECKBOX") Then
                Dim opc As CheckBox = c
                If leo Then
                    If opc.Checked Then
                        ' Each checked box adds "#name"; radio "opA" followed by boxes "c1" and
                        ' "c2" gives "opA#c1#c2".
                        _valor = _valor & "#" & c.Name
                    End If
                Else
                    opc.Checked = False
                End If

            End If

        Next

        Dim dlg As New Dialogos
        ' "opA#c1#c2" splits into {"opA","c1","c2"}, and "#c1" splits into {"c1"}.
        Dim nombres() As String = _valor.Split(New Char() {"#"c}, StringSplitOptions.RemoveEmptyEntries)
        ' Last to first, so a leading radio button is painted after the check boxes.
        For i As Integer = nombres.Length - 1 To 0 Step -1
            Dim marco As Control = dlg.BuscoControlByName(nombres(i), Me)

            ' A name with no matching control is skipped silently.
            If marco IsNot Nothing Then
                Dim tipo = UCase(marco.GetType().ToString)
                If tipo.Contains("RADIOBUTTON") Then
                    Dim opc As RadioButton = marco
                    opc.Checked = True
                    pinta(opc)
                ElseIf tipo.Contains("CHECKBOX") Then
                    Dim opc As CheckBox = marco
                    opc.Checked = True
                    pinta(opc)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Every radio button is first reset to the normal look, and then only a radio button sender
    ''' gets the marked look; a check box sender therefore only clears the radio highlight.
    ''' </summary>
    Private Sub pinta(ByVal sender As Object, Optional ByVal e As System.EventArgs = Nothing)

        For Each c As Control In Me.Controls

            If TypeOf c Is RadioButton Then
                Dim opc As RadioButton = c

                ' With no marked image, the look is the flat border size; otherwise it is the
                ' presence or absence of that image.
                If _ARK_ImagenMarcada Is Nothing Then

                    opc.FlatAppearance.BorderSize = _Apariencia_normal
                Else
                    opc.Image = Nothing
                End If
            End If
        Next

        If TypeOf sender Is RadioButton Then
            Dim opc As RadioButton = sender

            If _ARK_ImagenMarcada Is Nothing Then
                opc.FlatAppearance.BorderSize = _Apariencia_marcado

            Else
                opc.Image = _ARK_ImagenMarcada
            End If
        End If

    End Sub

    Private Sub PanelFijoOpciones_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles Me.ControlAdded
        ' Each radio button added to the panel starts with the normal border and repaints the
        ' group when it is clicked.
        If TypeOf e.Control Is RadioButton Then
            Dim opc As RadioButton = e.Control
            If _ARK_ImagenMarcada Is Nothing Then
                opc.FlatAppearance.BorderSize = _Apariencia_normal
            End If
            AddHandler opc.Click, AddressOf pinta
        End If
    End Sub

    Private Sub PanelFijoOpciones_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If _varias_fuentes = True Then
            Dim dlg As New Dialogos
            If m_tooltip Is Nothing Then
                m_tooltip = New System.Windows.Forms.ToolTip
            End If

            ' sender is the panel itself, because this handler listens to the panel's own
            ' MouseMove.
            dlg.ColocoGloboVariasFuentes(sender, m_tooltip, "Error")
        End If

    End Sub

    Private Sub PanelFijoOpciones_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        If _varias_fuentes = True Then
            ' Clearing the flag through the property rather than the field makes Dialogos get the
            ' False change too.
            _ARK_Varias_Fuentes = False
            If m_tooltip IsNot Nothing Then m_tooltip.RemoveAll()
        End If
    End Sub
End Class
