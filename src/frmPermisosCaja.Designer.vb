Partial Class frmPermisosCaja
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPermisosCaja))
        Me.btnCocina3 = New System.Windows.Forms.Button()
        Me.btnCocina2 = New System.Windows.Forms.Button()
        Me.btnCocina1 = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblPedirPwdEmpEntrar = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.bt_saliropciones = New System.Windows.Forms.Button()
        Me.Lblutilizarsalones = New System.Windows.Forms.Label()
        Me.txtHelp = New System.Windows.Forms.TextBox()
        Me.lblPReservas = New System.Windows.Forms.Label()
        Me.lblPTelefonico = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnBarra3 = New System.Windows.Forms.Button()
        Me.btnBarra2 = New System.Windows.Forms.Button()
        Me.btnBarra1 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblPreticket1 = New System.Windows.Forms.Label()
        Me.lblTicket1 = New System.Windows.Forms.Label()
        Me.btnTicket1 = New System.Windows.Forms.Button()
        Me.btnTicket2 = New System.Windows.Forms.Button()
        Me.lblConfirmacionReserva = New System.Windows.Forms.Label()
        Me.btnTicket3 = New System.Windows.Forms.Button()
        Me.btnPreticket1 = New System.Windows.Forms.Button()
        Me.btnPreticket2 = New System.Windows.Forms.Button()
        Me.btnPreticket3 = New System.Windows.Forms.Button()
        Me.PanelFondo = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.btnPedirPwdEmpEntrar = New Permisos.btnOnOff()
        Me.BtnOnOffOrdenarNombre = New Permisos.btnOnOff()
        Me.BtnOnOffOrdenarPosicion = New Permisos.btnOnOff()
        Me.BtnOnOffSepararTicketCocina = New Permisos.btnOnOff()
        Me.BtnOnOffNroPedido = New Permisos.btnOnOff()
        Me.BtnOnOffLineaXproducto = New Permisos.btnOnOff()
        Me.BtnOnOffReiniciarPedidoConteo = New Permisos.btnOnOff()
        Me.BtnOnOffMostrarImporteComensal = New Permisos.btnOnOff()
        Me.BtnOnOffVentasSinStock = New Permisos.btnOnOff()
        Me.BtnOnOffComensales = New Permisos.btnOnOff()
        Me.btnConfirmacionReserva = New Permisos.btnOnOff()
        Me.BtnCortePrograma = New Permisos.btnOnOff()
        Me.btnActivarVisor = New Permisos.btnOnOff()
        Me.btnActivarReservas = New Permisos.btnOnOff()
        Me.btnActivarPTelefonico = New Permisos.btnOnOff()
        Me.bt_utilizarsalones = New Permisos.btnOnOff()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.PanelFondo.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCocina3
        '
        Me.btnCocina3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCocina3.Font = New System.Drawing.Font(My.Settings.Fuente, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCocina3.Location = New System.Drawing.Point(61, 182)
        Me.btnCocina3.Name = "btnCocina3"
        Me.btnCocina3.Size = New System.Drawing.Size(27, 23)
        Me.btnCocina3.TabIndex = 374
        Me.btnCocina3.Tag = "No"
        Me.btnCocina3.Text = "No"
        Me.btnCocina3.UseVisualStyleBackColor = True
        '
        'btnCocina2
        '
        Me.btnCocina2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCocina2.Font = New System.Drawing.Font(My.Settings.Fuente, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCocina2.Location = New System.Drawing.Point(35, 182)
        Me.btnCocina2.Name = "btnCocina2"
        Me.btnCocina2.Size = New System.Drawing.Size(27, 23)
        Me.btnCocina2.TabIndex = 373
        Me.btnCocina2.Tag = "Si"
        Me.btnCocina2.Text = "Si"
        Me.btnCocina2.UseVisualStyleBackColor = True
        '
        'btnCocina1
        '
        Me.btnCocina1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCocina1.Font = New System.Drawing.Font(My.Settings.Fuente, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCocina1.Location = New System.Drawing.Point(9, 182)
        Me.btnCocina1.Name = "btnCocina1"
        Me.btnCocina1.Size = New System.Drawing.Size(27, 23)
        Me.btnCocina1.TabIndex = 372
        Me.btnCocina1.Tag = "S/T"
        Me.btnCocina1.Text = "S/T"
        Me.btnCocina1.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font(My.Settings.Fuente, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(103, 182)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(171, 16)
        Me.Label13.TabIndex = 371
        Me.Label13.Text = "B. separada sin tarjeta libre"
        '
        'lblPedirPwdEmpEntrar
        '
        Me.lblPedirPwdEmpEntrar.AutoSize = True
        Me.lblPedirPwdEmpEntrar.Font = New System.Drawing.Font(My.Settings.Fuente, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPedirPwdEmpEntrar.Location = New System.Drawing.Point(554, 2)
        Me.lblPedirPwdEmpEntrar.Name = "lblPedirPwdEmpEntrar"
        Me.lblPedirPwdEmpEntrar.Size = New System.Drawing.Size(215, 16)
        Me.lblPedirPwdEmpEntrar.TabIndex = 299
        Me.lblPedirPwdEmpEntrar.Text = "Pedir password al empleado al entrar"
        Me.lblPedirPwdEmpEntrar.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font(My.Settings.Fuente, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(103, 245)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(159, 16)
        Me.Label7.TabIndex = 351
        Me.Label7.Text = "Activar Visor del Comensal"
        '
        'Panel3
        '
        Me.Panel3.Location = New System.Drawing.Point(0, 40)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1024, 1)
        Me.Panel3.TabIndex = 239
        '
        'bt_saliropciones
        '
        Me.bt_saliropciones.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_saliropciones.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_saliropciones.Font = New System.Drawing.Font(My.Settings.Fuente, 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_saliropciones.ForeColor = System.Drawing.Color.Black
        Me.bt_saliropciones.Image = CType(resources.GetObject("bt_saliropciones.Image"), System.Drawing.Image)
        Me.bt_saliropciones.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_saliropciones.Location = New System.Drawing.Point(183, 667)
        Me.bt_saliropciones.Name = "bt_saliropciones"
        Me.bt_saliropciones.Size = New System.Drawing.Size(671, 60)
        Me.bt_saliropciones.TabIndex = 237
        Me.bt_saliropciones.Text = "ENTER - Regresar"
        Me.bt_saliropciones.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_saliropciones.UseVisualStyleBackColor = True
        Me.bt_saliropciones.Visible = False
        '
        'Lblutilizarsalones
        '
        Me.Lblutilizarsalones.AutoSize = True
        Me.Lblutilizarsalones.Font = New System.Drawing.Font(My.Settings.Fuente, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblutilizarsalones.Location = New System.Drawing.Point(103, 54)
        Me.Lblutilizarsalones.Name = "Lblutilizarsalones"
        Me.Lblutilizarsalones.Size = New System.Drawing.Size(133, 16)
        Me.Lblutilizarsalones.TabIndex = 292
        Me.Lblutilizarsalones.Text = "Utilizar varios salones"
        '
        'txtHelp
        '
        Me.txtHelp.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtHelp.Font = New System.Drawing.Font(My.Settings.Fuente, 9.0!)
        Me.txtHelp.Location = New System.Drawing.Point(151, 478)
        Me.txtHelp.Multiline = True
        Me.txtHelp.Name = "txtHelp"
        Me.txtHelp.Size = New System.Drawing.Size(636, 107)
        Me.txtHelp.TabIndex = 335
        '
        'lblPReservas
        '
        Me.lblPReservas.AutoSize = True
        Me.lblPReservas.Font = New System.Drawing.Font(My.Settings.Fuente, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPReservas.Location = New System.Drawing.Point(542, 54)
        Me.lblPReservas.Name = "lblPReservas"
        Me.lblPReservas.Size = New System.Drawing.Size(192, 16)
        Me.lblPReservas.TabIndex = 348
        Me.lblPReservas.Text = "Pedir cantidad de Comensales"
        '
        'lblPTelefonico
        '
        Me.lblPTelefonico.AutoSize = True
        Me.lblPTelefonico.Font = New System.Drawing.Font(My.Settings.Fuente, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPTelefonico.Location = New System.Drawing.Point(103, 279)
        Me.lblPTelefonico.Name = "lblPTelefonico"
        Me.lblPTelefonico.Size = New System.Drawing.Size(174, 16)
        Me.lblPTelefonico.TabIndex = 347
        Me.lblPTelefonico.Text = "Pedir información telefónica"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font(My.Settings.Fuente, 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(11, 9)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(1001, 28)
        Me.Label10.TabIndex = 238
        Me.Label10.Text = "Permisos para el programa Gastro-Simple"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnPedirPwdEmpEntrar)
        Me.Panel2.Controls.Add(Me.lblPedirPwdEmpEntrar)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Location = New System.Drawing.Point(35, 10)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(964, 604)
        Me.Panel2.TabIndex = 340
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BtnOnOffOrdenarNombre)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.BtnOnOffOrdenarPosicion)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.BtnOnOffSepararTicketCocina)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.BtnOnOffNroPedido)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.BtnOnOffLineaXproducto)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.BtnOnOffReiniciarPedidoConteo)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.BtnOnOffMostrarImporteComensal)
        Me.GroupBox1.Controls.Add(Me.btnBarra3)
        Me.GroupBox1.Controls.Add(Me.btnBarra2)
        Me.GroupBox1.Controls.Add(Me.btnBarra1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.BtnOnOffVentasSinStock)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.BtnOnOffComensales)
        Me.GroupBox1.Controls.Add(Me.btnCocina3)
        Me.GroupBox1.Controls.Add(Me.Lblutilizarsalones)
        Me.GroupBox1.Controls.Add(Me.btnCocina2)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.btnCocina1)
        Me.GroupBox1.Controls.Add(Me.lblPreticket1)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.lblTicket1)
        Me.GroupBox1.Controls.Add(Me.btnTicket1)
        Me.GroupBox1.Controls.Add(Me.btnConfirmacionReserva)
        Me.GroupBox1.Controls.Add(Me.BtnCortePrograma)
        Me.GroupBox1.Controls.Add(Me.btnTicket2)
        Me.GroupBox1.Controls.Add(Me.btnActivarVisor)
        Me.GroupBox1.Controls.Add(Me.lblConfirmacionReserva)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.btnTicket3)
        Me.GroupBox1.Controls.Add(Me.btnActivarReservas)
        Me.GroupBox1.Controls.Add(Me.btnPreticket1)
        Me.GroupBox1.Controls.Add(Me.btnPreticket2)
        Me.GroupBox1.Controls.Add(Me.txtHelp)
        Me.GroupBox1.Controls.Add(Me.btnPreticket3)
        Me.GroupBox1.Controls.Add(Me.btnActivarPTelefonico)
        Me.GroupBox1.Controls.Add(Me.lblPTelefonico)
        Me.GroupBox1.Controls.Add(Me.lblPReservas)
        Me.GroupBox1.Controls.Add(Me.bt_utilizarsalones)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 13)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(947, 588)
        Me.GroupBox1.TabIndex = 375
        Me.GroupBox1.TabStop = False
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font(My.Settings.Fuente, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(103, 312)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(332, 35)
        Me.Label11.TabIndex = 391
        Me.Label11.Text = "Separar el número del friendStore mecanismo 14 AFT en ticket cocina y cliente e i" &
            "mprimir código de barras"
        Me.Label11.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font(My.Settings.Fuente, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(542, 245)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(255, 16)
        Me.Label9.TabIndex = 389
        Me.Label9.Text = "Mostrar número de pedido virtual CF"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font(My.Settings.Fuente, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(542, 214)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(194, 16)
        Me.Label8.TabIndex = 387
        Me.Label8.Text = "Línea por producto en el ticket"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font(My.Settings.Fuente, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(300, 523)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(318, 32)
        Me.Label6.TabIndex = 385
        Me.Label6.Text = "Cuando cierre un día, realizar Reinicio General de Pedido Conteo"
        Me.Label6.Visible = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font(My.Settings.Fuente, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(542, 152)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(318, 18)
        Me.Label4.TabIndex = 383
        Me.Label4.Text = "Mostrar el importe total en la pantalla de Seleccionar Comensal"
        '
        'btnBarra3
        '
        Me.btnBarra3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBarra3.Font = New System.Drawing.Font(My.Settings.Fuente, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBarra3.Location = New System.Drawing.Point(61, 211)
        Me.btnBarra3.Name = "btnBarra3"
        Me.btnBarra3.Size = New System.Drawing.Size(27, 23)
        Me.btnBarra3.TabIndex = 382
        Me.btnBarra3.Tag = "No"
        Me.btnBarra3.Text = "No"
        Me.btnBarra3.UseVisualStyleBackColor = True
        '
        'btnBarra2
        '
        Me.btnBarra2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBarra2.Font = New System.Drawing.Font(My.Settings.Fuente, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBarra2.Location = New System.Drawing.Point(35, 211)
        Me.btnBarra2.Name = "btnBarra2"
        Me.btnBarra2.Size = New System.Drawing.Size(27, 23)
        Me.btnBarra2.TabIndex = 381
        Me.btnBarra2.Tag = "Si"
        Me.btnBarra2.Text = "Si"
        Me.btnBarra2.UseVisualStyleBackColor = True
        '
        'btnBarra1
        '
        Me.btnBarra1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBarra1.Font = New System.Drawing.Font(My.Settings.Fuente, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBarra1.Location = New System.Drawing.Point(9, 211)
        Me.btnBarra1.Name = "btnBarra1"
        Me.btnBarra1.Size = New System.Drawing.Size(27, 23)
        Me.btnBarra1.TabIndex = 380
        Me.btnBarra1.Tag = "S/T"
        Me.btnBarra1.Text = "S/T"
        Me.btnBarra1.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font(My.Settings.Fuente, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(103, 211)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(162, 16)
        Me.Label3.TabIndex = 379
        Me.Label3.Text = "Mecanismo de barras 14 AF"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font(My.Settings.Fuente, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(542, 182)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(192, 16)
        Me.Label2.TabIndex = 377
        Me.Label2.Text = "Permitir Ventas sin existencia"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font(My.Settings.Fuente, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(542, 121)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(390, 32)
        Me.Label1.TabIndex = 375
        Me.Label1.Text = "Pedir cantidad de comensales al momento de seleccionar el Nro. de mesa"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font(My.Settings.Fuente, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(542, 86)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(416, 32)
        Me.Label5.TabIndex = 355
        Me.Label5.Text = "Al momento de realizar el corte del programa pedir conteo y justificar diferencia" &
            "s"
        '
        'lblPreticket1
        '
        Me.lblPreticket1.AutoSize = True
        Me.lblPreticket1.Font = New System.Drawing.Font(My.Settings.Fuente, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPreticket1.Location = New System.Drawing.Point(103, 153)
        Me.lblPreticket1.Name = "lblPreticket1"
        Me.lblPreticket1.Size = New System.Drawing.Size(190, 16)
        Me.lblPreticket1.TabIndex = 328
        Me.lblPreticket1.Text = "Imprimir Precuenta de la App."
        '
        'lblTicket1
        '
        Me.lblTicket1.AutoSize = True
        Me.lblTicket1.Font = New System.Drawing.Font(My.Settings.Fuente, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTicket1.Location = New System.Drawing.Point(103, 119)
        Me.lblTicket1.Name = "lblTicket1"
        Me.lblTicket1.Size = New System.Drawing.Size(169, 16)
        Me.lblTicket1.TabIndex = 327
        Me.lblTicket1.Text = "Imprimir Tickets de la App."
        '
        'btnTicket1
        '
        Me.btnTicket1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTicket1.Font = New System.Drawing.Font(My.Settings.Fuente, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTicket1.Location = New System.Drawing.Point(9, 119)
        Me.btnTicket1.Name = "btnTicket1"
        Me.btnTicket1.Size = New System.Drawing.Size(27, 23)
        Me.btnTicket1.TabIndex = 329
        Me.btnTicket1.Tag = "S/T"
        Me.btnTicket1.Text = "S/T"
        Me.btnTicket1.UseVisualStyleBackColor = True
        '
        'btnTicket2
        '
        Me.btnTicket2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTicket2.Font = New System.Drawing.Font(My.Settings.Fuente, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTicket2.Location = New System.Drawing.Point(35, 119)
        Me.btnTicket2.Name = "btnTicket2"
        Me.btnTicket2.Size = New System.Drawing.Size(27, 23)
        Me.btnTicket2.TabIndex = 330
        Me.btnTicket2.Tag = "Si"
        Me.btnTicket2.Text = "Si"
        Me.btnTicket2.UseVisualStyleBackColor = True
        '
        'lblConfirmacionReserva
        '
        Me.lblConfirmacionReserva.AutoSize = True
        Me.lblConfirmacionReserva.Font = New System.Drawing.Font(My.Settings.Fuente, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfirmacionReserva.Location = New System.Drawing.Point(103, 86)
        Me.lblConfirmacionReserva.Name = "lblConfirmacionReserva"
        Me.lblConfirmacionReserva.Size = New System.Drawing.Size(193, 16)
        Me.lblConfirmacionReserva.TabIndex = 325
        Me.lblConfirmacionReserva.Text = "Imprimir confirmación reservas"
        '
        'btnTicket3
        '
        Me.btnTicket3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTicket3.Font = New System.Drawing.Font(My.Settings.Fuente, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTicket3.Location = New System.Drawing.Point(61, 119)
        Me.btnTicket3.Name = "btnTicket3"
        Me.btnTicket3.Size = New System.Drawing.Size(27, 23)
        Me.btnTicket3.TabIndex = 331
        Me.btnTicket3.Tag = "No"
        Me.btnTicket3.Text = "No"
        Me.btnTicket3.UseVisualStyleBackColor = True
        '
        'btnPreticket1
        '
        Me.btnPreticket1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPreticket1.Font = New System.Drawing.Font(My.Settings.Fuente, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPreticket1.Location = New System.Drawing.Point(9, 153)
        Me.btnPreticket1.Name = "btnPreticket1"
        Me.btnPreticket1.Size = New System.Drawing.Size(27, 23)
        Me.btnPreticket1.TabIndex = 332
        Me.btnPreticket1.Tag = "S/T"
        Me.btnPreticket1.Text = "S/T"
        Me.btnPreticket1.UseVisualStyleBackColor = True
        '
        'btnPreticket2
        '
        Me.btnPreticket2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPreticket2.Font = New System.Drawing.Font(My.Settings.Fuente, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPreticket2.Location = New System.Drawing.Point(35, 153)
        Me.btnPreticket2.Name = "btnPreticket2"
        Me.btnPreticket2.Size = New System.Drawing.Size(27, 23)
        Me.btnPreticket2.TabIndex = 333
        Me.btnPreticket2.Tag = "Si"
        Me.btnPreticket2.Text = "Si"
        Me.btnPreticket2.UseVisualStyleBackColor = True
        '
        'btnPreticket3
        '
        Me.btnPreticket3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPreticket3.Font = New System.Drawing.Font(My.Settings.Fuente, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPreticket3.Location = New System.Drawing.Point(61, 153)
        Me.btnPreticket3.Name = "btnPreticket3"
        Me.btnPreticket3.Size = New System.Drawing.Size(27, 23)
        Me.btnPreticket3.TabIndex = 334
        Me.btnPreticket3.Tag = "No"
        Me.btnPreticket3.Text = "No"
        Me.btnPreticket3.UseVisualStyleBackColor = True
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
        Me.PanelFondo.TabIndex = 1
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
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font(My.Settings.Fuente, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(542, 308)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(325, 16)
        Me.Label12.TabIndex = 395
        Me.Label12.Text = "Ordenar procesos por letra ascendente (a, b, c ...)"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font(My.Settings.Fuente, 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(542, 277)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(268, 16)
        Me.Label14.TabIndex = 393
        Me.Label14.Text = "Ordenar procesos por posición del salón"
        '
        'btnPedirPwdEmpEntrar
        '
        Me.btnPedirPwdEmpEntrar.BackColor = System.Drawing.Color.Transparent
        Me.btnPedirPwdEmpEntrar.Linea = -1
        Me.btnPedirPwdEmpEntrar.Location = New System.Drawing.Point(858, 3)
        Me.btnPedirPwdEmpEntrar.Name = "btnPedirPwdEmpEntrar"
        Me.btnPedirPwdEmpEntrar.Size = New System.Drawing.Size(84, 21)
        Me.btnPedirPwdEmpEntrar.TabIndex = 308
        Me.btnPedirPwdEmpEntrar.Tag = "N78"
        Me.btnPedirPwdEmpEntrar.Valor = False
        Me.btnPedirPwdEmpEntrar.Visible = False
        '
        'BtnOnOffOrdenarNombre
        '
        Me.BtnOnOffOrdenarNombre.BackColor = System.Drawing.Color.Transparent
        Me.BtnOnOffOrdenarNombre.Linea = -1
        Me.BtnOnOffOrdenarNombre.Location = New System.Drawing.Point(449, 308)
        Me.BtnOnOffOrdenarNombre.Name = "BtnOnOffOrdenarNombre"
        Me.BtnOnOffOrdenarNombre.Size = New System.Drawing.Size(84, 21)
        Me.BtnOnOffOrdenarNombre.TabIndex = 396
        Me.BtnOnOffOrdenarNombre.Tag = "N78"
        Me.BtnOnOffOrdenarNombre.Valor = False
        '
        'BtnOnOffOrdenarPosicion
        '
        Me.BtnOnOffOrdenarPosicion.BackColor = System.Drawing.Color.Transparent
        Me.BtnOnOffOrdenarPosicion.Linea = -1
        Me.BtnOnOffOrdenarPosicion.Location = New System.Drawing.Point(449, 277)
        Me.BtnOnOffOrdenarPosicion.Name = "BtnOnOffOrdenarPosicion"
        Me.BtnOnOffOrdenarPosicion.Size = New System.Drawing.Size(84, 21)
        Me.BtnOnOffOrdenarPosicion.TabIndex = 394
        Me.BtnOnOffOrdenarPosicion.Tag = "N78"
        Me.BtnOnOffOrdenarPosicion.Valor = False
        '
        'BtnOnOffSepararTicketCocina
        '
        Me.BtnOnOffSepararTicketCocina.BackColor = System.Drawing.Color.Transparent
        Me.BtnOnOffSepararTicketCocina.Linea = -1
        Me.BtnOnOffSepararTicketCocina.Location = New System.Drawing.Point(9, 310)
        Me.BtnOnOffSepararTicketCocina.Name = "BtnOnOffSepararTicketCocina"
        Me.BtnOnOffSepararTicketCocina.Size = New System.Drawing.Size(84, 21)
        Me.BtnOnOffSepararTicketCocina.TabIndex = 392
        Me.BtnOnOffSepararTicketCocina.Tag = "N78"
        Me.BtnOnOffSepararTicketCocina.Valor = False
        Me.BtnOnOffSepararTicketCocina.Visible = False
        '
        'BtnOnOffNroPedido
        '
        Me.BtnOnOffNroPedido.BackColor = System.Drawing.Color.Transparent
        Me.BtnOnOffNroPedido.Linea = -1
        Me.BtnOnOffNroPedido.Location = New System.Drawing.Point(449, 245)
        Me.BtnOnOffNroPedido.Name = "BtnOnOffNroPedido"
        Me.BtnOnOffNroPedido.Size = New System.Drawing.Size(84, 21)
        Me.BtnOnOffNroPedido.TabIndex = 390
        Me.BtnOnOffNroPedido.Tag = "N78"
        Me.BtnOnOffNroPedido.Valor = False
        '
        'BtnOnOffLineaXproducto
        '
        Me.BtnOnOffLineaXproducto.BackColor = System.Drawing.Color.Transparent
        Me.BtnOnOffLineaXproducto.Linea = -1
        Me.BtnOnOffLineaXproducto.Location = New System.Drawing.Point(449, 214)
        Me.BtnOnOffLineaXproducto.Name = "BtnOnOffLineaXproducto"
        Me.BtnOnOffLineaXproducto.Size = New System.Drawing.Size(84, 21)
        Me.BtnOnOffLineaXproducto.TabIndex = 388
        Me.BtnOnOffLineaXproducto.Tag = "N78"
        Me.BtnOnOffLineaXproducto.Valor = False
        '
        'BtnOnOffReiniciarPedidoConteo
        '
        Me.BtnOnOffReiniciarPedidoConteo.BackColor = System.Drawing.Color.Transparent
        Me.BtnOnOffReiniciarPedidoConteo.Linea = -1
        Me.BtnOnOffReiniciarPedidoConteo.Location = New System.Drawing.Point(207, 525)
        Me.BtnOnOffReiniciarPedidoConteo.Name = "BtnOnOffReiniciarPedidoConteo"
        Me.BtnOnOffReiniciarPedidoConteo.Size = New System.Drawing.Size(84, 21)
        Me.BtnOnOffReiniciarPedidoConteo.TabIndex = 386
        Me.BtnOnOffReiniciarPedidoConteo.Tag = "N78"
        Me.BtnOnOffReiniciarPedidoConteo.Valor = False
        Me.BtnOnOffReiniciarPedidoConteo.Visible = False
        '
        'BtnOnOffMostrarImporteComensal
        '
        Me.BtnOnOffMostrarImporteComensal.BackColor = System.Drawing.Color.Transparent
        Me.BtnOnOffMostrarImporteComensal.Linea = -1
        Me.BtnOnOffMostrarImporteComensal.Location = New System.Drawing.Point(448, 149)
        Me.BtnOnOffMostrarImporteComensal.Name = "BtnOnOffMostrarImporteComensal"
        Me.BtnOnOffMostrarImporteComensal.Size = New System.Drawing.Size(84, 21)
        Me.BtnOnOffMostrarImporteComensal.TabIndex = 384
        Me.BtnOnOffMostrarImporteComensal.Tag = "N78"
        Me.BtnOnOffMostrarImporteComensal.Valor = False
        '
        'BtnOnOffVentasSinStock
        '
        Me.BtnOnOffVentasSinStock.BackColor = System.Drawing.Color.Transparent
        Me.BtnOnOffVentasSinStock.Linea = -1
        Me.BtnOnOffVentasSinStock.Location = New System.Drawing.Point(449, 182)
        Me.BtnOnOffVentasSinStock.Name = "BtnOnOffVentasSinStock"
        Me.BtnOnOffVentasSinStock.Size = New System.Drawing.Size(84, 21)
        Me.BtnOnOffVentasSinStock.TabIndex = 378
        Me.BtnOnOffVentasSinStock.Tag = "N78"
        Me.BtnOnOffVentasSinStock.Valor = False
        '
        'BtnOnOffComensales
        '
        Me.BtnOnOffComensales.BackColor = System.Drawing.Color.Transparent
        Me.BtnOnOffComensales.Linea = -1
        Me.BtnOnOffComensales.Location = New System.Drawing.Point(448, 117)
        Me.BtnOnOffComensales.Name = "BtnOnOffComensales"
        Me.BtnOnOffComensales.Size = New System.Drawing.Size(84, 21)
        Me.BtnOnOffComensales.TabIndex = 376
        Me.BtnOnOffComensales.Tag = "N78"
        Me.BtnOnOffComensales.Valor = False
        '
        'btnConfirmacionReserva
        '
        Me.btnConfirmacionReserva.BackColor = System.Drawing.Color.Transparent
        Me.btnConfirmacionReserva.Linea = -1
        Me.btnConfirmacionReserva.Location = New System.Drawing.Point(10, 86)
        Me.btnConfirmacionReserva.Name = "btnConfirmacionReserva"
        Me.btnConfirmacionReserva.Size = New System.Drawing.Size(84, 21)
        Me.btnConfirmacionReserva.TabIndex = 326
        Me.btnConfirmacionReserva.Tag = "N78"
        Me.btnConfirmacionReserva.Valor = False
        '
        'BtnCortePrograma
        '
        Me.BtnCortePrograma.BackColor = System.Drawing.Color.Transparent
        Me.BtnCortePrograma.Linea = -1
        Me.BtnCortePrograma.Location = New System.Drawing.Point(448, 83)
        Me.BtnCortePrograma.Name = "BtnCortePrograma"
        Me.BtnCortePrograma.Size = New System.Drawing.Size(84, 21)
        Me.BtnCortePrograma.TabIndex = 356
        Me.BtnCortePrograma.Tag = "N78"
        Me.BtnCortePrograma.Valor = False
        '
        'btnActivarVisor
        '
        Me.btnActivarVisor.BackColor = System.Drawing.Color.Transparent
        Me.btnActivarVisor.Linea = -1
        Me.btnActivarVisor.Location = New System.Drawing.Point(9, 245)
        Me.btnActivarVisor.Name = "btnActivarVisor"
        Me.btnActivarVisor.Size = New System.Drawing.Size(84, 21)
        Me.btnActivarVisor.TabIndex = 352
        Me.btnActivarVisor.Tag = "N78"
        Me.btnActivarVisor.Valor = False
        '
        'btnActivarReservas
        '
        Me.btnActivarReservas.BackColor = System.Drawing.Color.Transparent
        Me.btnActivarReservas.Linea = -1
        Me.btnActivarReservas.Location = New System.Drawing.Point(448, 50)
        Me.btnActivarReservas.Name = "btnActivarReservas"
        Me.btnActivarReservas.Size = New System.Drawing.Size(84, 21)
        Me.btnActivarReservas.TabIndex = 350
        Me.btnActivarReservas.Tag = "N78"
        Me.btnActivarReservas.Valor = False
        '
        'btnActivarPTelefonico
        '
        Me.btnActivarPTelefonico.BackColor = System.Drawing.Color.Transparent
        Me.btnActivarPTelefonico.Linea = -1
        Me.btnActivarPTelefonico.Location = New System.Drawing.Point(9, 277)
        Me.btnActivarPTelefonico.Name = "btnActivarPTelefonico"
        Me.btnActivarPTelefonico.Size = New System.Drawing.Size(84, 21)
        Me.btnActivarPTelefonico.TabIndex = 349
        Me.btnActivarPTelefonico.Tag = "N78"
        Me.btnActivarPTelefonico.Valor = False
        '
        'bt_utilizarsalones
        '
        Me.bt_utilizarsalones.BackColor = System.Drawing.Color.Transparent
        Me.bt_utilizarsalones.Linea = -1
        Me.bt_utilizarsalones.Location = New System.Drawing.Point(9, 54)
        Me.bt_utilizarsalones.Name = "bt_utilizarsalones"
        Me.bt_utilizarsalones.Size = New System.Drawing.Size(84, 21)
        Me.bt_utilizarsalones.TabIndex = 303
        Me.bt_utilizarsalones.Tag = "N78"
        Me.bt_utilizarsalones.Valor = False
        '
        'frmPermisosCaja
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 729)
        Me.Controls.Add(Me.PanelFondo)
        Me.Name = "frmPermisosCaja"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = " "
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.PanelFondo.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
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
