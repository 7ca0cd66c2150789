Imports Permisos

Public Class MenuTests
    Inherits Base

    <Fact>
    Public Sub ArrancaDesdeNewConElTerminalDeDiferenciasYElIdiomaDeLaEmpresa()
        Dim bd = Conexion()
        ' The company language EN and one translation row for Label3 must be picked up during
        ' construction alone, before Show.
        bd.GrabacionBD("UPDATE empresa SET idioma = 'EN'")
        bd.GrabacionBD("INSERT INTO traducciones VALUES ('EN', 'frmOpciones', 'Label3', 'PERMISSION OPTIONS')")

        Dim menu As New frmOpciones()

        Assert.Equal("PERMISSION OPTIONS", menu.Label3.Text)
        ' #C0C0C0 is the last colour in the test terminal's colores_terminal row written by
        ' Reiniciar.
        Assert.Equal(ColorTranslator.FromHtml("#C0C0C0"), menu.cmdPermisosCaja.BackColor)
        ' The range allows a few pixels of rounding around the 800 width stored for the terminal
        ' in dimensiones_terminal.
        Assert.InRange(menu.Width, 795, 805)
    End Sub

    <Fact>
    Public Sub SinIdiomaLosTextosQuedanComoEnElDiseno()
        ' The row uses the same empty language that Reiniciar gives empresa, so it would match the
        ' stub's join; the test still expects the designer text.
        Conexion().GrabacionBD("INSERT INTO traducciones VALUES ('', 'frmOpciones', 'Label3', 'OTRO TEXTO')")

        Assert.Equal("OPCIONES DE PERMISOS", New frmOpciones().Label3.Text)
    End Sub

    <Fact>
    Public Sub ElBotonDeCajaAbreUnaSolaCopiaDeSuPantalla()
        Dim menu As New frmOpciones()
        menu.Show()

        menu.cmdPermisosCaja.PerformClick()
        Dim caja As frmPermisosCaja = Application.OpenForms.OfType(Of frmPermisosCaja).Single()
        ' A second click while the screen is open must bring back the same instance and not add
        ' another one.
        menu.Button2.PerformClick()

        Assert.Same(caja, Application.OpenForms.OfType(Of frmPermisosCaja).Single())
        caja.Close()
        ' After the screen is closed, the click must build a new instance.
        menu.Button2.PerformClick()
        Assert.NotSame(caja, Application.OpenForms.OfType(Of frmPermisosCaja).Single())
    End Sub

    ''' <summary>
    ''' A chosen database file that can't be opened gets the message, and the menu keeps its
    ''' connection.
    ''' </summary>
    <Fact>
    Public Sub UnaBaseDeDatosQueNoSeAbreDaElMensajeYSeConservaLaConexion()
        Dim archivo = IO.Path.Combine(IO.Path.GetTempPath(), "SINBASE.mdb")
        ' An empty file with a database extension gives a path that the dialog accepts but that
        ' cannot open as a database.
        IO.File.WriteAllText(archivo, "")
        Dim menu As New frmOpciones()
        Dim mensaje As String
        Dim reloj As New Timer With {.Interval = 200}
        AddHandler reloj.Tick, Sub()
                                   ' The timer answers the file dialog, found by its type name, by
                                   ' typing the path into its editable combo box and pressing
                                   ' Open.
                                   For Each dialogo In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "DialogForm").ToList()
                                       Dim controles = dialogo.Controls.Cast(Of Control)
                                       controles.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = archivo
                                       controles.OfType(Of Button).First(Function(b) b.Text = "Open").PerformClick()
                                   Next
                               End Sub
        reloj.Start()
        Try
            ' CambiarBaseDeDatos is not public, so it is called by reflection, inside ConMensaje,
            ' which closes the resulting message box and returns its caption.
            mensaje = ConMensaje(Sub() GetType(frmOpciones).GetMethod("CambiarBaseDeDatos", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(menu, Nothing))
        Finally
            reloj.Dispose()
            IO.File.Delete(archivo)
        End Try

        Assert.NotNull(mensaje)
        ' The menu still reports the database it was opened with, so the failed choice left its
        ' connection in place.
        Assert.Equal("GESTION", menu.obtenerNombreBD())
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

        ' Each of the four clicks collects its own Load errors, and all of them are added to one
        ' list.
        For Each boton In {menu.cmdPermisossEmpleados, menu.Button1, menu.cmdPermisosDireccion, menu.Button3}
            errores.AddRange(ErroresDeCarga(Sub() Clic(boton)))
        Next

        Assert.Single(Application.OpenForms.OfType(Of frmPermisosAdministracion))
        ' Only one error across all four clicks means Load ran once, which shows the buttons
        ' reused the single open copy.
        Assert.Contains(Resources.StringResources.DecodeString(6318), errores.Single().Message)
    End Sub
End Class
