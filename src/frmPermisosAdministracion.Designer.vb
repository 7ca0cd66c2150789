Partial Class frmPermisosAdministracion
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPermisosAdministracion))
        Me.PanelFondo = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblMinutos = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TrackBarMinutos = New System.Windows.Forms.TrackBar()
        Me.btnPedirEmpleadoInactividad = New Permisos.btnOnOff()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnPedirPwdEmpEntrar = New Permisos.btnOnOff()
        Me.lblPedirPwdEmpEntrar = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnCocina3 = New System.Windows.Forms.Button()
        Me.btnCocina2 = New System.Windows.Forms.Button()
        Me.btnCocina1 = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblPrecioTipoVenta = New System.Windows.Forms.Label()
        Me.btnPrecioTipoVenta = New Permisos.btnOnOff()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnDespuesImprimir = New Permisos.btnOnOff()
        Me.lblEmpleadosEnviarCocina = New System.Windows.Forms.Label()
        Me.btnEmpleadosEnviarCocina = New Permisos.btnOnOff()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btnPedirClavePrecio = New Permisos.btnOnOff()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnPrecioterminal = New Permisos.btnOnOff()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnPrecioSalon = New Permisos.btnOnOff()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnCierreCiegoParcial = New Permisos.btnOnOff()
        Me.BtnCortePrograma = New Permisos.btnOnOff()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnCierreTotalizado = New Permisos.btnOnOff()
        Me.btnActivarVisor = New Permisos.btnOnOff()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnActivarReservas = New Permisos.btnOnOff()
        Me.bt_pedircontrasena = New Permisos.btnOnOff()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Lblutilizarsalones = New System.Windows.Forms.Label()
        Me.txtHelp = New System.Windows.Forms.TextBox()
        Me.btnActivarPTelefonico = New Permisos.btnOnOff()
        Me.lblpedircontrasena = New System.Windows.Forms.Label()
        Me.lblpedirempleado = New System.Windows.Forms.Label()
        Me.lblPedirEmpleadoCaja = New System.Windows.Forms.Label()
        Me.lblActivarPwdCajetin = New System.Windows.Forms.Label()
        Me.lblPReservas = New System.Windows.Forms.Label()
        Me.lblPedirClaveGerencia = New System.Windows.Forms.Label()
        Me.bt_utilizarsalones = New Permisos.btnOnOff()
        Me.bt_pedirempleado = New Permisos.btnOnOff()
        Me.lblPTelefonico = New System.Windows.Forms.Label()
        Me.btnPedirEmpleadoCaja = New Permisos.btnOnOff()
        Me.btnActivarPwdCajetin = New Permisos.btnOnOff()
        Me.btnPedirClaveGerencia = New Permisos.btnOnOff()
        Me.btnActivarPropina = New Permisos.btnOnOff()
        Me.lblPedirPwdEntrar = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnPedirPwdEntrar = New Permisos.btnOnOff()
        Me.lblCierrecaja = New System.Windows.Forms.Label()
        Me.btnPreticket3 = New System.Windows.Forms.Button()
        Me.btnCierrecaja = New Permisos.btnOnOff()
        Me.btnPreticket2 = New System.Windows.Forms.Button()
        Me.lblEmailcierre = New System.Windows.Forms.Label()
        Me.btnPreticket1 = New System.Windows.Forms.Button()
        Me.btnEmailcierre = New Permisos.btnOnOff()
        Me.btnTicket3 = New System.Windows.Forms.Button()
        Me.lblConfirmacionReserva = New System.Windows.Forms.Label()
        Me.btnTicket2 = New System.Windows.Forms.Button()
        Me.btnConfirmacionReserva = New Permisos.btnOnOff()
        Me.btnTicket1 = New System.Windows.Forms.Button()
        Me.lblTicket1 = New System.Windows.Forms.Label()
        Me.lblPreticket1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.bt_saliropciones = New System.Windows.Forms.Button()
        Me.PanelFondo.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.TrackBarMinutos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelFondo
        '
        Me.PanelFondo.BackColor = System.Drawing.Color.PaleGreen
        Me.PanelFondo.Controls.Add(Me.Panel1)
        Me.PanelFondo.Controls.Add(Me.Panel3)
        Me.PanelFondo.Controls.Add(Me.Label10)
        Me.PanelFondo.Controls.Add(Me.bt_saliropciones)
        Me.PanelFondo.Location = New System.Drawing.Point(0, 0)
        Me.PanelFondo.Name = "PanelFondo"
        Me.PanelFondo.Size = New System.Drawing.Size(1024, 768)
        Me.PanelFondo.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(11, 44)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1002, 622)
        Me.Panel1.TabIndex = 0
        '
        'lblMinutos
        '
        Me.lblMinutos.AutoSize = True
        Me.lblMinutos.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMinutos.Location = New System.Drawing.Point(702, 537)
        Me.lblMinutos.Name = "lblMinutos"
        Me.lblMinutos.Size = New System.Drawing.Size(30, 18)
        Me.lblMinutos.TabIndex = 346
        Me.lblMinutos.Text = "007"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(736, 539)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 16)
        Me.Label3.TabIndex = 343
        Me.Label3.Text = "minutos"
        '
        'TrackBarMinutos
        '
        Me.TrackBarMinutos.LargeChange = 1
        Me.TrackBarMinutos.Location = New System.Drawing.Point(661, 510)
        Me.TrackBarMinutos.Maximum = 7
        Me.TrackBarMinutos.Minimum = 1
        Me.TrackBarMinutos.Name = "TrackBarMinutos"
        Me.TrackBarMinutos.Size = New System.Drawing.Size(176, 45)
        Me.TrackBarMinutos.TabIndex = 342
        Me.TrackBarMinutos.Value = 7
        '
        'btnPedirEmpleadoInactividad
        '
        Me.btnPedirEmpleadoInactividad.BackColor = System.Drawing.Color.Transparent
        Me.btnPedirEmpleadoInactividad.Linea = -1
        Me.btnPedirEmpleadoInactividad.Location = New System.Drawing.Point(843, 514)
        Me.btnPedirEmpleadoInactividad.Name = "btnPedirEmpleadoInactividad"
        Me.btnPedirEmpleadoInactividad.Size = New System.Drawing.Size(84, 21)
        Me.btnPedirEmpleadoInactividad.TabIndex = 341
        Me.btnPedirEmpleadoInactividad.Tag = "NO"
        Me.btnPedirEmpleadoInactividad.Valor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(499, 519)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(156, 16)
        Me.Label2.TabIndex = 340
        Me.Label2.Text = "Pedir empleado inact."
        '
        'btnPedirPwdEmpEntrar
        '
        Me.btnPedirPwdEmpEntrar.BackColor = System.Drawing.Color.Transparent
        Me.btnPedirPwdEmpEntrar.Linea = -1
        Me.btnPedirPwdEmpEntrar.Location = New System.Drawing.Point(858, 3)
        Me.btnPedirPwdEmpEntrar.Name = "btnPedirPwdEmpEntrar"
        Me.btnPedirPwdEmpEntrar.Size = New System.Drawing.Size(84, 21)
        Me.btnPedirPwdEmpEntrar.TabIndex = 308
        Me.btnPedirPwdEmpEntrar.Tag = "NO"
        Me.btnPedirPwdEmpEntrar.Valor = False
        Me.btnPedirPwdEmpEntrar.Visible = False
        '
        'lblPedirPwdEmpEntrar
        '
        Me.lblPedirPwdEmpEntrar.AutoSize = True
        Me.lblPedirPwdEmpEntrar.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPedirPwdEmpEntrar.Location = New System.Drawing.Point(554, 2)
        Me.lblPedirPwdEmpEntrar.Name = "lblPedirPwdEmpEntrar"
        Me.lblPedirPwdEmpEntrar.Size = New System.Drawing.Size(215, 16)
        Me.lblPedirPwdEmpEntrar.TabIndex = 299
        Me.lblPedirPwdEmpEntrar.Text = "Pedir Cont. Empleados al entrar"
        Me.lblPedirPwdEmpEntrar.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblMinutos)
        Me.Panel2.Controls.Add(Me.btnCocina3)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.btnCocina2)
        Me.Panel2.Controls.Add(Me.TrackBarMinutos)
        Me.Panel2.Controls.Add(Me.btnCocina1)
        Me.Panel2.Controls.Add(Me.btnPedirEmpleadoInactividad)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.lblPrecioTipoVenta)
        Me.Panel2.Controls.Add(Me.btnPedirPwdEmpEntrar)
        Me.Panel2.Controls.Add(Me.lblPedirPwdEmpEntrar)
        Me.Panel2.Controls.Add(Me.btnPrecioTipoVenta)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.btnDespuesImprimir)
        Me.Panel2.Controls.Add(Me.lblEmpleadosEnviarCocina)
        Me.Panel2.Controls.Add(Me.btnEmpleadosEnviarCocina)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.btnPedirClavePrecio)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.btnPrecioterminal)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.btnPrecioSalon)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.btnCierreCiegoParcial)
        Me.Panel2.Controls.Add(Me.BtnCortePrograma)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.btnCierreTotalizado)
        Me.Panel2.Controls.Add(Me.btnActivarVisor)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.btnActivarReservas)
        Me.Panel2.Controls.Add(Me.bt_pedircontrasena)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.Lblutilizarsalones)
        Me.Panel2.Controls.Add(Me.txtHelp)
        Me.Panel2.Controls.Add(Me.btnActivarPTelefonico)
        Me.Panel2.Controls.Add(Me.lblpedircontrasena)
        Me.Panel2.Controls.Add(Me.lblpedirempleado)
        Me.Panel2.Controls.Add(Me.lblPedirEmpleadoCaja)
        Me.Panel2.Controls.Add(Me.lblActivarPwdCajetin)
        Me.Panel2.Controls.Add(Me.lblPReservas)
        Me.Panel2.Controls.Add(Me.lblPedirClaveGerencia)
        Me.Panel2.Controls.Add(Me.bt_utilizarsalones)
        Me.Panel2.Controls.Add(Me.bt_pedirempleado)
        Me.Panel2.Controls.Add(Me.lblPTelefonico)
        Me.Panel2.Controls.Add(Me.btnPedirEmpleadoCaja)
        Me.Panel2.Controls.Add(Me.btnActivarPwdCajetin)
        Me.Panel2.Controls.Add(Me.btnPedirClaveGerencia)
        Me.Panel2.Controls.Add(Me.btnActivarPropina)
        Me.Panel2.Controls.Add(Me.lblPedirPwdEntrar)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.btnPedirPwdEntrar)
        Me.Panel2.Controls.Add(Me.lblCierrecaja)
        Me.Panel2.Controls.Add(Me.btnPreticket3)
        Me.Panel2.Controls.Add(Me.btnCierrecaja)
        Me.Panel2.Controls.Add(Me.btnPreticket2)
        Me.Panel2.Controls.Add(Me.lblEmailcierre)
        Me.Panel2.Controls.Add(Me.btnPreticket1)
        Me.Panel2.Controls.Add(Me.btnEmailcierre)
        Me.Panel2.Controls.Add(Me.btnTicket3)
        Me.Panel2.Controls.Add(Me.lblConfirmacionReserva)
        Me.Panel2.Controls.Add(Me.btnTicket2)
        Me.Panel2.Controls.Add(Me.btnConfirmacionReserva)
        Me.Panel2.Controls.Add(Me.btnTicket1)
        Me.Panel2.Controls.Add(Me.lblTicket1)
        Me.Panel2.Controls.Add(Me.lblPreticket1)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Location = New System.Drawing.Point(35, 10)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(945, 604)
        Me.Panel2.TabIndex = 340
        '
        'btnCocina3
        '
        Me.btnCocina3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCocina3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCocina3.Location = New System.Drawing.Point(896, 179)
        Me.btnCocina3.Name = "btnCocina3"
        Me.btnCocina3.Size = New System.Drawing.Size(27, 23)
        Me.btnCocina3.TabIndex = 374
        Me.btnCocina3.Tag = "3"
        Me.btnCocina3.Text = "3"
        Me.btnCocina3.UseVisualStyleBackColor = True
        '
        'btnCocina2
        '
        Me.btnCocina2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCocina2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCocina2.Location = New System.Drawing.Point(870, 179)
        Me.btnCocina2.Name = "btnCocina2"
        Me.btnCocina2.Size = New System.Drawing.Size(27, 23)
        Me.btnCocina2.TabIndex = 373
        Me.btnCocina2.Tag = "4"
        Me.btnCocina2.Text = "4"
        Me.btnCocina2.UseVisualStyleBackColor = True
        '
        'btnCocina1
        '
        Me.btnCocina1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCocina1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCocina1.Location = New System.Drawing.Point(844, 179)
        Me.btnCocina1.Name = "btnCocina1"
        Me.btnCocina1.Size = New System.Drawing.Size(27, 23)
        Me.btnCocina1.TabIndex = 372
        Me.btnCocina1.Tag = "5"
        Me.btnCocina1.Text = "5"
        Me.btnCocina1.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(502, 179)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(171, 16)
        Me.Label13.TabIndex = 371
        Me.Label13.Text = "Inicio Num. Ticket Cocina"
        '
        'lblPrecioTipoVenta
        '
        Me.lblPrecioTipoVenta.AutoSize = True
        Me.lblPrecioTipoVenta.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrecioTipoVenta.Location = New System.Drawing.Point(504, 485)
        Me.lblPrecioTipoVenta.Name = "lblPrecioTipoVenta"
        Me.lblPrecioTipoVenta.Size = New System.Drawing.Size(229, 16)
        Me.lblPrecioTipoVenta.TabIndex = 369
        Me.lblPrecioTipoVenta.Text = "Utilizar precios por Tipo de venta"
        Me.lblPrecioTipoVenta.Visible = False
        '
        'btnPrecioTipoVenta
        '
        Me.btnPrecioTipoVenta.BackColor = System.Drawing.Color.Transparent
        Me.btnPrecioTipoVenta.Linea = -1
        Me.btnPrecioTipoVenta.Location = New System.Drawing.Point(845, 485)
        Me.btnPrecioTipoVenta.Name = "btnPrecioTipoVenta"
        Me.btnPrecioTipoVenta.Size = New System.Drawing.Size(83, 21)
        Me.btnPrecioTipoVenta.TabIndex = 370
        Me.btnPrecioTipoVenta.Tag = "NO"
        Me.btnPrecioTipoVenta.Valor = False
        Me.btnPrecioTipoVenta.Visible = False
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(23, 335)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(299, 54)
        Me.Label12.TabIndex = 367
        Me.Label12.Text = "Tras finalizar. Antes de envio a Cocina"
        '
        'btnDespuesImprimir
        '
        Me.btnDespuesImprimir.BackColor = System.Drawing.Color.Transparent
        Me.btnDespuesImprimir.Linea = -1
        Me.btnDespuesImprimir.Location = New System.Drawing.Point(367, 335)
        Me.btnDespuesImprimir.Name = "btnDespuesImprimir"
        Me.btnDespuesImprimir.Size = New System.Drawing.Size(84, 21)
        Me.btnDespuesImprimir.TabIndex = 368
        Me.btnDespuesImprimir.Tag = "NO"
        Me.btnDespuesImprimir.Valor = False
        '
        'lblEmpleadosEnviarCocina
        '
        Me.lblEmpleadosEnviarCocina.AutoSize = True
        Me.lblEmpleadosEnviarCocina.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpleadosEnviarCocina.Location = New System.Drawing.Point(22, 147)
        Me.lblEmpleadosEnviarCocina.Name = "lblEmpleadosEnviarCocina"
        Me.lblEmpleadosEnviarCocina.Size = New System.Drawing.Size(299, 16)
        Me.lblEmpleadosEnviarCocina.TabIndex = 365
        Me.lblEmpleadosEnviarCocina.Text = "Solo los camareros envian a cocina ?"
        '
        'btnEmpleadosEnviarCocina
        '
        Me.btnEmpleadosEnviarCocina.BackColor = System.Drawing.Color.Transparent
        Me.btnEmpleadosEnviarCocina.Linea = -1
        Me.btnEmpleadosEnviarCocina.Location = New System.Drawing.Point(363, 147)
        Me.btnEmpleadosEnviarCocina.Name = "btnEmpleadosEnviarCocina"
        Me.btnEmpleadosEnviarCocina.Size = New System.Drawing.Size(83, 21)
        Me.btnEmpleadosEnviarCocina.TabIndex = 366
        Me.btnEmpleadosEnviarCocina.Tag = "NO"
        Me.btnEmpleadosEnviarCocina.Valor = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(20, 435)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(318, 16)
        Me.Label11.TabIndex = 363
        Me.Label11.Text = "Pedir contraseña para modificar precios"
        '
        'btnPedirClavePrecio
        '
        Me.btnPedirClavePrecio.BackColor = System.Drawing.Color.Transparent
        Me.btnPedirClavePrecio.Linea = -1
        Me.btnPedirClavePrecio.Location = New System.Drawing.Point(363, 433)
        Me.btnPedirClavePrecio.Name = "btnPedirClavePrecio"
        Me.btnPedirClavePrecio.Size = New System.Drawing.Size(84, 21)
        Me.btnPedirClavePrecio.TabIndex = 364
        Me.btnPedirClavePrecio.Tag = "NO"
        Me.btnPedirClavePrecio.Valor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(502, 348)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(206, 16)
        Me.Label8.TabIndex = 361
        Me.Label8.Text = "Precio por Terminal Telefonico"
        '
        'btnPrecioterminal
        '
        Me.btnPrecioterminal.BackColor = System.Drawing.Color.Transparent
        Me.btnPrecioterminal.Linea = -1
        Me.btnPrecioterminal.Location = New System.Drawing.Point(845, 347)
        Me.btnPrecioterminal.Name = "btnPrecioterminal"
        Me.btnPrecioterminal.Size = New System.Drawing.Size(82, 21)
        Me.btnPrecioterminal.TabIndex = 362
        Me.btnPrecioterminal.Tag = "NO"
        Me.btnPrecioterminal.Valor = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(503, 375)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(188, 16)
        Me.Label9.TabIndex = 359
        Me.Label9.Text = "Precio por Terminal Salon"
        '
        'btnPrecioSalon
        '
        Me.btnPrecioSalon.BackColor = System.Drawing.Color.Transparent
        Me.btnPrecioSalon.Linea = -1
        Me.btnPrecioSalon.Location = New System.Drawing.Point(844, 375)
        Me.btnPrecioSalon.Name = "btnPrecioSalon"
        Me.btnPrecioSalon.Size = New System.Drawing.Size(83, 21)
        Me.btnPrecioSalon.TabIndex = 360
        Me.btnPrecioSalon.Tag = "NO"
        Me.btnPrecioSalon.Valor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(502, 432)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(305, 16)
        Me.Label6.TabIndex = 357
        Me.Label6.Text = "Ocultar importes en Cierre de turno (Ciego)"
        '
        'btnCierreCiegoParcial
        '
        Me.btnCierreCiegoParcial.BackColor = System.Drawing.Color.Transparent
        Me.btnCierreCiegoParcial.Linea = -1
        Me.btnCierreCiegoParcial.Location = New System.Drawing.Point(845, 431)
        Me.btnCierreCiegoParcial.Name = "btnCierreCiegoParcial"
        Me.btnCierreCiegoParcial.Size = New System.Drawing.Size(84, 21)
        Me.btnCierreCiegoParcial.TabIndex = 358
        Me.btnCierreCiegoParcial.Tag = "NO"
        Me.btnCierreCiegoParcial.Valor = False
        '
        'BtnCortePrograma
        '
        Me.BtnCortePrograma.BackColor = System.Drawing.Color.Transparent
        Me.BtnCortePrograma.Linea = -1
        Me.BtnCortePrograma.Location = New System.Drawing.Point(844, 311)
        Me.BtnCortePrograma.Name = "BtnCortePrograma"
        Me.BtnCortePrograma.Size = New System.Drawing.Size(84, 21)
        Me.BtnCortePrograma.TabIndex = 356
        Me.BtnCortePrograma.Tag = "NO"
        Me.BtnCortePrograma.Valor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(503, 459)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(287, 16)
        Me.Label4.TabIndex = 353
        Me.Label4.Text = "Ocultar importes en Cierre de turno"
        '
        'btnCierreTotalizado
        '
        Me.btnCierreTotalizado.BackColor = System.Drawing.Color.Transparent
        Me.btnCierreTotalizado.Linea = -1
        Me.btnCierreTotalizado.Location = New System.Drawing.Point(846, 458)
        Me.btnCierreTotalizado.Name = "btnCierreTotalizado"
        Me.btnCierreTotalizado.Size = New System.Drawing.Size(84, 21)
        Me.btnCierreTotalizado.TabIndex = 354
        Me.btnCierreTotalizado.Tag = "NO"
        Me.btnCierreTotalizado.Valor = False
        '
        'btnActivarVisor
        '
        Me.btnActivarVisor.BackColor = System.Drawing.Color.Transparent
        Me.btnActivarVisor.Linea = -1
        Me.btnActivarVisor.Location = New System.Drawing.Point(844, 213)
        Me.btnActivarVisor.Name = "btnActivarVisor"
        Me.btnActivarVisor.Size = New System.Drawing.Size(84, 21)
        Me.btnActivarVisor.TabIndex = 352
        Me.btnActivarVisor.Tag = "NO"
        Me.btnActivarVisor.Valor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(503, 213)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(159, 16)
        Me.Label7.TabIndex = 351
        Me.Label7.Text = "Utilizar Visor+TecladoPC"
        '
        'btnActivarReservas
        '
        Me.btnActivarReservas.BackColor = System.Drawing.Color.Transparent
        Me.btnActivarReservas.Linea = -1
        Me.btnActivarReservas.Location = New System.Drawing.Point(844, 275)
        Me.btnActivarReservas.Name = "btnActivarReservas"
        Me.btnActivarReservas.Size = New System.Drawing.Size(84, 21)
        Me.btnActivarReservas.TabIndex = 350
        Me.btnActivarReservas.Tag = "NO"
        Me.btnActivarReservas.Valor = False
        '
        'bt_pedircontrasena
        '
        Me.bt_pedircontrasena.BackColor = System.Drawing.Color.Transparent
        Me.bt_pedircontrasena.Linea = -1
        Me.bt_pedircontrasena.Location = New System.Drawing.Point(363, 118)
        Me.bt_pedircontrasena.Name = "bt_pedircontrasena"
        Me.bt_pedircontrasena.Size = New System.Drawing.Size(84, 21)
        Me.bt_pedircontrasena.TabIndex = 306
        Me.bt_pedircontrasena.Tag = "NO"
        Me.bt_pedircontrasena.Valor = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(400, 9)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(145, 18)
        Me.Label15.TabIndex = 295
        Me.Label15.Text = "--OPCIONES--"
        '
        'Lblutilizarsalones
        '
        Me.Lblutilizarsalones.AutoSize = True
        Me.Lblutilizarsalones.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblutilizarsalones.Location = New System.Drawing.Point(20, 176)
        Me.Lblutilizarsalones.Name = "Lblutilizarsalones"
        Me.Lblutilizarsalones.Size = New System.Drawing.Size(133, 16)
        Me.Lblutilizarsalones.TabIndex = 292
        Me.Lblutilizarsalones.Text = "Utilizar salones ?"
        '
        'txtHelp
        '
        Me.txtHelp.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtHelp.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtHelp.Location = New System.Drawing.Point(22, 497)
        Me.txtHelp.Multiline = True
        Me.txtHelp.Name = "txtHelp"
        Me.txtHelp.Size = New System.Drawing.Size(424, 107)
        Me.txtHelp.TabIndex = 335
        '
        'btnActivarPTelefonico
        '
        Me.btnActivarPTelefonico.BackColor = System.Drawing.Color.Transparent
        Me.btnActivarPTelefonico.Linea = -1
        Me.btnActivarPTelefonico.Location = New System.Drawing.Point(844, 245)
        Me.btnActivarPTelefonico.Name = "btnActivarPTelefonico"
        Me.btnActivarPTelefonico.Size = New System.Drawing.Size(84, 21)
        Me.btnActivarPTelefonico.TabIndex = 349
        Me.btnActivarPTelefonico.Tag = "NO"
        Me.btnActivarPTelefonico.Valor = False
        '
        'lblpedircontrasena
        '
        Me.lblpedircontrasena.AutoSize = True
        Me.lblpedircontrasena.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpedircontrasena.Location = New System.Drawing.Point(21, 118)
        Me.lblpedircontrasena.Name = "lblpedircontrasena"
        Me.lblpedircontrasena.Size = New System.Drawing.Size(294, 16)
        Me.lblpedircontrasena.TabIndex = 294
        Me.lblpedircontrasena.Text = "Pedir contraseña al seleccionar Empleado"
        '
        'lblpedirempleado
        '
        Me.lblpedirempleado.AutoSize = True
        Me.lblpedirempleado.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpedirempleado.Location = New System.Drawing.Point(19, 83)
        Me.lblpedirempleado.Name = "lblpedirempleado"
        Me.lblpedirempleado.Size = New System.Drawing.Size(201, 16)
        Me.lblpedirempleado.TabIndex = 293
        Me.lblpedirempleado.Text = "Pedir Cont. Empleados Salón"
        '
        'lblPedirEmpleadoCaja
        '
        Me.lblPedirEmpleadoCaja.AutoSize = True
        Me.lblPedirEmpleadoCaja.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPedirEmpleadoCaja.Location = New System.Drawing.Point(20, 210)
        Me.lblPedirEmpleadoCaja.Name = "lblPedirEmpleadoCaja"
        Me.lblPedirEmpleadoCaja.Size = New System.Drawing.Size(215, 16)
        Me.lblPedirEmpleadoCaja.TabIndex = 298
        Me.lblPedirEmpleadoCaja.Text = "Pedir Cont. Empleados al entrar"
        '
        'lblActivarPwdCajetin
        '
        Me.lblActivarPwdCajetin.AutoSize = True
        Me.lblActivarPwdCajetin.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActivarPwdCajetin.Location = New System.Drawing.Point(21, 243)
        Me.lblActivarPwdCajetin.Name = "lblActivarPwdCajetin"
        Me.lblActivarPwdCajetin.Size = New System.Drawing.Size(253, 16)
        Me.lblActivarPwdCajetin.TabIndex = 300
        Me.lblActivarPwdCajetin.Text = "Activar contraseña en Cajetin Terminal"
        '
        'lblPReservas
        '
        Me.lblPReservas.AutoSize = True
        Me.lblPReservas.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPReservas.Location = New System.Drawing.Point(503, 279)
        Me.lblPReservas.Name = "lblPReservas"
        Me.lblPReservas.Size = New System.Drawing.Size(192, 16)
        Me.lblPReservas.TabIndex = 348
        Me.lblPReservas.Text = "Utilizar el Gestor de Reservas"
        '
        'lblPedirClaveGerencia
        '
        Me.lblPedirClaveGerencia.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPedirClaveGerencia.Location = New System.Drawing.Point(20, 281)
        Me.lblPedirClaveGerencia.Name = "lblPedirClaveGerencia"
        Me.lblPedirClaveGerencia.Size = New System.Drawing.Size(299, 54)
        Me.lblPedirClaveGerencia.TabIndex = 301
        Me.lblPedirClaveGerencia.Text = "Pedir Contraseña de Gerencia para retornar operación"
        '
        'bt_utilizarsalones
        '
        Me.bt_utilizarsalones.BackColor = System.Drawing.Color.Transparent
        Me.bt_utilizarsalones.Linea = -1
        Me.bt_utilizarsalones.Location = New System.Drawing.Point(364, 176)
        Me.bt_utilizarsalones.Name = "bt_utilizarsalones"
        Me.bt_utilizarsalones.Size = New System.Drawing.Size(84, 21)
        Me.bt_utilizarsalones.TabIndex = 303
        Me.bt_utilizarsalones.Tag = "NO"
        Me.bt_utilizarsalones.Valor = False
        '
        'bt_pedirempleado
        '
        Me.bt_pedirempleado.BackColor = System.Drawing.Color.Transparent
        Me.bt_pedirempleado.Linea = -1
        Me.bt_pedirempleado.Location = New System.Drawing.Point(363, 83)
        Me.bt_pedirempleado.Name = "bt_pedirempleado"
        Me.bt_pedirempleado.Size = New System.Drawing.Size(84, 21)
        Me.bt_pedirempleado.TabIndex = 305
        Me.bt_pedirempleado.Tag = "NO"
        Me.bt_pedirempleado.Valor = False
        '
        'lblPTelefonico
        '
        Me.lblPTelefonico.AutoSize = True
        Me.lblPTelefonico.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPTelefonico.Location = New System.Drawing.Point(503, 247)
        Me.lblPTelefonico.Name = "lblPTelefonico"
        Me.lblPTelefonico.Size = New System.Drawing.Size(174, 16)
        Me.lblPTelefonico.TabIndex = 347
        Me.lblPTelefonico.Text = "Pedir casilla telefónica"
        '
        'btnPedirEmpleadoCaja
        '
        Me.btnPedirEmpleadoCaja.BackColor = System.Drawing.Color.Transparent
        Me.btnPedirEmpleadoCaja.Linea = -1
        Me.btnPedirEmpleadoCaja.Location = New System.Drawing.Point(364, 210)
        Me.btnPedirEmpleadoCaja.Name = "btnPedirEmpleadoCaja"
        Me.btnPedirEmpleadoCaja.Size = New System.Drawing.Size(84, 21)
        Me.btnPedirEmpleadoCaja.TabIndex = 307
        Me.btnPedirEmpleadoCaja.Tag = "NO"
        Me.btnPedirEmpleadoCaja.Valor = False
        '
        'btnActivarPwdCajetin
        '
        Me.btnActivarPwdCajetin.BackColor = System.Drawing.Color.Transparent
        Me.btnActivarPwdCajetin.Linea = -1
        Me.btnActivarPwdCajetin.Location = New System.Drawing.Point(364, 243)
        Me.btnActivarPwdCajetin.Name = "btnActivarPwdCajetin"
        Me.btnActivarPwdCajetin.Size = New System.Drawing.Size(84, 21)
        Me.btnActivarPwdCajetin.TabIndex = 309
        Me.btnActivarPwdCajetin.Tag = "NO"
        Me.btnActivarPwdCajetin.Valor = False
        '
        'btnPedirClaveGerencia
        '
        Me.btnPedirClaveGerencia.BackColor = System.Drawing.Color.Transparent
        Me.btnPedirClaveGerencia.Linea = -1
        Me.btnPedirClaveGerencia.Location = New System.Drawing.Point(364, 281)
        Me.btnPedirClaveGerencia.Name = "btnPedirClaveGerencia"
        Me.btnPedirClaveGerencia.Size = New System.Drawing.Size(84, 21)
        Me.btnPedirClaveGerencia.TabIndex = 310
        Me.btnPedirClaveGerencia.Tag = "NO"
        Me.btnPedirClaveGerencia.Valor = False
        '
        'btnActivarPropina
        '
        Me.btnActivarPropina.BackColor = System.Drawing.Color.Transparent
        Me.btnActivarPropina.Linea = -1
        Me.btnActivarPropina.Location = New System.Drawing.Point(362, 398)
        Me.btnActivarPropina.Name = "btnActivarPropina"
        Me.btnActivarPropina.Size = New System.Drawing.Size(84, 21)
        Me.btnActivarPropina.TabIndex = 337
        Me.btnActivarPropina.Tag = "NO"
        Me.btnActivarPropina.Valor = False
        '
        'lblPedirPwdEntrar
        '
        Me.lblPedirPwdEntrar.AutoSize = True
        Me.lblPedirPwdEntrar.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPedirPwdEntrar.Location = New System.Drawing.Point(19, 49)
        Me.lblPedirPwdEntrar.Name = "lblPedirPwdEntrar"
        Me.lblPedirPwdEntrar.Size = New System.Drawing.Size(264, 16)
        Me.lblPedirPwdEntrar.TabIndex = 316
        Me.lblPedirPwdEntrar.Text = "Pedir Clave-Password al Entrar al MENU"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(20, 398)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(317, 16)
        Me.Label1.TabIndex = 336
        Me.Label1.Text = "Permitir Propinas con tarjeta en Marcha Atras"
        '
        'btnPedirPwdEntrar
        '
        Me.btnPedirPwdEntrar.BackColor = System.Drawing.Color.Transparent
        Me.btnPedirPwdEntrar.Linea = -1
        Me.btnPedirPwdEntrar.Location = New System.Drawing.Point(363, 49)
        Me.btnPedirPwdEntrar.Name = "btnPedirPwdEntrar"
        Me.btnPedirPwdEntrar.Size = New System.Drawing.Size(84, 21)
        Me.btnPedirPwdEntrar.TabIndex = 317
        Me.btnPedirPwdEntrar.Tag = "NO"
        Me.btnPedirPwdEntrar.Valor = False
        '
        'lblCierrecaja
        '
        Me.lblCierrecaja.AutoSize = True
        Me.lblCierrecaja.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCierrecaja.Location = New System.Drawing.Point(502, 403)
        Me.lblCierrecaja.Name = "lblCierrecaja"
        Me.lblCierrecaja.Size = New System.Drawing.Size(257, 16)
        Me.lblCierrecaja.TabIndex = 321
        Me.lblCierrecaja.Text = "Activar Solo Cierre Del turno en Caja"
        '
        'btnPreticket3
        '
        Me.btnPreticket3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPreticket3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPreticket3.Location = New System.Drawing.Point(896, 150)
        Me.btnPreticket3.Name = "btnPreticket3"
        Me.btnPreticket3.Size = New System.Drawing.Size(27, 23)
        Me.btnPreticket3.TabIndex = 334
        Me.btnPreticket3.Tag = "3"
        Me.btnPreticket3.Text = "3"
        Me.btnPreticket3.UseVisualStyleBackColor = True
        '
        'btnCierrecaja
        '
        Me.btnCierrecaja.BackColor = System.Drawing.Color.Transparent
        Me.btnCierrecaja.Linea = -1
        Me.btnCierrecaja.Location = New System.Drawing.Point(845, 402)
        Me.btnCierrecaja.Name = "btnCierrecaja"
        Me.btnCierrecaja.Size = New System.Drawing.Size(84, 21)
        Me.btnCierrecaja.TabIndex = 322
        Me.btnCierrecaja.Tag = "NO"
        Me.btnCierrecaja.Valor = False
        '
        'btnPreticket2
        '
        Me.btnPreticket2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPreticket2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPreticket2.Location = New System.Drawing.Point(870, 150)
        Me.btnPreticket2.Name = "btnPreticket2"
        Me.btnPreticket2.Size = New System.Drawing.Size(27, 23)
        Me.btnPreticket2.TabIndex = 333
        Me.btnPreticket2.Tag = "4"
        Me.btnPreticket2.Text = "4"
        Me.btnPreticket2.UseVisualStyleBackColor = True
        '
        'lblEmailcierre
        '
        Me.lblEmailcierre.AutoSize = True
        Me.lblEmailcierre.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmailcierre.Location = New System.Drawing.Point(502, 49)
        Me.lblEmailcierre.Name = "lblEmailcierre"
        Me.lblEmailcierre.Size = New System.Drawing.Size(243, 16)
        Me.lblEmailcierre.TabIndex = 323
        Me.lblEmailcierre.Text = "Enviar Email de Cierre de turno:"
        '
        'btnPreticket1
        '
        Me.btnPreticket1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPreticket1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPreticket1.Location = New System.Drawing.Point(844, 150)
        Me.btnPreticket1.Name = "btnPreticket1"
        Me.btnPreticket1.Size = New System.Drawing.Size(27, 23)
        Me.btnPreticket1.TabIndex = 332
        Me.btnPreticket1.Tag = "5"
        Me.btnPreticket1.Text = "5"
        Me.btnPreticket1.UseVisualStyleBackColor = True
        '
        'btnEmailcierre
        '
        Me.btnEmailcierre.BackColor = System.Drawing.Color.Transparent
        Me.btnEmailcierre.Linea = -1
        Me.btnEmailcierre.Location = New System.Drawing.Point(844, 48)
        Me.btnEmailcierre.Name = "btnEmailcierre"
        Me.btnEmailcierre.Size = New System.Drawing.Size(84, 21)
        Me.btnEmailcierre.TabIndex = 324
        Me.btnEmailcierre.Tag = "NO"
        Me.btnEmailcierre.Valor = False
        '
        'btnTicket3
        '
        Me.btnTicket3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTicket3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTicket3.Location = New System.Drawing.Point(896, 116)
        Me.btnTicket3.Name = "btnTicket3"
        Me.btnTicket3.Size = New System.Drawing.Size(27, 23)
        Me.btnTicket3.TabIndex = 331
        Me.btnTicket3.Tag = "3"
        Me.btnTicket3.Text = "3"
        Me.btnTicket3.UseVisualStyleBackColor = True
        '
        'lblConfirmacionReserva
        '
        Me.lblConfirmacionReserva.AutoSize = True
        Me.lblConfirmacionReserva.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfirmacionReserva.Location = New System.Drawing.Point(502, 83)
        Me.lblConfirmacionReserva.Name = "lblConfirmacionReserva"
        Me.lblConfirmacionReserva.Size = New System.Drawing.Size(193, 16)
        Me.lblConfirmacionReserva.TabIndex = 325
        Me.lblConfirmacionReserva.Text = "Confirmacion de reserva"
        '
        'btnTicket2
        '
        Me.btnTicket2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTicket2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTicket2.Location = New System.Drawing.Point(870, 116)
        Me.btnTicket2.Name = "btnTicket2"
        Me.btnTicket2.Size = New System.Drawing.Size(27, 23)
        Me.btnTicket2.TabIndex = 330
        Me.btnTicket2.Tag = "4"
        Me.btnTicket2.Text = "4"
        Me.btnTicket2.UseVisualStyleBackColor = True
        '
        'btnConfirmacionReserva
        '
        Me.btnConfirmacionReserva.BackColor = System.Drawing.Color.Transparent
        Me.btnConfirmacionReserva.Linea = -1
        Me.btnConfirmacionReserva.Location = New System.Drawing.Point(845, 83)
        Me.btnConfirmacionReserva.Name = "btnConfirmacionReserva"
        Me.btnConfirmacionReserva.Size = New System.Drawing.Size(84, 21)
        Me.btnConfirmacionReserva.TabIndex = 326
        Me.btnConfirmacionReserva.Tag = "NO"
        Me.btnConfirmacionReserva.Valor = False
        '
        'btnTicket1
        '
        Me.btnTicket1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTicket1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTicket1.Location = New System.Drawing.Point(844, 116)
        Me.btnTicket1.Name = "btnTicket1"
        Me.btnTicket1.Size = New System.Drawing.Size(27, 23)
        Me.btnTicket1.TabIndex = 329
        Me.btnTicket1.Tag = "5"
        Me.btnTicket1.Text = "5"
        Me.btnTicket1.UseVisualStyleBackColor = True
        '
        'lblTicket1
        '
        Me.lblTicket1.AutoSize = True
        Me.lblTicket1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTicket1.Location = New System.Drawing.Point(502, 116)
        Me.lblTicket1.Name = "lblTicket1"
        Me.lblTicket1.Size = New System.Drawing.Size(169, 16)
        Me.lblTicket1.TabIndex = 327
        Me.lblTicket1.Text = "Inicio Num. Ticket Caja"
        '
        'lblPreticket1
        '
        Me.lblPreticket1.AutoSize = True
        Me.lblPreticket1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPreticket1.Location = New System.Drawing.Point(502, 150)
        Me.lblPreticket1.Name = "lblPreticket1"
        Me.lblPreticket1.Size = New System.Drawing.Size(190, 16)
        Me.lblPreticket1.TabIndex = 328
        Me.lblPreticket1.Text = "Inicio num. Ticket Restaurante"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(503, 309)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(318, 32)
        Me.Label5.TabIndex = 355
        Me.Label5.Text = "Pedir contraseña para cortes programados:"
        '
        'Panel3
        '
        Me.Panel3.Location = New System.Drawing.Point(0, 40)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1024, 1)
        Me.Panel3.TabIndex = 239
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(11, 9)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(1001, 28)
        Me.Label10.TabIndex = 238
        Me.Label10.Text = "Opciones"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'bt_saliropciones
        '
        Me.bt_saliropciones.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_saliropciones.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_saliropciones.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_saliropciones.ForeColor = System.Drawing.Color.Black
        Me.bt_saliropciones.Image = CType(resources.GetObject("bt_saliropciones.Image"), System.Drawing.Image)
        Me.bt_saliropciones.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_saliropciones.Location = New System.Drawing.Point(46, 667)
        Me.bt_saliropciones.Name = "bt_saliropciones"
        Me.bt_saliropciones.Size = New System.Drawing.Size(945, 60)
        Me.bt_saliropciones.TabIndex = 237
        Me.bt_saliropciones.Text = " Salir"
        Me.bt_saliropciones.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_saliropciones.UseVisualStyleBackColor = True
        Me.bt_saliropciones.Visible = False
        '
        'frmPermisosAdministracion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 729)
        Me.Controls.Add(Me.PanelFondo)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPermisosAdministracion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Botonera de Permisos Administrador"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanelFondo.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.TrackBarMinutos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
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
