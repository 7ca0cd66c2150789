Imports Permisos

Public Class PwdDirectorTests
    Inherits Base

    <Fact>
    Public Sub AceptaLaClaveDelDirectorYRechazaOtra()
        ' Both rows are inserted so the test can show that a password stored outside the 525 row,
        ' here 'otra', is still refused.
        Conexion().GrabacionBD("INSERT INTO USUARIOS VALUES ('otra', 1), ('clave-dir', 525)")
        Dim dialogo = frmPwdDirector.Instance(Conexion()._conexion, Disco, Proc, "", New Point(0, 0), New Size(800, 600))
        dialogo.Show()

        dialogo.txtPW.Text = "otra"
        ' ClicConMensaje returns text from the click that must contain the refusal message.
        Assert.Contains("Acceso Denegado", ClicConMensaje(dialogo.cmd_Aceptar))
        ' A refusal leaves DialogResult at None, so the dialog stays open for another try.
        Assert.Equal(DialogResult.None, dialogo.DialogResult)

        dialogo.txtPW.Text = "clave-dir"
        Clic(dialogo.cmd_Aceptar)
        Assert.Equal(DialogResult.OK, dialogo.DialogResult)
    End Sub

    ''' <summary>With no director row, and then with the director's password null, an empty password is refused.</summary>
    <Fact>
    Public Sub SinClaveGuardadaRechazaLaClaveVacia()
        For Each filas In {"('otra', 1)", "(NULL, 525)"}
            Conexion().GrabacionBD("INSERT INTO USUARIOS VALUES " & filas)
            Dim dialogo = frmPwdDirector.Instance(Conexion()._conexion, Disco, Proc, "", New Point(0, 0), New Size(800, 600))
            dialogo.Show()

            ' txtPW is never set here, so the click submits the dialog's initial empty text.
            Assert.Contains("Acceso Denegado", ClicConMensaje(dialogo.cmd_Aceptar))
            Assert.Equal(DialogResult.None, dialogo.DialogResult)
        Next
    End Sub
End Class
