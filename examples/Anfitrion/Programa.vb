Imports Permisos

''' <summary>
''' A host program's part: it opens its connection, shows the director's password dialog over its
''' own window and, once the password is accepted, opens the permission options menu. The terminal
''' is the sample one of src/Datos/ejemplo.sql.
''' </summary>
Public Module Programa
    Private Const Disco As String = "DISCO-EJEMPLO"
    Private Const Proc As String = "CPU-EJEMPLO"

    Public Sub Main()
        Dim conexion = UtilidadesNet.ConexionNet.AbrirConexion()._conexion
        Dim ventana As New Form With {.Text = "Programa anfitrión", .Size = New Size(1024, 768), .StartPosition = FormStartPosition.Manual}
        AddHandler ventana.Shown,
            Sub()
                Dim clave = frmPwdDirector.Instance(conexion, Disco, Proc, "", ventana.Location, ventana.Size)
                If clave.ShowDialog(ventana) = DialogResult.OK Then
                    frmOpciones.Instance(conexion, Disco, Proc, "").Show()
                End If
            End Sub
        Application.Run(ventana)
    End Sub
End Module
