Partial Class frmPermisosCaja
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnCocina3 As Button
    Friend WithEvents btnCocina2 As Button
    Friend WithEvents btnCocina1 As Button
    Friend WithEvents Label13 As Label
    Friend WithEvents btnPedirPwdEmpEntrar As btnOnOff
    Friend WithEvents lblPedirPwdEmpEntrar As Label
    Friend WithEvents BtnCortePrograma As btnOnOff
    Friend WithEvents btnActivarVisor As btnOnOff
    Friend WithEvents Label7 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents btnActivarReservas As btnOnOff
    Friend WithEvents bt_saliropciones As Button
    Friend WithEvents Lblutilizarsalones As Label
    Friend WithEvents txtHelp As TextBox
    Friend WithEvents btnActivarPTelefonico As btnOnOff
    Friend WithEvents lblPReservas As Label
    Friend WithEvents bt_utilizarsalones As btnOnOff
    Friend WithEvents lblPTelefonico As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents btnPreticket3 As Button
    Friend WithEvents btnPreticket2 As Button
    Friend WithEvents btnPreticket1 As Button
    Friend WithEvents btnTicket3 As Button
    Friend WithEvents lblConfirmacionReserva As Label
    Friend WithEvents btnTicket2 As Button
    Friend WithEvents btnConfirmacionReserva As btnOnOff
    Friend WithEvents btnTicket1 As Button
    Friend WithEvents lblTicket1 As Label
    Friend WithEvents lblPreticket1 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents PanelFondo As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label1 As Label
    Friend WithEvents BtnOnOffComensales As btnOnOff
End Class
