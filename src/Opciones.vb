Imports UtilidadesNet

''' <summary>What the permission screens write when one of their options changes.</summary>
Friend Module Opciones
    ''' <summary>Saves a switch's new value, 'S' or 'N', in a column of the one row of permisos.</summary>
    Friend Sub GuardarInterruptor(conexion As ConexionNet, columna As String, interruptor As btnOnOff)
        conexion.GrabacionBD("UPDATE permisos SET " & columna & " = ?", If(interruptor.Valor, "S", "N"))
    End Sub

    ''' <summary>
    ''' Only the chosen button of a row stays highlighted, because all of them get the default
    ''' background before it gets the focus colour. Its Tag is saved in permisos as the row's choice.
    ''' </summary>
    Friend Sub ElegirEnFila(conexion As ConexionNet, colores As ColorearNet, columna As String, elegido As Button, ParamArray fila() As Button)
        For Each boton As Button In fila
            boton.BackColor = colores.ObtenercolorFondoBoton
        Next
        elegido.BackColor = colores.ObtenerColor_Foco
        conexion.GrabacionBD("UPDATE permisos SET " & columna & " = ?", elegido.Tag)
    End Sub
End Module
