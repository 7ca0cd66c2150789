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

    Private _dbConnection As OleDbConnection
    Private _colorizer As ColorearNet
    Private _allowedPermissions As String
    Private _connection As ConexionNet

    Private Sub OnFormLoad(sender As Object, e As EventArgs)
        ' The wrapper is built here rather than in PantallaInicial, so calling PantallaInicial
        ' again reuses this connection instead of opening a new one.
        _connection = New ConexionNet(_dbConnection)
        PantallaInicial()
    End Sub

    ''' <summary>
    ''' Public, so it can be called again to recolor both panels and reload the employee data.
    ''' </summary>
    Public Sub PantallaInicial()
        Panel2.BackColor = _colorizer.ObtenercolorHijo
        CargarDatosPermisosEmpleados()

        ' Without the permission, the phone order and reservation switches and their labels are
        ' hidden. The Else branch never sets them back to visible, so they keep their current
        ' visibility. With the permission, kitchen ticket splitting and its label are shown.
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

End Class
