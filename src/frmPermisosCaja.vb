' Settings form for cash-register options, built from an OleDb connection. Its panels are coloured
' through ColorearNet, and its on/off switches and rows of choice buttons are filled from the
' permisos table. Instance hands out one shared form and FormClosing clears it. The string read by
' CodigosLicencia in the constructor decides, in PantallaInicial, which groups of controls are
' hidden or shown. The database wrapper is built only at Load, so PantallaInicial must run after
' the form has loaded.
Imports System.Data.OleDb
Imports UtilidadesNet

Partial Public Class frmPermisosCaja
    Inherits System.Windows.Forms.Form

    Friend WithEvents BtnOnOffVentasSinStock As Permisos.btnOnOff
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnBarra3 As System.Windows.Forms.Button
    Friend WithEvents btnBarra2 As System.Windows.Forms.Button
    Friend WithEvents btnBarra1 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BtnOnOffMostrarImporteComensal As Permisos.btnOnOff
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents BtnOnOffReiniciarPedidoConteo As Permisos.btnOnOff
    Friend WithEvents BtnOnOffLineaXproducto As Permisos.btnOnOff
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents BtnOnOffNroPedido As Permisos.btnOnOff
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents BtnOnOffSepararTicketCocina As Permisos.btnOnOff
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents BtnOnOffOrdenarNombre As Permisos.btnOnOff
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents BtnOnOffOrdenarPosicion As Permisos.btnOnOff
    Friend WithEvents Label14 As System.Windows.Forms.Label

    ''' <summary>
    ''' Stored by the constructor and only wrapped into _connection at Load time; this form never
    ''' opens or closes it.
    ''' </summary>
    Private _dbConnection As OleDbConnection
    Private _colorizer As ColorearNet
    ''' <summary>
    ''' Filled once in the constructor and tested by Contains in PantallaInicial, so any substring
    ''' match counts.
    ''' </summary>
    Private _allowedPermissions As String
    ''' <summary>
    ''' Stays Nothing until Load; calling CargarDatosPermisosEmpleados before then fails on a null
    ''' reference.
    ''' </summary>
    Private _connection As ConexionNet
    ''' <summary>
    ''' Holds the one open form; reset to Nothing on closing so the next Instance call builds a new
    ''' one.
    ''' </summary>
    Private Shared _Instance As frmPermisosCaja

    Sub New(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal idiomaTrad As String)
        _dbConnection = conexion
        _colorizer = New ColorearNet(conexion, disco, proc, System.Reflection.Assembly.GetExecutingAssembly().GetName().Name & "," & Me.GetType().ToString)
        ' Read before InitializeComponent, so the value is ready by the time Load runs
        ' PantallaInicial.
        _allowedPermissions = CodigosLicencia(conexion)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' When a form is already open it is activated and returned, and the arguments are ignored: a
    ''' second call with another connection still returns the first form.
    ''' </summary>
    Public Shared ReadOnly Property Instance(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal idiomaTrad As String) As frmPermisosCaja
        Get
            If _Instance Is Nothing Then
                _Instance = New frmPermisosCaja(conexion, disco, proc, idiomaTrad)
            Else
                _Instance.Activate()
            End If
            Return _Instance
        End Get
    End Property

    Private Sub frmPermisosCaja_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Without this, Instance would keep returning a closed form.
        _Instance = Nothing
    End Sub

    Private Sub OnFormLoad(sender As Object, e As EventArgs) Handles Me.Load
        ' Built here rather than in the constructor; PantallaInicial and the data load below
        ' depend on it.
        _connection = New ConexionNet(_dbConnection)
        PantallaInicial()
    End Sub

    Public Sub PantallaInicial()
        Panel2.BackColor = _colorizer.ObtenercolorHijo
        CargarDatosPermisosEmpleados()

        ' When the code is absent, the phone-order and reservation controls are hidden; when
        ' present, the separate-kitchen-ticket switch and its label are shown.
        If (Not _allowedPermissions.Contains(Resources.StringResources.DecodeString(6280))) Then
            lblPTelefonico.Visible = False
            btnActivarPTelefonico.Visible = False
            lblPReservas.Visible = False
            btnActivarReservas.Visible = False
        Else
            BtnOnOffSepararTicketCocina.Visible = True
            Label11.Visible = True
        End If

        Panel3.BackColor = _colorizer.ObtenerColor_Barras
    End Sub

    ''' <summary>
    ''' Sets every switch and choice row from the one row of permisos: a switch is on when its column
    ''' holds 'S', and in a row of choice buttons the one whose Tag is stored gets the focus colour.
    ''' With no row every option keeps its default.
    ''' </summary>
    Public Sub CargarDatosPermisosEmpleados()
        ' Only the first row is read; any further rows are ignored.
        Dim lector As DataTableReader = _connection.ConsultaBD_DataTableReader("SELECT * FROM permisos")
        If lector.Read() Then
            BtnOnOffComensales.Valor = EstaActivo(lector, "pedir_comensales")
            BtnOnOffVentasSinStock.Valor = EstaActivo(lector, "ventas_sin_stock")
            BtnOnOffMostrarImporteComensal.Valor = EstaActivo(lector, "mostrar_importe_comensal")
            BtnOnOffReiniciarPedidoConteo.Valor = EstaActivo(lector, "reiniciar_pedido_conteo")
            BtnOnOffLineaXproducto.Valor = EstaActivo(lector, "linea_por_producto")
            BtnOnOffNroPedido.Valor = EstaActivo(lector, "nro_pedido_virtual")
            BtnOnOffSepararTicketCocina.Valor = EstaActivo(lector, "separar_ticket_cocina")
            BtnOnOffOrdenarNombre.Valor = EstaActivo(lector, "ordenar_por_nombre")
            BtnOnOffOrdenarPosicion.Valor = EstaActivo(lector, "ordenar_por_posicion")
            btnConfirmacionReserva.Valor = EstaActivo(lector, "confirmacion_reserva")
            BtnCortePrograma.Valor = EstaActivo(lector, "cortes_programados")
            btnActivarVisor.Valor = EstaActivo(lector, "activar_visor")
            btnActivarReservas.Valor = EstaActivo(lector, "activar_reservas")
            btnActivarPTelefonico.Valor = EstaActivo(lector, "activar_ptelefonico")
            bt_utilizarsalones.Valor = EstaActivo(lector, "utilizar_salones")
            btnPedirPwdEmpEntrar.Valor = EstaActivo(lector, "pedir_pwd_emp_entrar")
            ' The stored value is compared as text with each button's Tag, so ticket_app = 2 marks
            ' only the button whose Tag is the string "2".
            MarcarElegido(lector("ticket_app"), btnTicket1, btnTicket2, btnTicket3)
            MarcarElegido(lector("preticket_app"), btnPreticket1, btnPreticket2, btnPreticket3)
            MarcarElegido(lector("cocina_separada"), btnCocina1, btnCocina2, btnCocina3)
            MarcarElegido(lector("barra_separada"), btnBarra1, btnBarra2, btnBarra3)
        End If
        ' Reached with or without a row, so the reader is closed even on an empty table.
        lector.Close()
    End Sub

    Private Shared Function EstaActivo(lector As DataTableReader, columna As String) As Boolean
        ' Only an exact upper-case S gives True; "s", "N" or a DBNull (whose ToString is empty)
        ' all give False.
        Return lector(columna).ToString() = "S"
    End Function

    ''' <summary>Only the chosen button gets the focus colour; the others keep theirs.</summary>
    Private Sub MarcarElegido(valor As Object, ParamArray fila() As Button)
        For Each boton As Button In fila
            ' Non-matching buttons are not reset, so they keep whatever colour they already had.
            If boton.Tag.Equals(valor.ToString()) Then boton.BackColor = _colorizer.ObtenerColor_Foco
        Next
    End Sub

End Class
