Imports Permisos
Imports Resources

''' <summary>
''' The screen as the program opens it: built by Instance and shown, its Load stops at its first
''' hidden query; its switches and buttons are then clicked.
''' </summary>
Public Class AdministracionTests
    Inherits Base

    Private Function Abrir() As frmPermisosAdministracion
        Dim administracion = frmPermisosAdministracion.Instance(Conexion()._conexion, Disco, Proc, "")
        Dim errores = ErroresDeCarga(Sub() administracion.Show())
        ' Single fails the test unless showing the form raised exactly one Load exception, and
        ' that one must carry the text of resource 6318; the form is still returned, so each test
        ' works on it with Load cut short there.
        Assert.Contains(StringResources.DecodeString(6318), errores.Single().Message)
        Return administracion
    End Function

    <Theory>
    <InlineData("btnPedirPwdEntrar", "pedir_pwd_entrar")>
    <InlineData("btnActivarPwdCajetin", "activar_pwd_cajetin")>
    <InlineData("btnPedirClaveGerencia", "pedir_clave_gerencia")>
    <InlineData("bt_pedircontrasena", "pedir_contrasena")>
    <InlineData("bt_pedirempleado", "pedir_empleado")>
    <InlineData("btnPedirPwdEmpEntrar", "pedir_pwd_emp_entrar")>
    <InlineData("btnEmailcierre", "email_cierre")>
    <InlineData("btnConfirmacionReserva", "confirmacion_reserva")>
    <InlineData("btnActivarPropina", "activar_propina")>
    <InlineData("btnPedirEmpleadoInactividad", "pedir_empleado_inactividad")>
    Public Sub CadaOpcionGlobalSeGuardaEnAmbosEstados(interruptor As String, columna As String)
        ' Buscar searches the whole control tree by name and fails unless exactly one control
        ' matches.
        Dim boton = Buscar(Of btnOnOff)(Abrir(), interruptor)

        ' On the fresh permisos row the switch starts off, so the first click saves S and the
        ' second saves N; permisos holds a single row, so Leer reads the one the form wrote.
        Clic(boton)
        Assert.Equal("S", Leer("SELECT " & columna & " FROM permisos"))
        Clic(boton)
        Assert.Equal("N", Leer("SELECT " & columna & " FROM permisos"))
    End Sub

    <Theory>
    <InlineData("bt_utilizarsalones", "utilizar_salones")>
    <InlineData("btnPedirEmpleadoCaja", "pedir_empleado_caja")>
    <InlineData("btnActivarPTelefonico", "activar_ptelefonico")>
    <InlineData("btnActivarReservas", "activar_reservas")>
    <InlineData("btnActivarVisor", "activar_visor")>
    Public Sub CadaOpcionDelTerminalSeGuardaEnSuFila(interruptor As String, columna As String)
        ' A second terminal, 08, with another disco and procesador, lets the test check that the
        ' click writes only the row of the test terminal, 07.
        Conexion().GrabacionBD("INSERT INTO permisos_cajas (salon, terminal, disco, procesador) VALUES ('02', '08', 'OTRO', 'OTRO')")
        Dim boton = Buscar(Of btnOnOff)(Abrir(), interruptor)
        ' The terminal number goes in as a positional parameter, so one query serves both rows.
        Dim valor = Function(terminal As String) Leer("SELECT " & columna & " FROM permisos_cajas WHERE terminal = ?", terminal)

        Clic(boton)
        Assert.Equal("S", valor("07"))
        ' Row 08 keeps the value it got on insert, which shows the UPDATE is limited to the test
        ' terminal's row.
        Assert.Equal("N", valor("08"))
        Clic(boton)
        Assert.Equal("N", valor("07"))
    End Sub

    ''' <summary>
    ''' Full cash close on is saved and turns blind close off; the statements that turn blind close
    ''' off and full cash close off are the hidden ones that ApplyBlindCashClose uses.
    ''' </summary>
    <Fact>
    Public Sub ElCierreDeCajaApagaElCierreCiego()
        Dim administracion = Abrir()
        ' Blind close is turned on first, so that turning full cash close on can be seen to turn
        ' it off.
        administracion.btnCierreCiegoParcial.Valor = True

        ' Invocar rethrows the inner exception of the reflective call, so the message checked
        ' below is the form's own, not a TargetInvocationException wrapper.
        Dim alEncender = Assert.ThrowsAny(Of Exception)(Sub() Clic(administracion.btnCierrecaja))
        ' The exception comes after cierre_caja is already saved as S, so the write is not lost
        ' when the following statement fails.
        Assert.Equal("S", Leer("SELECT cierre_caja FROM permisos"))
        Assert.False(administracion.btnCierreCiegoParcial.Valor)
        Assert.Contains(StringResources.DecodeString(12006), alEncender.Message)

        ' Turning the switch off stops at a different statement, the one with resource 11770.
        Dim alApagar = Assert.ThrowsAny(Of Exception)(Sub() Clic(administracion.btnCierrecaja))
        Assert.Contains(StringResources.DecodeString(11770), alApagar.Message)
    End Sub

    <Theory>
    <InlineData("btnTicket", "inicio_ticket_caja")>
    <InlineData("btnPreticket", "inicio_ticket_restaurante")>
    Public Sub CadaFilaDeTicketsGuardaLaEleccion(fila As String, columna As String)
        Dim administracion = Abrir()

        ' Button 1 is clicked and then button 3, so the saved value must be the last choice and
        ' not the first.
        Clic(Buscar(Of Button)(administracion, fila & "1"))
        Clic(Buscar(Of Button)(administracion, fila & "3"))

        ' Each button's Tag holds the value that is written to the column, so Tag and the column
        ' are compared as objects.
        Assert.Equal(Buscar(Of Button)(administracion, fila & "3").Tag, Leer("SELECT " & columna & " FROM permisos"))
        ' Foco, the #FFC000 highlight, moves to the chosen button and leaves the one chosen
        ' before.
        Assert.Equal(Foco, Buscar(Of Button)(administracion, fila & "3").BackColor)
        Assert.NotEqual(Foco, Buscar(Of Button)(administracion, fila & "1").BackColor)
    End Sub

    <Fact>
    Public Sub CadaEtiquetaMuestraLaAyudaDeSuOpcion()
        Dim administracion = Abrir()
        ComprobarAyudas(administracion, administracion.txtHelp,
                        "Label1", "Label2", "Lblutilizarsalones bt_utilizarsalones", "lblpedircontrasena bt_pedircontrasena",
                        "lblpedirempleado bt_pedirempleado", "lblActivarPwdCajetin btnActivarPwdCajetin", "lblCierrecaja btnCierrecaja",
                        "lblConfirmacionReserva btnConfirmacionReserva", "lblEmailcierre btnEmailcierre",
                        "lblPedirClaveGerencia btnPedirClaveGerencia", "lblPedirEmpleadoCaja btnPedirEmpleadoCaja",
                        "lblPedirPwdEmpEntrar btnPedirPwdEmpEntrar", "lblPedirPwdEntrar btnPedirPwdEntrar",
                        "lblTicket1 btnTicket1 btnTicket2 btnTicket3", "lblPreticket1 btnPreticket1 btnPreticket2 btnPreticket3")
    End Sub

    ''' <summary>
    ''' The fifth file set, with no staged copy: the live file is staged, the new one is copied in as
    ''' the live one, and that one is started.
    ''' </summary>
    <Fact>
    Public Sub ElQuintoEnlaceArrancaElProgramaQueAcabaDeCopiar()
        ' The decoded resource is appended to StartupPath as it is, with no Path.Combine, so the
        ' whole remainder of each path comes from the resource.
        Dim ruta = Function(n As Integer) Application.StartupPath & StringResources.DecodeString(n)
        Dim arrancado = IO.Path.Combine(IO.Path.GetTempPath(), "enlace-arrancado")
        ' A marker left by an earlier run would let the test pass without anything being started,
        ' so it is removed first.
        IO.File.Delete(arrancado)
        IO.File.WriteAllText(ruta(20898), "")
        IO.File.WriteAllText(ruta(20970), "")
        ' This script's only effect is to create the marker, so the marker appears only if this
        ' script, or a copy of it, is what gets started.
        IO.File.WriteAllText(ruta(21003), "#!/bin/sh" & vbLf & "touch " & arrancado & vbLf)
        ' chmod makes the script executable; the test waits for chmod to finish before switching.
        Diagnostics.Process.Start("chmod", "+x """ & ruta(21003) & """").WaitForExit()
        Try
            frmPermisosAdministracion.Instance(Conexion()._conexion, Disco, Proc, "").CambiarEnlace()

            ' The started program runs on its own, so the test polls up to 50 times every 100 ms,
            ' about 5 seconds in all.
            For espera = 1 To 50
                If IO.File.Exists(arrancado) Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Assert.True(IO.File.Exists(arrancado))
        Finally
            ' 20931 is never written by the test, but it is deleted as well so that anything
            ' CambiarEnlace leaves under that name is removed; File.Delete does nothing for a
            ' missing file.
            For Each n In {20898, 20931, 20970, 21003}
                IO.File.Delete(ruta(n))
            Next
            IO.File.Delete(arrancado)
        End Try
    End Sub

    <Fact>
    Public Sub SalirCierraLaPantalla()
        Clic(Abrir().bt_saliropciones)

        ' Clicking exit must close the form itself and not merely hide it, since hidden forms
        ' still count in OpenForms.
        Assert.Empty(Application.OpenForms.OfType(Of frmPermisosAdministracion))
    End Sub
End Class
