Imports System.Threading
Imports Permisos

Public Class CajaTests
    Inherits Base

    ''' <summary>
    ''' Unlike the administration screen, this one is shown with no ErroresDeCarga around it, so its
    ''' Load is expected to run to the end.
    ''' </summary>
    Private Function AbrirCaja() As frmPermisosCaja
        Dim caja = frmPermisosCaja.Instance(Conexion()._conexion, Disco, Proc, "")
        caja.Show()
        Return caja
    End Function

    <Fact>
    Public Sub MuestraLosValoresGuardados()
        ' The switches store S or N, while the button rows store text such as Si and No, each
        ' matched to one button of its row.
        Conexion().GrabacionBD("UPDATE permisos SET pedir_comensales = 'S', cortes_programados = 'S', ticket_app = 'Si', barra_separada = 'No'")

        Dim caja = AbrirCaja()

        Assert.True(caja.BtnOnOffComensales.Valor)
        Assert.True(caja.BtnCortePrograma.Valor)
        ' ventas_sin_stock is left at the insert default, so its switch must show off.
        Assert.False(caja.BtnOnOffVentasSinStock.Valor)
        ' ticket_app Si lights btnTicket2, barra_separada No lights btnBarra3, and preticket_app,
        ' left at its default, lights btnPreticket1.
        Assert.Equal(Foco, caja.btnTicket2.BackColor)
        Assert.NotEqual(Foco, caja.btnTicket1.BackColor)
        Assert.Equal(Foco, caja.btnBarra3.BackColor)
        Assert.Equal(Foco, caja.btnPreticket1.BackColor)
    End Sub

    <Fact>
    Public Sub LasOpcionesConLicenciaSiguenOcultas()
        Dim caja = AbrirCaja()

        ' Licensed options stay hidden even on a fresh row; Comensales is checked visible to show
        ' the hiding is limited to them.
        Assert.False(caja.btnActivarPTelefonico.Visible)
        Assert.False(caja.lblPReservas.Visible)
        Assert.True(caja.BtnOnOffComensales.Visible)
    End Sub

    Private Function AbrirDesdeElMenu() As frmPermisosCaja
        ' The menu is reused when one is already open, so closing the screen and calling this
        ' again goes through the same menu; Base closes every form when the test ends.
        Dim menu = Application.OpenForms.OfType(Of frmOpciones).SingleOrDefault()
        If menu Is Nothing Then
            menu = New frmOpciones()
            menu.Show()
        End If
        menu.cmdPermisosCaja.PerformClick()
        ' Single fails if the menu button opened none or a second copy.
        Return Application.OpenForms.OfType(Of frmPermisosCaja).Single()
    End Function

    <Theory>
    <InlineData("BtnOnOffComensales", "pedir_comensales")>
    <InlineData("BtnOnOffVentasSinStock", "ventas_sin_stock")>
    <InlineData("BtnOnOffMostrarImporteComensal", "mostrar_importe_comensal")>
    <InlineData("BtnOnOffReiniciarPedidoConteo", "reiniciar_pedido_conteo")>
    <InlineData("BtnOnOffLineaXproducto", "linea_por_producto")>
    <InlineData("BtnOnOffNroPedido", "nro_pedido_virtual")>
    <InlineData("BtnOnOffSepararTicketCocina", "separar_ticket_cocina")>
    <InlineData("BtnOnOffOrdenarNombre", "ordenar_por_nombre")>
    <InlineData("BtnOnOffOrdenarPosicion", "ordenar_por_posicion")>
    <InlineData("btnConfirmacionReserva", "confirmacion_reserva")>
    <InlineData("btnActivarVisor", "activar_visor")>
    <InlineData("btnActivarReservas", "activar_reservas")>
    <InlineData("btnActivarPTelefonico", "activar_ptelefonico")>
    <InlineData("bt_utilizarsalones", "utilizar_salones")>
    <InlineData("btnPedirPwdEmpEntrar", "pedir_pwd_emp_entrar")>
    Public Sub CadaInterruptorSeGuardaYSeVuelveAMostrar(interruptor As String, columna As String)
        Clic(Buscar(Of btnOnOff)(AbrirDesdeElMenu(), interruptor))
        Assert.Equal("S", Leer("SELECT " & columna & " FROM permisos"))

        ' The screen is closed before reopening, so the reopened switch's Valor can only come from
        ' the saved column, not from the old instance.
        Application.OpenForms.OfType(Of frmPermisosCaja).Single().Close()
        Dim reabierto = Buscar(Of btnOnOff)(AbrirDesdeElMenu(), interruptor)
        Assert.True(reabierto.Valor)
        Clic(reabierto)
        Assert.Equal("N", Leer("SELECT " & columna & " FROM permisos"))
    End Sub

    <Theory>
    <InlineData("btnTicket", "ticket_app")>
    <InlineData("btnPreticket", "preticket_app")>
    <InlineData("btnCocina", "cocina_separada")>
    <InlineData("btnBarra", "barra_separada")>
    Public Sub CadaFilaDeBotonesGuardaLaEleccionYLaVuelveAMostrar(fila As String, columna As String)
        Dim caja = AbrirDesdeElMenu()
        ' Button 3 is clicked and then button 2, so both the saved value and the highlight must
        ' follow the last click.
        Clic(Buscar(Of Button)(caja, fila & "3"))
        Clic(Buscar(Of Button)(caja, fila & "2"))
        Assert.Equal("Si", Leer("SELECT " & columna & " FROM permisos"))
        Assert.NotEqual(Foco, Buscar(Of Button)(caja, fila & "3").BackColor)

        ' Reopening shows the choice is read back from permisos, with only button 2 highlighted.
        caja.Close()
        caja = AbrirDesdeElMenu()
        Assert.Equal(Foco, Buscar(Of Button)(caja, fila & "2").BackColor)
        Assert.NotEqual(Foco, Buscar(Of Button)(caja, fila & "1").BackColor)
    End Sub

    <Fact>
    Public Sub ElCorteProgramadoSinCortesMuestraElMensajeYSeApaga()
        Dim caja = AbrirDesdeElMenu()

        ' Reiniciar empties Cortes_Programados, so turning the switch on with no cuts opens a
        ' message box whose caption names them, and the switch returns to off with N saved.
        Assert.Contains("Cortes Programados", ClicConMensaje(caja.BtnCortePrograma))
        Assert.False(caja.BtnCortePrograma.Valor)
        Assert.Equal("N", Leer("SELECT cortes_programados FROM permisos"))
    End Sub

    <Fact>
    Public Sub ElCorteProgramadoConUnCorteSeQuedaEncendidoYAlApagarGrabaN()
        Dim bd = Conexion()
        ' One cut marked with BajaCliente S, and the terminal already flagged, make turning the
        ' switch on succeed.
        bd.GrabacionBD("INSERT INTO Cortes_Programados (BajaCliente) VALUES ('S')")
        bd.GrabacionBD("UPDATE permisos_cajas SET cortes_programados = 'S'")
        Dim caja = AbrirDesdeElMenu()

        ' ClicConMensaje gives Nothing when no message box opened, so turning the switch on here
        ' raises no warning.
        Assert.Null(ClicConMensaje(caja.BtnCortePrograma))
        Assert.True(caja.BtnCortePrograma.Valor)
        Assert.Equal("S", Leer("SELECT cortes_programados FROM permisos"))
        ' Turning the switch on also sets BajaCliente back to N.
        Assert.Equal("N", Leer("SELECT BajaCliente FROM Cortes_Programados"))

        Clic(caja.BtnCortePrograma)
        Assert.Equal("N", Leer("SELECT cortes_programados FROM permisos"))
        ' Turning the switch off writes N both in permisos and in permisos_cajas; the latter holds
        ' the test terminal's single row from Reiniciar.
        Assert.Equal("N", Leer("SELECT cortes_programados FROM permisos_cajas"))
    End Sub

    <Fact>
    Public Sub CadaEtiquetaMuestraLaAyudaDeSuOpcion()
        Dim caja = AbrirDesdeElMenu()
        ' Each Label listed alone is a group of one, while Label13 shares one help text with the
        ' three btnCocina buttons.
        ComprobarAyudas(caja, caja.txtHelp,
                        "Label1", "Label2", "Label4", "Label6", "Label8", "Label9", "Label11", "Label12", "Label14",
                        "Lblutilizarsalones bt_utilizarsalones", "lblConfirmacionReserva btnConfirmacionReserva",
                        "lblPedirPwdEmpEntrar btnPedirPwdEmpEntrar", "lblTicket1 btnTicket1 btnTicket2 btnTicket3",
                        "lblPreticket1 btnPreticket1 btnPreticket2 btnPreticket3", "Label13 btnCocina1 btnCocina2 btnCocina3")
    End Sub

    <Fact>
    Public Sub SalirCierraLaPantalla()
        Clic(AbrirDesdeElMenu().bt_saliropciones)

        Assert.Empty(Application.OpenForms.OfType(Of frmPermisosCaja))
    End Sub

    ''' <summary>
    ''' With cor2.exe and no cor3.exe in the program's folder, the double copy becomes cor3.exe, the
    ''' single copy takes the double copy's name, and that file is started.
    ''' </summary>
    <Fact>
    Public Sub CambiarEnlaceRotaLasCopiasDelAyudanteYArrancaUna()
        Dim carpeta = Application.StartupPath
        ' The copies' names contain spaces and dashes, which is why the script and chmod wrap the
        ' paths in single quotes.
        Dim simple = IO.Path.Combine(carpeta, "cor — copia.exe")
        Dim doble = IO.Path.Combine(carpeta, "cor — copia — copia.exe")
        Dim arrancado = IO.Path.Combine(carpeta, "arrancado")
        ' cor2.exe is present and cor3.exe absent; this is the case the rotation here covers.
        IO.File.WriteAllText(IO.Path.Combine(carpeta, "cor2.exe"), "2")
        IO.File.WriteAllText(doble, "doble")
        IO.File.WriteAllText(simple, "#!/bin/sh" & vbLf & "touch '" & arrancado & "'" & vbLf)
        Process.Start("chmod", "+x '" & simple & "'").WaitForExit()
        Try
            frmPermisosCaja.Instance(Conexion()._conexion, Disco, Proc, "").CambiarEnlace()

            ' cor3.exe ends up with the double copy's contents, and the double copy's name ends up
            ' with the script's, so the started file is the script.
            Assert.Equal("doble", IO.File.ReadAllText(IO.Path.Combine(carpeta, "cor3.exe")))
            Assert.Equal(IO.File.ReadAllText(simple), IO.File.ReadAllText(doble))
            ' SpinUntil polls for up to 10000 ms, because the started script runs apart from the
            ' test.
            Assert.True(SpinWait.SpinUntil(Function() IO.File.Exists(arrancado), 10000))
        Finally
            ' simple, doble and arrancado are already rooted paths, and Path.Combine gives back a
            ' rooted second argument unchanged, so they are deleted as they are.
            For Each fichero In {"cor2.exe", "cor3.exe", simple, doble, arrancado}
                IO.File.Delete(IO.Path.Combine(carpeta, fichero))
            Next
        End Try
    End Sub
End Class
