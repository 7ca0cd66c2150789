Partial Class frmPermisosAdministracion
    Inherits System.Windows.Forms.Form

    Friend WithEvents PanelFondo As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents bt_utilizarsalones As btnOnOff
    Friend WithEvents lblPedirClaveGerencia As System.Windows.Forms.Label
    Friend WithEvents lblActivarPwdCajetin As System.Windows.Forms.Label
    Friend WithEvents lblPedirPwdEmpEntrar As System.Windows.Forms.Label
    Friend WithEvents lblPedirEmpleadoCaja As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblpedircontrasena As System.Windows.Forms.Label
    Friend WithEvents lblpedirempleado As System.Windows.Forms.Label
    Friend WithEvents Lblutilizarsalones As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents bt_saliropciones As System.Windows.Forms.Button
    Friend WithEvents btnPedirClaveGerencia As btnOnOff
    Friend WithEvents btnActivarPwdCajetin As btnOnOff
    Friend WithEvents btnPedirPwdEmpEntrar As btnOnOff
    Friend WithEvents btnPedirEmpleadoCaja As btnOnOff
    Friend WithEvents bt_pedircontrasena As btnOnOff
    Friend WithEvents bt_pedirempleado As btnOnOff
    Friend WithEvents btnPedirPwdEntrar As btnOnOff
    Friend WithEvents lblPedirPwdEntrar As System.Windows.Forms.Label
    Friend WithEvents btnEmailcierre As btnOnOff
    Friend WithEvents lblEmailcierre As System.Windows.Forms.Label
    Friend WithEvents btnCierrecaja As btnOnOff
    Friend WithEvents lblCierrecaja As System.Windows.Forms.Label
    Friend WithEvents btnConfirmacionReserva As btnOnOff
    Friend WithEvents lblConfirmacionReserva As System.Windows.Forms.Label
    Friend WithEvents btnPreticket3 As System.Windows.Forms.Button
    Friend WithEvents btnPreticket2 As System.Windows.Forms.Button
    Friend WithEvents btnPreticket1 As System.Windows.Forms.Button
    Friend WithEvents btnTicket3 As System.Windows.Forms.Button
    Friend WithEvents btnTicket2 As System.Windows.Forms.Button
    Friend WithEvents btnTicket1 As System.Windows.Forms.Button
    Friend WithEvents lblPreticket1 As System.Windows.Forms.Label
End Class
