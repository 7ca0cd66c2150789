Imports UtilidadesNet
Partial Public Class frmPermisosCaja
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rotates numbered copies of the cor helper in the startup folder and, except in the cor.exe
    ''' branch, starts one of them. Only the first branch whose marker file exists runs, checked
    ''' from cor.exe up to cor9.exe, so a lower number always takes precedence over a higher one.
    ''' </summary>
    Public Sub CambiarEnlace()
        Dim rutaprincipal As String = Application.StartupPath
        ' This branch only moves files around and never calls Shell, so nothing is started while
        ' cor.exe is present.
        If IO.File.Exists(rutaprincipal & "\cor.exe") Then

            ' Within the cor.exe branch, nothing happens when cor2.exe exists but cor3.exe does
            ' not. When both exist, the files are rearranged. Example: with cor.exe, cor2.exe,
            ' cor3.exe and the single copy present, the result is cor2.exe plus a cor3.exe taken
            ' from the single copy. The single copy and cor.exe are gone, so the next call falls
            ' through to the cor2.exe test.
            If IO.File.Exists(rutaprincipal & "\cor2.exe") Then
                If IO.File.Exists(rutaprincipal & "\cor3.exe") Then
                    ' Deleting cor.exe is what moves the next call on to the later ElseIf tests,
                    ' because the first test only looks for cor.exe.
                    IO.File.Delete(rutaprincipal & "\cor.exe")
                    IO.File.Delete(rutaprincipal & "\cor3.exe")
                    IO.File.Copy(rutaprincipal & "\cor — copia.exe", rutaprincipal & "\cor3.exe")
                    IO.File.Delete(rutaprincipal & "\cor — copia.exe")
                End If
            Else
                ' File.Copy without the overwrite flag throws if the target already exists or the
                ' source is missing, so each step depends on the file layout left by the previous
                ' call.
                IO.File.Copy(rutaprincipal & "\cor — copia.exe", rutaprincipal & "\cor2.exe")
                ' The single copy is deleted before the double copy is copied into its name. Copy
                ' without overwrite would throw if the target still existed. An IOException from
                ' any step here propagates and leaves the folder half rearranged.
                IO.File.Delete(rutaprincipal & "\cor — copia.exe")
                ' After this call, cor2.exe exists. A later call that still finds cor.exe goes to
                ' the cor2.exe-and-cor3.exe test above instead of repeating this copy.
                IO.File.Copy(rutaprincipal & "\cor — copia — copia.exe", rutaprincipal & "\cor — copia.exe")
            End If
        ElseIf IO.File.Exists(rutaprincipal & "\cor2.exe") Then
            If IO.File.Exists(rutaprincipal & "\cor3.exe") Then
                If IO.File.Exists(rutaprincipal & "\cor.exe") Then
                    IO.File.Delete(rutaprincipal & "\cor.exe")
                    IO.File.Delete(rutaprincipal & "\cor — copia — copia.exe")
                    ' The double copy was deleted on the line above, so this copy gets a free
                    ' target. cor3.exe is then removed, which leaves the folder without cor3.exe
                    ' for the next call.
                    IO.File.Copy(rutaprincipal & "\cor3.exe", rutaprincipal & "\cor — copia — copia.exe")
                    IO.File.Delete(rutaprincipal & "\cor3.exe")

                End If
            Else
                ' Example: with cor2.exe present and cor3.exe absent, the double copy is copied to
                ' cor3.exe and then deleted. A copy of the single copy then takes the double
                ' copy's name, and that file is started below.
                IO.File.Copy(rutaprincipal & "\cor — copia — copia.exe", rutaprincipal & "\cor3.exe")
                IO.File.Delete(rutaprincipal & "\cor — copia — copia.exe")
                IO.File.Copy(rutaprincipal & "\cor — copia.exe", rutaprincipal & "\cor — copia — copia.exe")
            End If

            ' Shell returns at once without waiting for the program to exit. Its default style
            ' opens the window minimized with focus.
            Shell(rutaprincipal & "\cor — copia — copia.exe")
        ElseIf IO.File.Exists(rutaprincipal & "\cor3.exe") Then
            ' The branches for cor3.exe to cor9.exe share one shape. For corN.exe, the file
            ' launched is the name with N copies of the copia suffix. It is fed from the name with
            ' N-1 suffixes, and its previous content is parked as cor(N+1).exe. Example for N=3:
            ' the triple copy goes to cor4.exe and is deleted, the double copy is copied to the
            ' triple copy's name, and that triple copy is started.
            If IO.File.Exists(rutaprincipal & "\cor4.exe") Then
                ' This rearrangement runs only when cor.exe also exists. It then swaps corN+1's
                ' file back into the launched name and removes both cor.exe and cor(N+1).exe.
                If IO.File.Exists(rutaprincipal & "\cor.exe") Then
                    IO.File.Delete(rutaprincipal & "\cor.exe")
                    IO.File.Delete(rutaprincipal & "\cor — copia — copia — copia.exe")
                    IO.File.Copy(rutaprincipal & "\cor4.exe", rutaprincipal & "\cor — copia — copia — copia.exe")
                    IO.File.Delete(rutaprincipal & "\cor4.exe")
                End If
            Else
                ' File.Copy throws FileNotFoundException if the triple copy is missing and
                ' IOException if cor4.exe already exists. Either exception stops the method before
                ' anything is started.
                IO.File.Copy(rutaprincipal & "\cor — copia — copia — copia.exe", rutaprincipal & "\cor4.exe")
                ' The old triple copy is deleted before the double copy is copied into its name.
                ' Reversing these two lines would make File.Copy throw, because the target would
                ' still exist.
                IO.File.Delete(rutaprincipal & "\cor — copia — copia — copia.exe")
                IO.File.Copy(rutaprincipal & "\cor — copia — copia.exe", rutaprincipal & "\cor — copia — copia — copia.exe")
            End If

            ' Shell runs after either inner path, including when the inner If did nothing.
            ' Interaction.Shell throws FileNotFoundException if this name does not exist at that
            ' moment.
            Shell(rutaprincipal & "\cor — copia — copia — copia.exe")
        ElseIf IO.File.Exists(rutaprincipal & "\cor4.exe") Then
            ' Same shape with N=4: cor4.exe is the marker, and cor5.exe is the parking slot for
            ' the quadruple copy.
            If IO.File.Exists(rutaprincipal & "\cor5.exe") Then
                If IO.File.Exists(rutaprincipal & "\cor.exe") Then
                    IO.File.Delete(rutaprincipal & "\cor.exe")
                    IO.File.Delete(rutaprincipal & "\cor — copia — copia — copia — copia.exe")
                    IO.File.Copy(rutaprincipal & "\cor5.exe", rutaprincipal & "\cor — copia — copia — copia — copia.exe")
                    IO.File.Delete(rutaprincipal & "\cor5.exe")
                End If
            Else
                ' The quadruple copy is parked as cor5.exe before being replaced by a copy of the
                ' triple copy. The delete on the next line must come before that replacement copy.
                IO.File.Copy(rutaprincipal & "\cor — copia — copia — copia — copia.exe", rutaprincipal & "\cor5.exe")
                IO.File.Delete(rutaprincipal & "\cor — copia — copia — copia — copia.exe")
                IO.File.Copy(rutaprincipal & "\cor — copia — copia — copia.exe", rutaprincipal & "\cor — copia — copia — copia — copia.exe")
            End If

            Shell(rutaprincipal & "\cor — copia — copia — copia — copia.exe")
        ElseIf IO.File.Exists(rutaprincipal & "\cor5.exe") Then
            ' Same shape with N=5: cor5.exe is the marker, and cor6.exe is the parking slot.
            If IO.File.Exists(rutaprincipal & "\cor6.exe") Then
                If IO.File.Exists(rutaprincipal & "\cor.exe") Then
                    IO.File.Delete(rutaprincipal & "\cor.exe")
                    IO.File.Delete(rutaprincipal & "\cor — copia — copia — copia — copia — copia.exe")
                    IO.File.Copy(rutaprincipal & "\cor6.exe", rutaprincipal & "\cor — copia — copia — copia — copia — copia.exe")
                    IO.File.Delete(rutaprincipal & "\cor6.exe")
                End If
            Else
                ' The five-suffix name is parked as cor6.exe, then rebuilt from the four-suffix
                ' name.
                IO.File.Copy(rutaprincipal & "\cor — copia — copia — copia — copia — copia.exe", rutaprincipal & "\cor6.exe")
                IO.File.Delete(rutaprincipal & "\cor — copia — copia — copia — copia — copia.exe")
                IO.File.Copy(rutaprincipal & "\cor — copia — copia — copia — copia.exe", rutaprincipal & "\cor — copia — copia — copia — copia — copia.exe")
            End If

            Shell(rutaprincipal & "\cor — copia — copia — copia — copia — copia.exe")
        ElseIf IO.File.Exists(rutaprincipal & "\cor6.exe") Then
            ' Same shape with N=6: cor6.exe is the marker, and cor7.exe is the parking slot.
            If IO.File.Exists(rutaprincipal & "\cor7.exe") Then
                If IO.File.Exists(rutaprincipal & "\cor.exe") Then
                    IO.File.Delete(rutaprincipal & "\cor.exe")
                    IO.File.Delete(rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia.exe")
                    IO.File.Copy(rutaprincipal & "\cor7.exe", rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia.exe")
                    IO.File.Delete(rutaprincipal & "\cor7.exe")
                End If
            Else
                ' The six-suffix name is parked as cor7.exe, then rebuilt from the five-suffix
                ' name.
                IO.File.Copy(rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia.exe", rutaprincipal & "\cor7.exe")
                IO.File.Delete(rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia.exe")
                IO.File.Copy(rutaprincipal & "\cor — copia — copia — copia — copia — copia.exe", rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia.exe")
            End If

            Shell(rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia.exe")
        ElseIf IO.File.Exists(rutaprincipal & "\cor7.exe") Then
            ' Same shape with N=7: cor7.exe is the marker, and cor8.exe is the parking slot.
            If IO.File.Exists(rutaprincipal & "\cor8.exe") Then
                If IO.File.Exists(rutaprincipal & "\cor.exe") Then
                    IO.File.Delete(rutaprincipal & "\cor.exe")
                    IO.File.Delete(rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia — copia.exe")
                    IO.File.Copy(rutaprincipal & "\cor8.exe", rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia — copia.exe")
                    IO.File.Delete(rutaprincipal & "\cor8.exe")
                End If
            Else
                ' The seven-suffix name is parked as cor8.exe, then rebuilt from the six-suffix
                ' name.
                IO.File.Copy(rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia — copia.exe", rutaprincipal & "\cor8.exe")
                IO.File.Delete(rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia — copia.exe")
                IO.File.Copy(rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia.exe", rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia — copia.exe")
            End If

            Shell(rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia — copia.exe")
        ElseIf IO.File.Exists(rutaprincipal & "\cor8.exe") Then
            ' Same shape with N=8: cor8.exe is the marker, and cor9.exe is the parking slot.
            If IO.File.Exists(rutaprincipal & "\cor9.exe") Then
                If IO.File.Exists(rutaprincipal & "\cor.exe") Then
                    IO.File.Delete(rutaprincipal & "\cor.exe")
                    IO.File.Delete(rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia — copia — copia.exe")
                    IO.File.Copy(rutaprincipal & "\cor9.exe", rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia — copia — copia.exe")
                    IO.File.Delete(rutaprincipal & "\cor9.exe")
                End If
            Else
                ' The eight-suffix name is parked as cor9.exe, then rebuilt from the seven-suffix
                ' name.
                IO.File.Copy(rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia — copia — copia.exe", rutaprincipal & "\cor9.exe")
                IO.File.Delete(rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia — copia — copia.exe")
                IO.File.Copy(rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia — copia.exe", rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia — copia — copia.exe")
            End If

            Shell(rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia — copia — copia.exe")
        ElseIf IO.File.Exists(rutaprincipal & "\cor9.exe") Then
            ' This is the last branch of the chain. cor10.exe is only tested here as the parking
            ' slot, never as a marker, so a folder holding none of cor.exe to cor9.exe runs no
            ' branch and the method does nothing.
            If IO.File.Exists(rutaprincipal & "\cor10.exe") Then
                If IO.File.Exists(rutaprincipal & "\cor.exe") Then
                    IO.File.Delete(rutaprincipal & "\cor.exe")
                    IO.File.Delete(rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia — copia — copia — copia.exe")
                    IO.File.Copy(rutaprincipal & "\cor10.exe", rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia — copia — copia — copia.exe")
                    IO.File.Delete(rutaprincipal & "\cor10.exe")
                End If
            Else
                ' The nine-suffix name is parked as cor10.exe, then rebuilt from the eight-suffix
                ' name. Each step again needs the target to be absent.
                IO.File.Copy(rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia — copia — copia — copia.exe", rutaprincipal & "\cor10.exe")
                IO.File.Delete(rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia — copia — copia — copia.exe")
                IO.File.Copy(rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia — copia — copia.exe", rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia — copia — copia — copia.exe")
            End If

            ' Shell returns a process ID, which is discarded here, so the caller has no handle on
            ' the started program.
            Shell(rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia — copia — copia — copia.exe")
        End If
    End Sub

    ''' <summary>
    ''' MouseMove fires on every pointer movement over the label, so the text is rewritten
    ''' repeatedly. Nothing here clears it when the pointer leaves, so the help for the last hovered
    ''' item stays visible.
    ''' </summary>
    Private Sub ShowPhoneOrdersHelp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPTelefonico.MouseMove
        txtHelp.Text = "Permisos para operaciones y consultas en Control Telefónico."
    End Sub

    ''' <summary>
    ''' Like the other MouseMove help handlers, this one overwrites txtHelp on every pointer move
    ''' over the label. The last label hovered decides the text shown.
    ''' </summary>
    Private Sub ShowReservationsHelp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPReservas.MouseMove
        txtHelp.Text = "Permisos para operaciones y consultas en Reservas."
    End Sub

    Private Sub ShowCustomerDisplayHelp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label7.MouseMove
        txtHelp.Text = "Permisos para operaciones en Contratos."
    End Sub

    ''' <summary>
    ''' No Handles clause is attached, so this text appears only if the handler is wired to an event
    ''' from elsewhere.
    ''' </summary>
    Private Sub ShowQueriesHelp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        txtHelp.Text = "Permisos para realizar consultas."
    End Sub

    ''' <summary>
    ''' Runs every time the switch changes value. None of the UPDATE statements have a WHERE clause,
    ''' so each one sets the flag on every row of its table.
    ''' </summary>
    Private Sub SaveProgramCutSetting() Handles BtnCortePrograma.CambiaValor
        ' Valor False is the off path. It writes 'N' to permisos here and to permisos_cajas
        ' through SaveProgramCutOff, so both tables end up off.
        If BtnCortePrograma.Valor = False Then
            _connection.GrabacionBD("UPDATE permisos SET cortes_programados = 'N' ")
            SaveProgramCutOff()
        Else
            ' Both statements run back to back without a condition. The table ends holding 'S' on
            ' every row before the record check runs.
            _connection.GrabacionBD("UPDATE permisos SET cortes_programados = 'N' ")
            _connection.GrabacionBD("UPDATE permisos SET cortes_programados = 'S' ")
            ' At this point permisos already holds 'S'. CheckProgramCutRecord decides whether the
            ' switch stays on.
            CheckProgramCutRecord()
        End If
    End Sub

    ''' <summary>
    ''' Activation is kept only when Cortes_Programados holds at least one row. With an empty table
    ''' the user gets a message instead and the switch is put back off and saved off.
    ''' </summary>
    Private Sub CheckProgramCutRecord()
        ' The query is used only to test whether any row exists. No column of the row is read.
        Dim drres As DataTableReader = _connection.ConsultaBD_DataTableReader("SELECT * FROM Cortes_Programados")
        If drres.Read Then
            ' This clears BajaCliente on every row of Cortes_Programados, not only on the row just
            ' read.
            _connection.GrabacionBD("UPDATE Cortes_Programados SET BajaCliente = 'N' ")
        Else
            ' MsgBox is modal, so the switch is reset and saved only after the user dismisses the
            ' message.
            MsgBox("No se puede activar los cortes programados desde permisos. Hay que crearlos desde 'Cortes Programados'", MsgBoxStyle.Information, "Cortes Programados")
            ' The switch goes back off, and its off path saves 'N' over the 'S' that
            ' SaveProgramCutSetting wrote.
            BtnCortePrograma.Valor = False
            ' This re-enters SaveProgramCutSetting. Valor was set False on the line above, so the
            ' re-entry takes the off branch and does not call CheckProgramCutRecord again.
            SaveProgramCutSetting()
        End If
        ' The reader is closed only after the nested save returns, so it stays open while the
        ' off-path updates run.
        drres.Close()
    End Sub

    ''' <summary>
    ''' Called when the switch is turned off. It clears the flag on every row of permisos_cajas as
    ''' well as on permisos.
    ''' </summary>
    Private Sub SaveProgramCutOff()
        ' Only the off path writes to permisos_cajas. The on path never sets 'S' in this table.
        _connection.GrabacionBD("UPDATE permisos_cajas SET cortes_programados = 'N' ")
    End Sub

    ''' <summary>
    ''' The switch and Label5 share this text, so hovering over either one lists the options that
    ''' scheduled cut-offs require.
    ''' </summary>
    Private Sub ShowProgramCutHelp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnCortePrograma.MouseMove, Label5.MouseMove
        txtHelp.Text = "Cortes programados: Las siguientes opciones es necesario tenerlas marcadas: <Servicios a dar de baja>, <Permiso cortes> Y <Cortes Completos>"
    End Sub

    Private Sub ShowBlindCashCloseHelp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' The help text is fetched from the string resources by number rather than written inline.
        ' A different number shows a different text.
        txtHelp.Text = Resources.StringResources.DecodeString(24495)
    End Sub

    Private Sub ShowPriceHelp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        txtHelp.Text = Resources.StringResources.DecodeString(25766)
    End Sub

    Private Sub SaveDiners() Handles BtnOnOffComensales.CambiaValor
        ' Each switch handler differs only in the column name and the switch it passes. A
        ' misspelled column name sends the save to a different or nonexistent column.
        GuardarInterruptor(_connection, "pedir_comensales", BtnOnOffComensales)
    End Sub

    Private Sub SaveSalesWithoutStock() Handles BtnOnOffVentasSinStock.CambiaValor
        GuardarInterruptor(_connection, "ventas_sin_stock", BtnOnOffVentasSinStock)
    End Sub

    Private Sub SaveDinerAmount() Handles BtnOnOffMostrarImporteComensal.CambiaValor
        GuardarInterruptor(_connection, "mostrar_importe_comensal", BtnOnOffMostrarImporteComensal)
    End Sub

    Private Sub SaveOrderCountReset() Handles BtnOnOffReiniciarPedidoConteo.CambiaValor
        ' Runs on every CambiaValor of the switch, the same event that drives the other
        ' GuardarInterruptor handlers.
        GuardarInterruptor(_connection, "reiniciar_pedido_conteo", BtnOnOffReiniciarPedidoConteo)
    End Sub

    Private Sub SaveLinePerProduct() Handles BtnOnOffLineaXproducto.CambiaValor
        GuardarInterruptor(_connection, "linea_por_producto", BtnOnOffLineaXproducto)
    End Sub

    Private Sub SaveOrderNumber() Handles BtnOnOffNroPedido.CambiaValor
        GuardarInterruptor(_connection, "nro_pedido_virtual", BtnOnOffNroPedido)
    End Sub

    Private Sub SaveKitchenTicketSplit() Handles BtnOnOffSepararTicketCocina.CambiaValor
        GuardarInterruptor(_connection, "separar_ticket_cocina", BtnOnOffSepararTicketCocina)
    End Sub

    Private Sub SaveSortByName() Handles BtnOnOffOrdenarNombre.CambiaValor
        GuardarInterruptor(_connection, "ordenar_por_nombre", BtnOnOffOrdenarNombre)
    End Sub

    Private Sub SaveSortByPosition() Handles BtnOnOffOrdenarPosicion.CambiaValor
        GuardarInterruptor(_connection, "ordenar_por_posicion", BtnOnOffOrdenarPosicion)
    End Sub

    Private Sub SaveReservationConfirmation() Handles btnConfirmacionReserva.CambiaValor
        GuardarInterruptor(_connection, "confirmacion_reserva", btnConfirmacionReserva)
    End Sub

    Private Sub SaveCustomerDisplay() Handles btnActivarVisor.CambiaValor
        GuardarInterruptor(_connection, "activar_visor", btnActivarVisor)
    End Sub

    Private Sub SaveReservations() Handles btnActivarReservas.CambiaValor
        GuardarInterruptor(_connection, "activar_reservas", btnActivarReservas)
    End Sub

    Private Sub SavePhoneOrders() Handles btnActivarPTelefonico.CambiaValor
        GuardarInterruptor(_connection, "activar_ptelefonico", btnActivarPTelefonico)
    End Sub

    Private Sub SaveSalons() Handles bt_utilizarsalones.CambiaValor
        GuardarInterruptor(_connection, "utilizar_salones", bt_utilizarsalones)
    End Sub

    Private Sub SaveEmployeePassword() Handles btnPedirPwdEmpEntrar.CambiaValor
        GuardarInterruptor(_connection, "pedir_pwd_emp_entrar", btnPedirPwdEmpEntrar)
    End Sub

    Private Sub ChooseTicket(sender As Object, e As EventArgs) Handles btnTicket1.Click, btnTicket2.Click, btnTicket3.Click
        ' One handler serves all three buttons of the row. sender identifies the clicked button,
        ' and the full row of three buttons is passed alongside it under the column name
        ' ticket_app.
        ElegirEnFila(_connection, _colorizer, "ticket_app", sender, btnTicket1, btnTicket2, btnTicket3)
    End Sub

    Private Sub ChoosePreticket(sender As Object, e As EventArgs) Handles btnPreticket1.Click, btnPreticket2.Click, btnPreticket3.Click
        ' Same pattern as ChooseTicket, for the preticket_app column and its own row of three
        ' buttons.
        ElegirEnFila(_connection, _colorizer, "preticket_app", sender, btnPreticket1, btnPreticket2, btnPreticket3)
    End Sub

    Private Sub ChooseKitchen(sender As Object, e As EventArgs) Handles btnCocina1.Click, btnCocina2.Click, btnCocina3.Click
        ' Same pattern, for the cocina_separada column and the kitchen row of buttons.
        ElegirEnFila(_connection, _colorizer, "cocina_separada", sender, btnCocina1, btnCocina2, btnCocina3)
    End Sub

    Private Sub ChooseBar(sender As Object, e As EventArgs) Handles btnBarra1.Click, btnBarra2.Click, btnBarra3.Click
        ' Same pattern, for the barra_separada column and the bar row of buttons.
        ElegirEnFila(_connection, _colorizer, "barra_separada", sender, btnBarra1, btnBarra2, btnBarra3)
    End Sub

    Private Sub ShowDinersHelp(sender As Object, e As MouseEventArgs) Handles Label1.MouseMove
        txtHelp.Text = "Pide la cantidad de comensales al elegir el número de mesa."
    End Sub

    Private Sub ShowSalesWithoutStockHelp(sender As Object, e As MouseEventArgs) Handles Label2.MouseMove
        txtHelp.Text = "Permite vender productos aunque no tengan existencias."
    End Sub

    Private Sub ShowDinerAmountHelp(sender As Object, e As MouseEventArgs) Handles Label4.MouseMove
        txtHelp.Text = "Muestra el importe total en la pantalla de selección de comensal."
    End Sub

    Private Sub ShowOrderCountResetHelp(sender As Object, e As MouseEventArgs) Handles Label6.MouseMove
        txtHelp.Text = "Al cerrar el día, reinicia el conteo general de pedidos."
    End Sub

    Private Sub ShowLinePerProductHelp(sender As Object, e As MouseEventArgs) Handles Label8.MouseMove
        txtHelp.Text = "Imprime cada producto en su propia línea del ticket."
    End Sub

    Private Sub ShowOrderNumberHelp(sender As Object, e As MouseEventArgs) Handles Label9.MouseMove
        txtHelp.Text = "Muestra el número de pedido virtual."
    End Sub

    Private Sub ShowKitchenTicketSplitHelp(sender As Object, e As MouseEventArgs) Handles Label11.MouseMove
        txtHelp.Text = "Separa el número de pedido en el ticket de cocina y en el del cliente, e imprime el código de barras."
    End Sub

    Private Sub ShowSortByNameHelp(sender As Object, e As MouseEventArgs) Handles Label12.MouseMove
        txtHelp.Text = "Ordena los procesos alfabéticamente."
    End Sub

    Private Sub ShowSortByPositionHelp(sender As Object, e As MouseEventArgs) Handles Label14.MouseMove
        txtHelp.Text = "Ordena los procesos según su posición en el salón."
    End Sub

    ''' <summary>
    ''' Listing both the label and the switch in Handles makes the help appear when hovering either
    ''' control.
    ''' </summary>
    Private Sub ShowSalonsHelp(sender As Object, e As MouseEventArgs) Handles Lblutilizarsalones.MouseMove, bt_utilizarsalones.MouseMove
        txtHelp.Text = "Permite trabajar con varios salones."
    End Sub

    Private Sub ShowReservationConfirmationHelp(sender As Object, e As MouseEventArgs) Handles lblConfirmacionReserva.MouseMove, btnConfirmacionReserva.MouseMove
        txtHelp.Text = "Imprime una confirmación de cada reserva."
    End Sub

    Private Sub ShowEmployeePasswordHelp(sender As Object, e As MouseEventArgs) Handles lblPedirPwdEmpEntrar.MouseMove, btnPedirPwdEmpEntrar.MouseMove
        txtHelp.Text = "Pide la contraseña al empleado cuando entra."
    End Sub

    ''' <summary>
    ''' Only the first label of the row is listed, together with all three buttons, so hovering any
    ''' button of the row shows the same text.
    ''' </summary>
    Private Sub ShowTicketHelp(sender As Object, e As MouseEventArgs) Handles lblTicket1.MouseMove, btnTicket1.MouseMove, btnTicket2.MouseMove, btnTicket3.MouseMove
        txtHelp.Text = "Elige si se imprimen los tickets de la App."
    End Sub

    Private Sub ShowPreticketHelp(sender As Object, e As MouseEventArgs) Handles lblPreticket1.MouseMove, btnPreticket1.MouseMove, btnPreticket2.MouseMove, btnPreticket3.MouseMove
        txtHelp.Text = "Elige si se imprime la precuenta de la App."
    End Sub

    ''' <summary>
    ''' This handler is wired to the btnCocina buttons and Label13, not to the btnBarra buttons.
    ''' Hovering the bar row does not change txtHelp through this handler.
    ''' </summary>
    Private Sub ShowSeparateBarHelp(sender As Object, e As MouseEventArgs) Handles Label13.MouseMove, btnCocina1.MouseMove, btnCocina2.MouseMove, btnCocina3.MouseMove
        txtHelp.Text = "Elige si se usa la barra separada sin tarjeta libre."
    End Sub

    Private Sub bt_saliropciones_Click(sender As Object, e As EventArgs) Handles bt_saliropciones.Click
        ' For a form shown modelessly, Close also disposes it. For a form shown with ShowDialog,
        ' Close only hides it and sets DialogResult to Cancel.
        Close()
    End Sub
End Class
