Option Strict Off
Option Explicit On
Imports EvvaNix
Imports StringLookup.StringDecoder

Namespace Global.App.Bootstrap
    Partial Friend Class StartupApplication
        Dim Separador As String

        Private Sub MyApplication_Shutdown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shutdown

            Dim N As New EvteTro.Utilidades.Numeros

            N.DecimalSeparator = Separador
        End Sub

        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            Dim N As New EvteTro.Utilidades.Numeros

            N.DecimalSeparator = Separador

        End Sub

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            Dim formulario As Form = Nothing
            Dim efectuado As Boolean
            Dim n As New EvteTro.Utilidades.Numeros
            Dim shell
            Dim resultadoDialogos As DialogResult
            shell = CreateObject(Decode(0), "")
            CallByName(shell, Decode(30), CallType.Method, Decode(50), "")
            CallByName(shell, Decode(122), CallType.Method, Decode(142), "")
            shell = Nothing
            efectuado = False
            Select Case If(e.CommandLine.Count > 0, e.CommandLine.Item(0), String.Empty)
                Case Decode(216)
                    formulario = My.Forms.Top_Urbaniza
                Case Decode(244)
                    formulario = My.Forms.top_solido
                Case Decode(268)
                    formulario = My.Forms.top_area
                Case Decode(288)
                    formulario = My.Forms.Top_interpolar
                Case Decode(320)
                    formulario = My.Forms.Top_Alisar
                Case Decode(344)
                    formulario = My.Forms.Top_Distancia
                Case Decode(374)
                    formulario = My.Forms.Top_Importar
                Case Decode(402)
                    formulario = My.Forms.Top_Vaciados
                Case Decode(430)
                    formulario = My.Forms.Top_Exportar
                Case Decode(458)
                    formulario = My.Forms.Top_Ajustar
                Case Decode(484)
                    formulario = My.Forms.Est_Contabilizar
                Case Decode(520)
                    formulario = My.Forms.Top_LocParcelas
                Case Decode(554)
                    formulario = My.Forms.Blo_Listado
                Case Decode(580)
                    formulario = My.Forms.Lay_Ordenar
                Case Decode(606)
                    formulario = My.Forms.Txt_Almacen
                    Me.MainForm = My.Forms.Txt_Almacen
                    efectuado = True
            End Select
            If Not efectuado Then
                Separador = n.DecimalSeparator
                n.DecimalSeparator = Decode(632)
            End If
            If Not formulario Is Nothing Then
                Dim d As New EvteTro.Utilidades.Dialogos
                resultadoDialogos = d.ShowDialogo(formulario, efectuado)
            End If


            If Not efectuado Then
                n.DecimalSeparator = Separador
                End
            End If


        End Sub
    End Class
End Namespace
