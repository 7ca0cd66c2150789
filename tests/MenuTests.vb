Imports Permisos

Public Class MenuTests
    Inherits Base

    <Fact>
    Public Sub ArrancaDesdeNewConElTerminalDeDiferenciasYElIdiomaDeLaEmpresa()
        Dim bd = Conexion()
        bd.GrabacionBD("UPDATE empresa SET idioma = 'EN'")
        bd.GrabacionBD("INSERT INTO traducciones VALUES ('EN', 'frmOpciones', 'Label3', 'PERMISSION OPTIONS')")

        Dim menu As New frmOpciones()

        Assert.Equal("PERMISSION OPTIONS", menu.Label3.Text)
        Assert.Equal(ColorTranslator.FromHtml("#C0C0C0"), menu.cmdPermisosCaja.BackColor)
        Assert.InRange(menu.Width, 795, 805)
    End Sub

    <Fact>
    Public Sub SinIdiomaLosTextosQuedanComoEnElDiseno()
        Conexion().GrabacionBD("INSERT INTO traducciones VALUES ('', 'frmOpciones', 'Label3', 'OTRO TEXTO')")

        Assert.Equal("OPCIONES DE PERMISOS", New frmOpciones().Label3.Text)
    End Sub

    <Fact>
    Public Sub ElBotonDeCajaAbreUnaSolaCopiaDeSuPantalla()
        Dim menu As New frmOpciones()
        menu.Show()

        menu.cmdPermisosCaja.PerformClick()
        Dim caja As frmPermisosCaja = Application.OpenForms.OfType(Of frmPermisosCaja).Single()
        menu.Button2.PerformClick()

        Assert.Same(caja, Application.OpenForms.OfType(Of frmPermisosCaja).Single())
        caja.Close()
        menu.Button2.PerformClick()
        Assert.NotSame(caja, Application.OpenForms.OfType(Of frmPermisosCaja).Single())
    End Sub

    ''' <summary>
    ''' The four buttons open one copy of frmPermisosAdministracion; its Load runs once and stops at
    ''' its first hidden query.
    ''' </summary>
    <Fact>
    Public Sub LosBotonesDeEmpleadosYDireccionAbrenLaPantallaDeAdministracion()
        Dim menu As New frmOpciones()
        menu.Show()
        Dim errores As New List(Of Exception)

        For Each boton In {menu.cmdPermisossEmpleados, menu.Button1, menu.cmdPermisosDireccion, menu.Button3}
            errores.AddRange(ErroresDeCarga(Sub() Clic(boton)))
        Next

        Assert.Single(Application.OpenForms.OfType(Of frmPermisosAdministracion))
        Assert.Contains(Resources.StringResources.DecodeString(6318), errores.Single().Message)
    End Sub
End Class
