''' <summary>
''' Lo que las 23 acciones (Acc_*) tienen en común: los miembros que Acciones llama sobre la acción
''' elegida. Acciones aloja sólo el panel GRUPO de la acción; el formulario de la acción no se
''' muestra nunca, así que sus Load y Shown no corren y cada paso llama aquí a su refrescar.
''' </summary>
Public Class Accion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Tramo del camino de traducción del panel: "SCRIPT/ACCIONES/" y este nombre.
    ''' </summary>
    Public Overridable Function acotaciones_menu() As String
        Return Me.GetType().Name
    End Function

    ''' <summary>
    ''' El panel ya está en Acciones: pone título y paneles según los controles.
    ''' </summary>
    Public Overridable Sub ref_inicio_dialogo()
        CObj(Me).refrescar()
    End Sub

    ''' <summary>
    ''' Acciones la llama con "ACCIONACTUAL" tras cargar los valores y con el nombre del diálogo al
    ''' aceptar. Sólo la acción que guarda datos fuera de sus controles hace algo aquí.
    ''' </summary>
    Public Overridable Sub ref_cambia_caminos_menu(ByVal camino As String)
    End Sub

    ''' <summary>
    ''' Se deja la acción: su panel lo libera Acciones, el formulario oculto se libera aquí.
    ''' </summary>
    Public Overridable Sub ref_cerrar_dialogo()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Antes de guardar: refrescar vuelca en los controles lo que la acción tiene fuera de ellos
    ''' (la lista de Acc_MedirSumar) y rehace el título.
    ''' </summary>
    Public Overridable Sub ref_donde_guarda_los_datos()
        CObj(Me).refrescar()
    End Sub

    ''' <summary>
    ''' El resumen legible de la acción (el título que refrescar compone), que Acciones guarda
    ''' como VALOR_SALVADO. ref_donde_guarda_los_datos lo acaba de rehacer.
    ''' </summary>
    Public Overridable Function valores_guardados() As String
        Return Me.Text
    End Function

    ''' <summary>
    ''' El almacén acaba de poner un juego de valores en los controles.
    ''' </summary>
    Public Overridable Sub AlmacenOk()
        CObj(Me).refrescar()
    End Sub
End Class
