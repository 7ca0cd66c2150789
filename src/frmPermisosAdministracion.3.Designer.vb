Partial Class frmPermisosAdministracion
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblTicket1 As System.Windows.Forms.Label
    Friend WithEvents txtHelp As System.Windows.Forms.TextBox
    Friend WithEvents btnActivarPropina As btnOnOff
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnPedirEmpleadoInactividad As btnOnOff
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TrackBarMinutos As System.Windows.Forms.TrackBar
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblMinutos As System.Windows.Forms.Label
    Friend WithEvents btnActivarReservas As btnOnOff
    Friend WithEvents btnActivarPTelefonico As btnOnOff
    Friend WithEvents lblPReservas As System.Windows.Forms.Label
    Friend WithEvents lblPTelefonico As System.Windows.Forms.Label
    Friend WithEvents btnActivarVisor As btnOnOff
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnCierreTotalizado As btnOnOff
    Friend WithEvents BtnCortePrograma As btnOnOff
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnCierreCiegoParcial As btnOnOff
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnPrecioterminal As btnOnOff
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnPrecioSalon As btnOnOff
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnPedirClavePrecio As btnOnOff
    Friend WithEvents lblEmpleadosEnviarCocina As System.Windows.Forms.Label
    Friend WithEvents btnEmpleadosEnviarCocina As btnOnOff
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btnDespuesImprimir As btnOnOff
    Friend WithEvents lblPrecioTipoVenta As System.Windows.Forms.Label
    Friend WithEvents btnPrecioTipoVenta As btnOnOff
    Friend WithEvents btnCocina3 As System.Windows.Forms.Button
End Class
