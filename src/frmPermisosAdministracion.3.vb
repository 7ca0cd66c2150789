Imports Resources

Partial Public Class frmPermisosAdministracion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both branches write the same first statement. Switching on adds a second one, then turns off
    ''' the full cash-close button and writes its statement too, so the two close modes are never
    ''' both on.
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
    ''' The help text is reset on every mouse move over the label or its button, not just on entry.
    ''' </summary>
    Private Sub ShowCashCloseHelp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Label6.MouseMove, btnCierreCiegoParcial.MouseMove

        txtHelp.Text = StringResources.DecodeString(24495)
    End Sub
    ''' <summary>
    ''' Pricing by dining room, by terminal and by sale type exclude each other. Switching one on
    ''' clears the other two buttons and writes the matching statement for each.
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
    ''' This is the same exclusion as the dining-room handler, with this option's own statements.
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
    Private Sub ShowSalonPriceHelp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Label8.MouseMove, btnPrecioterminal.MouseMove
        txtHelp.Text = StringResources.DecodeString(25766)
    End Sub
    Private Sub ShowPriceTypeHelp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Label9.MouseMove, btnPrecioSalon.MouseMove
        txtHelp.Text = StringResources.DecodeString(25766)
    End Sub
    ''' <summary>
    ''' Both branches write the same statement, and switching on adds a second one. The kitchen-send
    ''' and print-after handlers follow the same pattern.
    ''' </summary>
    Private Sub ApplyPriceKeyRequirement() Handles btnPedirClavePrecio.CambiaValor
        If btnPedirClavePrecio.Valor = False Then
            _connection.GrabacionBD(StringResources.DecodeString(26310))
        Else
            _connection.GrabacionBD(StringResources.DecodeString(26310))
            _connection.GrabacionBD(StringResources.DecodeString(26435))
        End If
    End Sub
    Private Sub ShowPriceKeyHelp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Label11.MouseMove
        txtHelp.Text = StringResources.DecodeString(26567)
    End Sub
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
    Private Sub ShowKitchenHelp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Label12.MouseMove
        txtHelp.Text = StringResources.DecodeString(14412)
    End Sub

    Private Sub ApplyPrintAfter() Handles btnDespuesImprimir.CambiaValor
        If btnDespuesImprimir.Valor = False Then
            _connection.GrabacionBD(StringResources.DecodeString(27283))

        Else
            _connection.GrabacionBD(StringResources.DecodeString(27283))
            _connection.GrabacionBD(StringResources.DecodeString(27406))
        End If
    End Sub

    ''' <summary>
    ''' The on branch clears dining-room pricing first, then writes this option's own statements,
    ''' then clears terminal pricing.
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
    ''' Only one kitchen button stays highlighted, because all three get the default background
    ''' before the clicked one gets the focus colour.
    ''' </summary>
    Private Sub LoadKitchenButtons(sender As Object, e As EventArgs) Handles btnCocina3.Click, btnCocina2.Click, btnCocina1.Click
        btnCocina1.BackColor = _colorHelper.ObtenercolorFondoBoton
        btnCocina2.BackColor = _colorHelper.ObtenercolorFondoBoton
        btnCocina3.BackColor = _colorHelper.ObtenercolorFondoBoton
        ' CallByName sets the property through late binding on sender, so sender must be one of
        ' the kitchen buttons. A member that does not exist fails at run time.
        CallByName(sender, StringResources.DecodeString(12713), CallType.Let, _colorHelper.ObtenerColor_Foco)
        _connection.GrabacionBD(StringResources.DecodeString(28268))
        ' The chosen kitchen is saved by joining a value read from the clicked button between two
        ' fixed parts of the statement. The first write always runs before it.
        _connection.GrabacionBD(StringResources.DecodeString(28387) & CallByName(sender, StringResources.DecodeString(12993), CallType.Get) & StringResources.DecodeString(13000))
    End Sub
    Private Sub ShowPrintHelp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles btnCocina3.MouseMove, btnCocina2.MouseMove, btnCocina1.MouseMove, Label13.MouseMove
        txtHelp.Text = StringResources.DecodeString(28529)
    End Sub
End Class
