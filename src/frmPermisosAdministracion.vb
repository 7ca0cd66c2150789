' Windows Forms screen that loads a terminal's administration and permission settings from an OLE
' DB database and shows each one as a toggle or a highlighted button. The constructor finds the
' terminal's salon and terminal codes and reads a license code string. The Load handler builds the
' ConexionNet wrapper and calls PantallaInicial, which calls CargarDatosPermisosEmpleados to fill
' every control and then hides the options the license string does not unlock. The Instance
' property keeps one open copy of the form, and FormClosing clears it.
Imports UtilidadesNet
Imports System.Data.OleDb
Imports Resources


Partial Public Class frmPermisosAdministracion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Raw connection kept from the constructor so the Load handler can wrap it in _connection.
    ''' </summary>
    Private _oleDbConnection As OleDbConnection
    ''' <summary>
    ''' Supplies the panel, bar and focus colors. It is built with the connection, the disco and
    ''' proc values and a key made of assembly name, a comma and the full type name.
    ''' </summary>
    Private _colorHelper As ColorearNet
    ''' <summary>
    ''' Stays Nothing when permisos_cajas has no row for this disco and processor. VB's &amp; treats
    ''' Nothing as an empty string, so the concatenated queries still run.
    ''' </summary>
    Private _salonCode As String
    Private _terminalCode As String
    ''' <summary>
    ''' License code string returned by CodigosLicencia. PantallaInicial tests whether it contains
    ''' particular codes to decide which controls stay visible.
    ''' </summary>
    Private _employeePermissions As String
    Friend WithEvents btnCocina2 As System.Windows.Forms.Button
    Friend WithEvents btnCocina1 As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label

    ''' <summary>
    ''' Only assigned in the Load handler. Any earlier call to CargarDatosPermisosEmpleados would
    ''' dereference Nothing.
    ''' </summary>
    Private _connection As ConexionNet
    ''' <summary>
    ''' Filled from the same row as the manager-password flag. It is an empty string when the column
    ''' is null or no row exists.
    ''' </summary>
    Private _storedText As String
    ''' <summary>
    ''' Single open copy of the form. It is shared by all callers of Instance and reset by
    ''' FormClosing.
    ''' </summary>
    Private Shared _Instance As frmPermisosAdministracion

    ''' <summary>
    ''' idiomaTrad is accepted but not read here. The database lookups run before
    ''' InitializeComponent, so no control is touched until the designer has created them.
    ''' </summary>
    Sub New(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal idiomaTrad As String)
        _oleDbConnection = conexion
        _colorHelper = New ColorearNet(conexion, disco, proc, System.Reflection.Assembly.GetExecutingAssembly().GetName().Name & "," & Me.GetType().ToString)
        ' Read once per form instance, so a license change only shows after the form is closed and
        ' opened again.
        _employeePermissions = CodigosLicencia(conexion)
        ' The terminal's salon and terminal codes; with no row for it both stay Nothing.
        Dim lector As DataTableReader = New ConexionNet(conexion).ConsultaBD_DataTableReader("SELECT salon, terminal FROM permisos_cajas WHERE disco = ? AND procesador = ?", disco, proc)
        ' Only the first matching row is used. If disco and proc match several rows, the rest are
        ' ignored.
        If lector.Read() Then
            _salonCode = CStr(lector("salon"))
            _terminalCode = CStr(lector("terminal"))
        End If
        ' The reader is closed before InitializeComponent runs, so the connection is free for the
        ' queries made later on Load.
        lector.Close()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Creates the form on first use and otherwise brings the existing one to the front. On a later
    ''' call the arguments are ignored, so the form keeps the disco and proc values it was first
    ''' built with.
    ''' </summary>
    Public Shared ReadOnly Property Instance(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal idiomaTrad As String) As frmPermisosAdministracion
        Get
            If _Instance Is Nothing Then
                _Instance = New frmPermisosAdministracion(conexion, disco, proc, idiomaTrad)
            Else
                _Instance.Activate()
            End If
            Return _Instance
        End Get
    End Property

    Private Sub frmPermisosAdministracion_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Clearing the shared reference lets the next Instance call build a new form instead of
        ' returning a disposed one.
        _Instance = Nothing
    End Sub

    Private Sub CargarValoresIniciales(sender As Object, e As EventArgs) Handles Me.Load
        ' The wrapper must exist before PantallaInicial, because every settings query goes through
        ' it.
        Me._connection = New ConexionNet(_oleDbConnection)
        PantallaInicial()

    End Sub


    ''' <summary>
    ''' Loads the data before changing visibility. Controls hidden below still get their Valor from
    ''' CargarDatosPermisosEmpleados, so their stored state is kept even while they are not shown.
    ''' </summary>
    Public Sub PantallaInicial()

        Me.Panel2.BackColor = Me._colorHelper.ObtenercolorHijo
        CargarDatosPermisosEmpleados()
        ' When the license string lacks this code, the phone, reservations and
        ' send-to-kitchen-employee labels and toggles are hidden together.
        If Not Me._employeePermissions.Contains(StringResources.DecodeString(6280)) Then
            Me.lblPTelefonico.Visible = False
            Me.btnActivarPTelefonico.Visible = False
            Me.lblPReservas.Visible = False
            Me.btnActivarReservas.Visible = False
            Me.lblEmpleadosEnviarCocina.Visible = False
            Me.btnEmpleadosEnviarCocina.Visible = False
        End If
        Me.Panel3.BackColor = Me._colorHelper.ObtenerColor_Barras

        ' Visibility is set on both branches, so this pair follows the license string whatever the
        ' designer default was.
        If Me._employeePermissions.Contains(StringResources.DecodeString(6301)) Then
            Me.lblPrecioTipoVenta.Visible = True
            Me.btnPrecioTipoVenta.Visible = True

        Else
            Me.lblPrecioTipoVenta.Visible = False
            Me.btnPrecioTipoVenta.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' Applies one pattern per setting: set the control to a default, run one query, read at most
    ''' the first row, then close the reader before the next query. Many settings are presence
    ''' flags, where any returned row means on and no row means off.
    ''' </summary>
    Public Sub CargarDatosPermisosEmpleados()


        Dim consulta As String
        Dim lector As DataTableReader
        Dim ticketPorDefecto As Integer
        Dim preticketPorDefecto As Integer
        Dim cocinaPorDefecto As Integer

        'consulta si pedir contraseña entrar en el cajetin o no----12/06/2013****
        consulta = StringResources.DecodeString(6318)
        lector = Me._connection.ConsultaBD_DataTableReader(consulta)
        If lector.Read() Then
            ' Both toggles come from the same row. A DBNull column becomes False through IIf
            ' before CBool, so a null never reaches the conversion.
            Me.btnPedirPwdEntrar.Valor = CBool(IIf(IsDBNull(lector(StringResources.DecodeString(6363))), False, lector(StringResources.DecodeString(6363))))
            Me.btnActivarPwdCajetin.Valor = CBool(IIf(IsDBNull(lector(StringResources.DecodeString(6394))), False, lector(StringResources.DecodeString(6394))))
        Else
            Me.btnPedirPwdEntrar.Valor = False
            Me.btnActivarPwdCajetin.Valor = False
        End If
        lector.Close()

        'consulta si pide contraseña gerencia al recuperar
        consulta = StringResources.DecodeString(6439)
        lector = Me._connection.ConsultaBD_DataTableReader(consulta)

        If lector.Read() Then
            Me._storedText = CStr(IIf(IsDBNull(lector(StringResources.DecodeString(6494))), "", lector(StringResources.DecodeString(6494))))
            ' CInt(False) is 0, so a null column gives 0 and the toggle reads off. Any nonzero
            ' stored value turns it on, for example 2 gives True.
            Dim permisoGerencia As Integer = CInt(IIf(IsDBNull(lector(StringResources.DecodeString(6521))), False, lector(StringResources.DecodeString(6521))))
            Me.btnPedirClaveGerencia.Valor = permisoGerencia <> 0
        Else
            Me.btnPedirClaveGerencia.Valor = False
            Me._storedText = ""
        End If
        lector.Close()

        '----------------------------
        '-------CONSULTAMOS PEDIR EMPLEADO EN CAJA--------
        '-------------------------------------------------
        consulta = StringResources.DecodeString(6558) & _salonCode & _terminalCode & StringResources.DecodeString(6681)
        ' This query, like several below, is built by putting the salon and terminal codes
        ' directly between two fixed text pieces.
        lector = Me._connection.ConsultaBD_DataTableReader(consulta)
        Me.btnPedirEmpleadoCaja.Valor = False
        If lector.Read() Then
            ' Once the column is non-null, the toggle is True unless the value equals the
            ' particular resource string compared here. A null keeps the False set just above.
            If Not IsDBNull(lector(StringResources.DecodeString(6684))) Then Me.btnPedirEmpleadoCaja.Valor = CBool(IIf(IsDBNull(lector(StringResources.DecodeString(6684))) Or (lector(StringResources.DecodeString(6684)) = StringResources.DecodeString(6717)), False, True))
        Else
            Me.btnPedirEmpleadoCaja.Valor = False
        End If
        lector.Close()
        '----------------------fecha 18/04/2013------------------------------------------------

        'Comprovamos si esta activado el módulo de salones o no

        lector = Me._connection.ConsultaBD_DataTableReader(StringResources.DecodeString(6720) & _salonCode & _terminalCode & StringResources.DecodeString(6681))
        ' Unlike the other toggles this one defaults to on. Only a row whose column is not 1 turns
        ' it off, for example a stored 0 gives False and no row at all gives True.
        Me.bt_utilizarsalones.Valor = True
        If lector.Read() Then
            If lector.Item(StringResources.DecodeString(6874)) = 1 Then
                Me.bt_utilizarsalones.Valor = True
            Else
                Me.bt_utilizarsalones.Valor = False
            End If
        Else
            Me.bt_utilizarsalones.Valor = True
        End If
        lector.Close()

        'Fecha actualizacion 15/02/2013

        'CARGAMOS CONTRASEÑA EN CAJETIN?
        lector = Me._connection.ConsultaBD_DataTableReader(StringResources.DecodeString(6885))
        ' Presence flag: any returned row switches it on, and no row switches it off.
        If lector.Read() Then
            bt_pedircontrasena.Valor = True
        Else
            bt_pedircontrasena.Valor = False
        End If
        lector.Close()

        'Consultamos si se pide empleado para alejarse de ventas, cajetin, etc..
        lector = Me._connection.ConsultaBD_DataTableReader(StringResources.DecodeString(7025))
        If lector.Read() Then
            bt_pedirempleado.Valor = True
        Else
            bt_pedirempleado.Valor = False
        End If
        lector.Close()

        'Consultamos si se pide contraseña para entrar de empleado en la empresa

        Me.btnPedirPwdEmpEntrar.Valor = False
        ' Presence flag again. The default is set first, so only a found row changes it.
        lector = Me._connection.ConsultaBD_DataTableReader(StringResources.DecodeString(7159))

        If lector.Read() Then
            Me.btnPedirPwdEmpEntrar.Valor = True
        End If
        lector.Close()

        'Consultamos si se hace el cuadre de caja

        Me.btnCierrecaja.Valor = False
        lector = Me._connection.ConsultaBD_DataTableReader(StringResources.DecodeString(7291))

        If lector.Read() Then
            Me.btnCierrecaja.Valor = True
        End If
        lector.Close()

        'Consultamos si se hace el cuadre de caja CIEGO

        Me.btnCierreCiegoParcial.Valor = False
        ' Same presence check for the blind partial closing.
        lector = Me._connection.ConsultaBD_DataTableReader(StringResources.DecodeString(7410))

        If lector.Read() Then
            Me.btnCierreCiegoParcial.Valor = True
        End If
        lector.Close()


        'Consultamos si se hace el cuadre de caja sobre TOTAL DEL DIA

        Me.btnCierreTotalizado.Valor = False
        lector = Me._connection.ConsultaBD_DataTableReader(StringResources.DecodeString(7544))
        If lector.Read() Then
            Me.btnCierreTotalizado.Valor = True
        End If
        lector.Close()

        'Consultamos si deseamos enviar email con cierre de caja 

        Me.btnEmailcierre.Valor = False
        lector = Me._connection.ConsultaBD_DataTableReader(StringResources.DecodeString(7669))

        If lector.Read() Then
            Me.btnEmailcierre.Valor = True
        End If
        lector.Close()

        'Consultamos si deseamos pedir confirmación de reserva

        Me.btnConfirmacionReserva.Valor = False
        lector = Me._connection.ConsultaBD_DataTableReader(StringResources.DecodeString(7790))

        If lector.Read() Then
            Me.btnConfirmacionReserva.Valor = True
        End If
        lector.Close()

        'Consultamos si se hace el cuadre de caja con corte de programa

        Me.BtnCortePrograma.Valor = False
        lector = Me._connection.ConsultaBD_DataTableReader(StringResources.DecodeString(7926))
        If lector.Read() Then
            Me.BtnCortePrograma.Valor = True
        End If
        lector.Close()
        '----------------------------------------------------------
        '-------QUEREMOS SABER QUE TICKET ESTA MARCADO POR DEFECTO-
        '----------------------------------------------------------
        '----------------------------------------------------------
        ticketPorDefecto = 1
        ' Null or missing values fall back to 1. IIf returns an Object, which is converted
        ' implicitly to Integer on assignment.
        lector = Me._connection.ConsultaBD_DataTableReader(StringResources.DecodeString(8049))
        If lector.Read() Then
            ticketPorDefecto = IIf(IsDBNull(lector.Item(StringResources.DecodeString(6874))), 1, lector.Item(StringResources.DecodeString(6874)))
        End If
        lector.Close()

        ' Only the chosen button gets the focus color. A value outside 1 to 3, such as 5 or 0,
        ' marks button 1, the same as no row.
        Select Case ticketPorDefecto
            Case 1
                Me.btnTicket1.BackColor = Me._colorHelper.ObtenerColor_Foco
            Case 2
                Me.btnTicket2.BackColor = Me._colorHelper.ObtenerColor_Foco
            Case 3
                Me.btnTicket3.BackColor = Me._colorHelper.ObtenerColor_Foco
            Case Else
                Me.btnTicket1.BackColor = Me._colorHelper.ObtenerColor_Foco
        End Select

        'Cargamos los Preticket
        preticketPorDefecto = 1
        ' Same default-selection logic as the ticket block, applied to the preticket buttons.
        lector = Me._connection.ConsultaBD_DataTableReader(StringResources.DecodeString(8176))
        If lector.Read() Then
            preticketPorDefecto = IIf(IsDBNull(lector.Item(StringResources.DecodeString(6874))), 1, lector.Item(StringResources.DecodeString(6874)))
        End If
        lector.Close()

        Select Case preticketPorDefecto
            Case 1
                Me.btnPreticket1.BackColor = Me._colorHelper.ObtenerColor_Foco
            Case 2
                Me.btnPreticket2.BackColor = Me._colorHelper.ObtenerColor_Foco
            Case 3
                Me.btnPreticket3.BackColor = Me._colorHelper.ObtenerColor_Foco
            Case Else
                Me.btnPreticket1.BackColor = Me._colorHelper.ObtenerColor_Foco
        End Select

        'COCINAS
        cocinaPorDefecto = 1
        ' Same default-selection logic again, applied to the three kitchen buttons.
        lector = Me._connection.ConsultaBD_DataTableReader(StringResources.DecodeString(8310))
        If lector.Read() Then
            cocinaPorDefecto = IIf(IsDBNull(lector.Item(StringResources.DecodeString(6874))), 1, lector.Item(StringResources.DecodeString(6874)))
        End If
        lector.Close()

        Select Case cocinaPorDefecto
            Case 1
                Me.btnCocina1.BackColor = Me._colorHelper.ObtenerColor_Foco
            Case 2
                Me.btnCocina2.BackColor = Me._colorHelper.ObtenerColor_Foco
            Case 3
                Me.btnCocina3.BackColor = Me._colorHelper.ObtenerColor_Foco
            Case Else
                Me.btnCocina1.BackColor = Me._colorHelper.ObtenerColor_Foco
        End Select

        '-------Cargamos el momento del cobro de la propina-----------------------------------------
        '-------------------------------------------------------------------------------------------
        Me.btnActivarPropina.Valor = False
        ' Tip timing is on only when a row exists, its column is non-null and the column equals
        ' one specific resource string. Any other value leaves it off.
        lector = Me._connection.ConsultaBD_DataTableReader(StringResources.DecodeString(8437))
        If (lector.Read()) Then
            If (Not IsDBNull(lector.Item(StringResources.DecodeString(8577)))) Then
                If (lector.Item(StringResources.DecodeString(8577)) = StringResources.DecodeString(8588)) Then
                    Me.btnActivarPropina.Valor = True
                End If
            End If
        End If
        lector.Close()


        Me.btnActivarPTelefonico.Valor = False
        ' Phone orders use the same three-step check, scoped to this salon and terminal.
        consulta = StringResources.DecodeString(8593) & _salonCode & _terminalCode & StringResources.DecodeString(6681)
        lector = Me._connection.ConsultaBD_DataTableReader(consulta)
        If (lector.Read()) Then
            If (Not IsDBNull(lector.Item(StringResources.DecodeString(8577)))) Then
                If (lector.Item(StringResources.DecodeString(8577)) = StringResources.DecodeString(8588)) Then
                    Me.btnActivarPTelefonico.Valor = True
                End If
            End If
        End If
        lector.Close()

        Me.btnActivarReservas.Valor = False
        ' Reservations use the same check and scope as phone orders.
        consulta = StringResources.DecodeString(8763) & _salonCode & _terminalCode & StringResources.DecodeString(6681)
        lector = Me._connection.ConsultaBD_DataTableReader(consulta)
        If (lector.Read()) Then
            If (Not IsDBNull(lector.Item(StringResources.DecodeString(8577)))) Then
                If (lector.Item(StringResources.DecodeString(8577)) = StringResources.DecodeString(8588)) Then
                    Me.btnActivarReservas.Valor = True
                End If
            End If
        End If
        lector.Close()

        Me.btnActivarVisor.Valor = False
        ' Same check and scope, applied to the display toggle.
        consulta = StringResources.DecodeString(8929) & _salonCode & _terminalCode & StringResources.DecodeString(6681)
        lector = Me._connection.ConsultaBD_DataTableReader(consulta)
        If (lector.Read()) Then
            If (Not IsDBNull(lector.Item(StringResources.DecodeString(8577)))) Then
                If (lector.Item(StringResources.DecodeString(8577)) = StringResources.DecodeString(8588)) Then
                    Me.btnActivarVisor.Valor = True
                End If
            End If
        End If
        lector.Close()

        '--------------PEDIR EMPLEADO POR INACTIVIDAD
        Me.btnPedirEmpleadoInactividad.Valor = False
        consulta = StringResources.DecodeString(9085)

        lector = Me._connection.ConsultaBD_DataTableReader(consulta)
        If (lector.Read() = True) Then
            If Not IsDBNull(lector.Item(StringResources.DecodeString(8577))) Then
                If (lector.Item(StringResources.DecodeString(8577)) = StringResources.DecodeString(8588)) Then
                    Me.btnPedirEmpleadoInactividad.Valor = True
                    ' The trackbar position is the stored number times 20: a stored 3 gives 60 and
                    ' a null gives 20. The trackbar is only moved when the inactivity option is
                    ' on.
                    Me.TrackBarMinutos.Value = IIf(IsDBNull(lector.Item(StringResources.DecodeString(6874))), 1, lector.Item(StringResources.DecodeString(6874))) * 20
                End If
            End If
        End If
        lector.Close()

        'Pedir Precio al salón
        Me.btnPrecioSalon.Valor = False
        ' Presence flag. Any row means the price is asked per salon.
        lector = Me._connection.ConsultaBD_DataTableReader(StringResources.DecodeString(9227))
        If lector.Read() Then
            Me.btnPrecioSalon.Valor = True
        End If
        lector.Close()

        'Pedir Precio al terminal de venta
        Me.btnPrecioterminal.Valor = False
        lector = Me._connection.ConsultaBD_DataTableReader(StringResources.DecodeString(9346))
        If lector.Read() Then
            Me.btnPrecioterminal.Valor = True
        End If
        lector.Close()

        'Pedir Precio al TipoVenta

        Me.btnPrecioTipoVenta.Valor = False
        ' This toggle is filled even when PantallaInicial later hides it because the license
        ' string lacks the code.
        lector = Me._connection.ConsultaBD_DataTableReader(StringResources.DecodeString(9471))
        If lector.Read() Then
            Me.btnPrecioTipoVenta.Valor = True
        End If
        lector.Close()

        'Pedir Clave al cambiar Precio
        Me.btnPedirClavePrecio.Valor = False
        ' Both branches set the value explicitly, so the default on the line above never survives.
        lector = Me._connection.ConsultaBD_DataTableReader(StringResources.DecodeString(9598))
        If lector.Read() Then
            Me.btnPedirClavePrecio.Valor = True
        Else
            Me.btnPedirClavePrecio.Valor = False
        End If
        lector.Close()

        'Pedir empleado al enviar ventas a cocina
        Me.btnEmpleadosEnviarCocina.Valor = False
        ' This is the toggle that PantallaInicial hides with the phone and reservation controls
        ' when the license check fails.
        lector = Me._connection.ConsultaBD_DataTableReader(StringResources.DecodeString(9728))
        If lector.Read() Then
            Me.btnEmpleadosEnviarCocina.Valor = True
        Else
            Me.btnEmpleadosEnviarCocina.Valor = False
        End If
        lector.Close()

        'Después de imprimir
        Me.btnDespuesImprimir.Valor = False
        ' This is the last query. Its reader is closed before returning, so no reader stays open
        ' on the shared connection after the screen loads.
        lector = Me._connection.ConsultaBD_DataTableReader(StringResources.DecodeString(9878))
        If lector.Read() Then
            Me.btnDespuesImprimir.Valor = True
        Else
            Me.btnDespuesImprimir.Valor = False
        End If
        lector.Close()

    End Sub


End Class
