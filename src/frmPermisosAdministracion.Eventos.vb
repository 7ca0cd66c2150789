' Event handlers for an administration permissions form that write each setting to the database as
' soon as a switch changes or a choice button is clicked. The writes go through
' _connection.GrabacionBD directly or through the helpers SaveTerminalOption, GuardarInterruptor
' and ElegirEnFila. Each switch raises CambiaValor and exposes Valor, and its handler reads Valor
' after the change. Some switches form groups where turning one on clears the others: the three
' pricing modes, and blind and full cash close. MouseMove handlers on labels and switches fill
' txtHelp with a help text, and nothing is held back for a later save.
Imports Resources

Partial Public Class frmPermisosAdministracion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both branches write statement 12006 first. Turning blind close on then adds 24359, clears
    ''' btnCierrecaja and writes 11770, the statement ApplyFullCashClose writes when full close goes
    ''' off, so the database gets that mode's off statement as well as the switch being cleared.
    ''' </summary>
    Private Sub ApplyBlindCashClose() Handles btnCierreCiegoParcial.CambiaValor
        If btnCierreCiegoParcial.Valor = False Then
            _connection.GrabacionBD(StringResources.DecodeString(12006))
        Else
            _connection.GrabacionBD(StringResources.DecodeString(12006))
            _connection.GrabacionBD(StringResources.DecodeString(24359))
            btnCierrecaja.Valor = False
            _connection.GrabacionBD(StringResources.DecodeString(11770))
        End If
    End Sub
    ''' <summary>
    ''' Runs on every mouse move over the label or the switch, so txtHelp is rewritten many times
    ''' per hover; the text is the StringResources entry with key 24495.
    ''' </summary>
    Private Sub ShowBlindCashCloseHelp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Label6.MouseMove, btnCierreCiegoParcial.MouseMove

        txtHelp.Text = StringResources.DecodeString(24495)
    End Sub
    ''' <summary>
    ''' Salon, terminal and sale-type pricing are mutually exclusive modes. Statement 25159 is
    ''' written in both branches. Turning this mode on adds 25274, then switches the other two modes
    ''' off and writes their off statements, 25395 and 25516.
    ''' </summary>
    Private Sub ApplySalonPricing() Handles btnPrecioSalon.CambiaValor
        If btnPrecioSalon.Valor = False Then
            _connection.GrabacionBD(StringResources.DecodeString(25159))
        Else
            _connection.GrabacionBD(StringResources.DecodeString(25159))
            _connection.GrabacionBD(StringResources.DecodeString(25274))
            btnPrecioterminal.Valor = False
            _connection.GrabacionBD(StringResources.DecodeString(25395))
            btnPrecioTipoVenta.Valor = False
            _connection.GrabacionBD(StringResources.DecodeString(25516))
        End If
    End Sub
    ''' <summary>
    ''' Same shape as ApplySalonPricing, with 25395 as this mode's common statement and 25639 as its
    ''' extra one. When on, it clears salon and sale-type pricing and writes their statements 25159
    ''' and 25516.
    ''' </summary>
    Private Sub ApplyTerminalPricing() Handles btnPrecioterminal.CambiaValor
        If btnPrecioterminal.Valor = False Then
            _connection.GrabacionBD(StringResources.DecodeString(25395))
        Else
            _connection.GrabacionBD(StringResources.DecodeString(25395))
            _connection.GrabacionBD(StringResources.DecodeString(25639))
            btnPrecioSalon.Valor = False
            _connection.GrabacionBD(StringResources.DecodeString(25159))
            btnPrecioTipoVenta.Valor = False
            _connection.GrabacionBD(StringResources.DecodeString(25516))
        End If
    End Sub
    ''' <summary>
    ''' Terminal pricing and salon pricing show the same help text, key 25766.
    ''' </summary>
    Private Sub ShowTerminalPriceHelp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Label8.MouseMove, btnPrecioterminal.MouseMove
        txtHelp.Text = StringResources.DecodeString(25766)
    End Sub
    Private Sub ShowSalonPriceHelp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Label9.MouseMove, btnPrecioSalon.MouseMove
        txtHelp.Text = StringResources.DecodeString(25766)
    End Sub
    ''' <summary>
    ''' Statement 26310 is written in both branches; only turning the price key on adds 26435. No
    ''' other switch is touched.
    ''' </summary>
    Private Sub ApplyPriceKeyRequirement() Handles btnPedirClavePrecio.CambiaValor
        If btnPedirClavePrecio.Valor = False Then
            _connection.GrabacionBD(StringResources.DecodeString(26310))
        Else
            _connection.GrabacionBD(StringResources.DecodeString(26310))
            _connection.GrabacionBD(StringResources.DecodeString(26435))
        End If
    End Sub
    ''' <summary>
    ''' Fires only over Label11, not over the btnPedirClavePrecio switch itself.
    ''' </summary>
    Private Sub ShowPriceKeyHelp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Label11.MouseMove
        txtHelp.Text = StringResources.DecodeString(26567)
    End Sub
    ''' <summary>
    ''' Statement 26811 runs in both branches, and only turning the option on adds 26957 after it.
    ''' </summary>
    Private Sub ApplyEmployeeKitchenSend() Handles btnEmpleadosEnviarCocina.CambiaValor
        If btnEmpleadosEnviarCocina.Valor = False Then
            _connection.GrabacionBD(StringResources.DecodeString(26811))

        Else
            _connection.GrabacionBD(StringResources.DecodeString(26811))
            _connection.GrabacionBD(StringResources.DecodeString(26957))

        End If
    End Sub
    Private Sub ShowEmployeeKitchenHelp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles lblEmpleadosEnviarCocina.MouseMove
        txtHelp.Text = StringResources.DecodeString(27109)
    End Sub
    ''' <summary>
    ''' Shows key 14412, the help for the print-after switch handled below.
    ''' </summary>
    Private Sub ShowPrintAfterHelp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Label12.MouseMove
        txtHelp.Text = StringResources.DecodeString(14412)
    End Sub

    ''' <summary>
    ''' Statement 27283 is written in both branches; turning the option on adds 27406 after it.
    ''' </summary>
    Private Sub ApplyPrintAfter() Handles btnDespuesImprimir.CambiaValor
        If btnDespuesImprimir.Valor = False Then
            _connection.GrabacionBD(StringResources.DecodeString(27283))

        Else
            _connection.GrabacionBD(StringResources.DecodeString(27283))
            _connection.GrabacionBD(StringResources.DecodeString(27406))
        End If
    End Sub

    ''' <summary>
    ''' When turned on, this handler writes the salon statement 25159 before clearing
    ''' btnPrecioSalon, then its own 25516 and 27536, and then clears btnPrecioterminal and writes
    ''' 25395. The statement order therefore differs from the other two pricing handlers, which
    ''' write their own statements first.
    ''' </summary>
    Private Sub ApplySaleTypePricing() Handles btnPrecioTipoVenta.CambiaValor
        If btnPrecioTipoVenta.Valor = False Then
            _connection.GrabacionBD(StringResources.DecodeString(25516))
        Else
            _connection.GrabacionBD(StringResources.DecodeString(25159))
            btnPrecioSalon.Valor = False
            _connection.GrabacionBD(StringResources.DecodeString(25516))
            _connection.GrabacionBD(StringResources.DecodeString(27536))
            btnPrecioterminal.Valor = False
            _connection.GrabacionBD(StringResources.DecodeString(25395))

        End If
    End Sub
    Private Sub ShowSaleTypeHelp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPrecioTipoVenta.MouseMove
        txtHelp.Text = StringResources.DecodeString(27666)
    End Sub

    ''' <summary>
    ''' Marks the clicked kitchen button as the only chosen one. All three buttons get the normal
    ''' background from _colorHelper, then the sender gets the focus color through a property set by
    ''' name with CallByName, because sender is typed Object.
    ''' </summary>
    Private Sub ChooseKitchenTicket(sender As Object, e As EventArgs) Handles btnCocina3.Click, btnCocina2.Click, btnCocina1.Click
        btnCocina1.BackColor = _colorHelper.ObtenercolorFondoBoton
        btnCocina2.BackColor = _colorHelper.ObtenercolorFondoBoton
        btnCocina3.BackColor = _colorHelper.ObtenercolorFondoBoton
        CallByName(sender, StringResources.DecodeString(12713), CallType.Let, _colorHelper.ObtenerColor_Foco)
        ' Statement 28268 runs before the second statement. The second one joins 28387, a property
        ' of the clicked button read by name, and 13000, so the stored value comes from whichever
        ' of btnCocina1 to btnCocina3 raised Click.
        _connection.GrabacionBD(StringResources.DecodeString(28268))
        _connection.GrabacionBD(StringResources.DecodeString(28387) & CallByName(sender, StringResources.DecodeString(12993), CallType.Get) & StringResources.DecodeString(13000))
    End Sub
    Private Sub ShowKitchenTicketHelp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles btnCocina3.MouseMove, btnCocina2.MouseMove, btnCocina1.MouseMove, Label13.MouseMove
        txtHelp.Text = StringResources.DecodeString(28529)
    End Sub

    ''' <summary>
    ''' Saves an option of this salon and terminal, 'S' or 'N', in their row of permisos_cajas, where
    ''' CargarDatosPermisosEmpleados reads it with _salonCode and _terminalCode.
    ''' </summary>
    Private Sub SaveTerminalOption(column As String, switch As btnOnOff)
        ' The column name is joined into the SQL text, while the value and keys are bound to the ?
        ' markers in order. Callers must therefore pass a real column name of permisos_cajas, and
        ' each caller here passes a literal. For example, a switch turned on stores "S" in that
        ' column for the current salon and terminal.
        _connection.GrabacionBD("UPDATE permisos_cajas SET " & column & " = ? WHERE salon = ? AND terminal = ?",
                                If(switch.Valor, "S", "N"), _salonCode, _terminalCode)
    End Sub

    Private Sub SaveSalons() Handles bt_utilizarsalones.CambiaValor
        ' These five options are stored per salon and terminal through SaveTerminalOption. The
        ' switches after them go through GuardarInterruptor, which is passed only the connection,
        ' the column name and the switch.
        SaveTerminalOption("utilizar_salones", bt_utilizarsalones)
    End Sub

    Private Sub SaveCashDeskEmployee() Handles btnPedirEmpleadoCaja.CambiaValor
        SaveTerminalOption("pedir_empleado_caja", btnPedirEmpleadoCaja)
    End Sub

    Private Sub SavePhoneOrders() Handles btnActivarPTelefonico.CambiaValor
        SaveTerminalOption("activar_ptelefonico", btnActivarPTelefonico)
    End Sub

    Private Sub SaveReservations() Handles btnActivarReservas.CambiaValor
        SaveTerminalOption("activar_reservas", btnActivarReservas)
    End Sub

    Private Sub SaveCustomerDisplay() Handles btnActivarVisor.CambiaValor
        SaveTerminalOption("activar_visor", btnActivarVisor)
    End Sub

    Private Sub SaveMenuPassword() Handles btnPedirPwdEntrar.CambiaValor
        ' Each of these handlers passes its own column name with its switch, so adding an option
        ' needs only a new handler line of the same shape.
        GuardarInterruptor(_connection, "pedir_pwd_entrar", btnPedirPwdEntrar)
    End Sub

    Private Sub SaveCashBoxPassword() Handles btnActivarPwdCajetin.CambiaValor
        GuardarInterruptor(_connection, "activar_pwd_cajetin", btnActivarPwdCajetin)
    End Sub

    Private Sub SaveManagerPassword() Handles btnPedirClaveGerencia.CambiaValor
        GuardarInterruptor(_connection, "pedir_clave_gerencia", btnPedirClaveGerencia)
    End Sub

    Private Sub SaveEmployeeSelectionPassword() Handles bt_pedircontrasena.CambiaValor
        GuardarInterruptor(_connection, "pedir_contrasena", bt_pedircontrasena)
    End Sub

    Private Sub SaveSalonEmployee() Handles bt_pedirempleado.CambiaValor
        GuardarInterruptor(_connection, "pedir_empleado", bt_pedirempleado)
    End Sub

    Private Sub SaveEmployeePassword() Handles btnPedirPwdEmpEntrar.CambiaValor
        GuardarInterruptor(_connection, "pedir_pwd_emp_entrar", btnPedirPwdEmpEntrar)
    End Sub

    Private Sub SaveClosingEmail() Handles btnEmailcierre.CambiaValor
        GuardarInterruptor(_connection, "email_cierre", btnEmailcierre)
    End Sub

    Private Sub SaveReservationConfirmation() Handles btnConfirmacionReserva.CambiaValor
        GuardarInterruptor(_connection, "confirmacion_reserva", btnConfirmacionReserva)
    End Sub

    Private Sub SaveTip() Handles btnActivarPropina.CambiaValor
        GuardarInterruptor(_connection, "activar_propina", btnActivarPropina)
    End Sub

    Private Sub SaveIdleEmployee() Handles btnPedirEmpleadoInactividad.CambiaValor
        GuardarInterruptor(_connection, "pedir_empleado_inactividad", btnPedirEmpleadoInactividad)
    End Sub

    ''' <summary>
    ''' Turning full cash close off writes the statement that ApplyBlindCashClose uses for it.
    ''' Turning it on saves it and turns blind close off, so the two close modes are never both on.
    ''' </summary>
    Private Sub ApplyFullCashClose() Handles btnCierrecaja.CambiaValor
        If btnCierrecaja.Valor = False Then
            _connection.GrabacionBD(StringResources.DecodeString(11770))
        Else
            GuardarInterruptor(_connection, "cierre_caja", btnCierrecaja)
            btnCierreCiegoParcial.Valor = False
            _connection.GrabacionBD(StringResources.DecodeString(12006))
        End If
    End Sub

    Private Sub ChooseCashTicket(sender As Object, e As EventArgs) Handles btnTicket1.Click, btnTicket2.Click, btnTicket3.Click
        ' Cash and restaurant start numbers are chosen like the kitchen row, but through
        ' ElegirEnFila. It gets the column name, the clicked button and the three buttons of that
        ' row.
        ElegirEnFila(_connection, _colorHelper, "inicio_ticket_caja", sender, btnTicket1, btnTicket2, btnTicket3)
    End Sub

    Private Sub ChooseRestaurantTicket(sender As Object, e As EventArgs) Handles btnPreticket1.Click, btnPreticket2.Click, btnPreticket3.Click
        ElegirEnFila(_connection, _colorHelper, "inicio_ticket_restaurante", sender, btnPreticket1, btnPreticket2, btnPreticket3)
    End Sub

    Private Sub ShowTipHelp(sender As Object, e As MouseEventArgs) Handles Label1.MouseMove
        ' From here on the help texts are literal Spanish strings instead of StringResources
        ' lookups. Each one is shown on mouse move over its label and, for most of them, over its
        ' switch or buttons too.
        txtHelp.Text = "Permite cobrar propinas con tarjeta en la marcha atrás."
    End Sub

    Private Sub ShowIdleEmployeeHelp(sender As Object, e As MouseEventArgs) Handles Label2.MouseMove
        txtHelp.Text = "Pide el empleado cuando el terminal queda inactivo los minutos indicados."
    End Sub

    Private Sub ShowSalonsHelp(sender As Object, e As MouseEventArgs) Handles Lblutilizarsalones.MouseMove, bt_utilizarsalones.MouseMove
        txtHelp.Text = "Permite trabajar con salones en este terminal."
    End Sub

    Private Sub ShowEmployeeSelectionPasswordHelp(sender As Object, e As MouseEventArgs) Handles lblpedircontrasena.MouseMove, bt_pedircontrasena.MouseMove
        txtHelp.Text = "Pide la contraseña al seleccionar un empleado."
    End Sub

    Private Sub ShowSalonEmployeeHelp(sender As Object, e As MouseEventArgs) Handles lblpedirempleado.MouseMove, bt_pedirempleado.MouseMove
        txtHelp.Text = "Pide la contraseña de los empleados en el salón."
    End Sub

    Private Sub ShowCashBoxPasswordHelp(sender As Object, e As MouseEventArgs) Handles lblActivarPwdCajetin.MouseMove, btnActivarPwdCajetin.MouseMove
        txtHelp.Text = "Activa la contraseña del cajetín del terminal."
    End Sub

    Private Sub ShowFullCashCloseHelp(sender As Object, e As MouseEventArgs) Handles lblCierrecaja.MouseMove, btnCierrecaja.MouseMove
        txtHelp.Text = "Hace solo el cierre del turno en caja; apaga el cierre ciego."
    End Sub

    Private Sub ShowReservationConfirmationHelp(sender As Object, e As MouseEventArgs) Handles lblConfirmacionReserva.MouseMove, btnConfirmacionReserva.MouseMove
        txtHelp.Text = "Pide la confirmación de cada reserva."
    End Sub

    Private Sub ShowClosingEmailHelp(sender As Object, e As MouseEventArgs) Handles lblEmailcierre.MouseMove, btnEmailcierre.MouseMove
        txtHelp.Text = "Envía por correo electrónico el cierre de turno."
    End Sub

    Private Sub ShowManagerPasswordHelp(sender As Object, e As MouseEventArgs) Handles lblPedirClaveGerencia.MouseMove, btnPedirClaveGerencia.MouseMove
        txtHelp.Text = "Pide la contraseña de gerencia para devolver una operación."
    End Sub

    Private Sub ShowCashDeskEmployeeHelp(sender As Object, e As MouseEventArgs) Handles lblPedirEmpleadoCaja.MouseMove, btnPedirEmpleadoCaja.MouseMove
        txtHelp.Text = "Pide la contraseña de los empleados al entrar en la caja de este terminal."
    End Sub

    Private Sub ShowEmployeePasswordHelp(sender As Object, e As MouseEventArgs) Handles lblPedirPwdEmpEntrar.MouseMove, btnPedirPwdEmpEntrar.MouseMove
        txtHelp.Text = "Pide la contraseña a los empleados al entrar."
    End Sub

    Private Sub ShowMenuPasswordHelp(sender As Object, e As MouseEventArgs) Handles lblPedirPwdEntrar.MouseMove, btnPedirPwdEntrar.MouseMove
        txtHelp.Text = "Pide la contraseña al entrar al menú."
    End Sub

    ''' <summary>
    ''' Covers the label and all three start-number buttons, so hovering any of them shows the same
    ''' text.
    ''' </summary>
    Private Sub ShowCashTicketHelp(sender As Object, e As MouseEventArgs) Handles lblTicket1.MouseMove, btnTicket1.MouseMove, btnTicket2.MouseMove, btnTicket3.MouseMove
        txtHelp.Text = "Elige el número con que empiezan los tickets de caja."
    End Sub

    Private Sub ShowRestaurantTicketHelp(sender As Object, e As MouseEventArgs) Handles lblPreticket1.MouseMove, btnPreticket1.MouseMove, btnPreticket2.MouseMove, btnPreticket3.MouseMove
        txtHelp.Text = "Elige el número con que empiezan los tickets de restaurante."
    End Sub

    Private Sub bt_saliropciones_Click(sender As Object, e As EventArgs) Handles bt_saliropciones.Click
        ' Every setting is already written when its switch changes or its button is clicked, so
        ' closing needs no save step.
        Close()
    End Sub
End Class
