<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOpciones
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOpciones))
        Me.cmdPermisosDireccion = New System.Windows.Forms.Button()
        Me.cmdPermisossEmpleados = New System.Windows.Forms.Button()
        Me.LineaHorizontal1 = New LineaHorizontal.LineaHorizontal()
        Me.bt_salir = New System.Windows.Forms.Button()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Lb_titulo = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LineaHorizontal2 = New LineaHorizontal.LineaHorizontal()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmdPermisosCaja = New System.Windows.Forms.Button()
        Me.fr_botones = New System.Windows.Forms.Panel()
        Me.tmrIdiomas = New System.Windows.Forms.Timer(Me.components)
        Me.tmrIdiomasNet = New System.Windows.Forms.Timer(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.fr_botones.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdPermisosDireccion
        '
        Me.cmdPermisosDireccion.BackColor = System.Drawing.Color.Lime
        Me.cmdPermisosDireccion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPermisosDireccion.Font = New System.Drawing.Font("Cambria", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPermisosDireccion.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdPermisosDireccion.Location = New System.Drawing.Point(164, 194)
        Me.cmdPermisosDireccion.Name = "cmdPermisosDireccion"
        Me.cmdPermisosDireccion.Size = New System.Drawing.Size(400, 50)
        Me.cmdPermisosDireccion.TabIndex = 44
        Me.cmdPermisosDireccion.Text = "PERMISOS DIRECCION"
        Me.cmdPermisosDireccion.UseVisualStyleBackColor = False
        '
        'cmdPermisossEmpleados
        '
        Me.cmdPermisossEmpleados.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPermisossEmpleados.Font = New System.Drawing.Font("Cambria", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPermisossEmpleados.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdPermisossEmpleados.Location = New System.Drawing.Point(164, 68)
        Me.cmdPermisossEmpleados.Name = "cmdPermisossEmpleados"
        Me.cmdPermisossEmpleados.Size = New System.Drawing.Size(400, 50)
        Me.cmdPermisossEmpleados.TabIndex = 93
        Me.cmdPermisossEmpleados.Text = "PERMISOS EMPLEADOS"
        Me.cmdPermisossEmpleados.UseVisualStyleBackColor = True
        '
        'LineaHorizontal1
        '
        Me.LineaHorizontal1.BackColor = System.Drawing.Color.Transparent
        Me.LineaHorizontal1.ColorLinea = System.Drawing.Color.WhiteSmoke
        Me.LineaHorizontal1.Location = New System.Drawing.Point(0, 70)
        Me.LineaHorizontal1.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.LineaHorizontal1.Name = "LineaHorizontal1"
        Me.LineaHorizontal1.Size = New System.Drawing.Size(1024, 1)
        Me.LineaHorizontal1.TabIndex = 41
        '
        'bt_salir
        '
        Me.bt_salir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_salir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_salir.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.bt_salir.Image = CType(resources.GetObject("bt_salir.Image"), System.Drawing.Image)
        Me.bt_salir.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.bt_salir.Location = New System.Drawing.Point(877, 660)
        Me.bt_salir.Name = "bt_salir"
        Me.bt_salir.Size = New System.Drawing.Size(118, 60)
        Me.bt_salir.TabIndex = 33
        Me.bt_salir.Text = "Salir"
        Me.bt_salir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_salir.UseVisualStyleBackColor = True
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox4.Location = New System.Drawing.Point(12, 17)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(53, 47)
        Me.PictureBox4.TabIndex = 24
        Me.PictureBox4.TabStop = False
        Me.PictureBox4.Tag = "Terminos"
        '
        'Lb_titulo
        '
        Me.Lb_titulo.AutoSize = True
        Me.Lb_titulo.Font = New System.Drawing.Font("Cambria", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_titulo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lb_titulo.Location = New System.Drawing.Point(64, 21)
        Me.Lb_titulo.Name = "Lb_titulo"
        Me.Lb_titulo.Size = New System.Drawing.Size(136, 29)
        Me.Lb_titulo.TabIndex = 22
        Me.Lb_titulo.Text = "Mantenimiento"
        '
        'Label3
        '
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label3.Font = New System.Drawing.Font("Cambria", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(153, 97)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(707, 40)
        Me.Label3.TabIndex = 177
        Me.Label3.Text = "OPCIONES DE PERMISOS"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.LineaHorizontal2)
        Me.Panel3.Controls.Add(Me.GroupBox1)
        Me.Panel3.Location = New System.Drawing.Point(0, 71)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1007, 582)
        Me.Panel3.TabIndex = 0
        '
        'LineaHorizontal2
        '
        Me.LineaHorizontal2.BackColor = System.Drawing.Color.Transparent
        Me.LineaHorizontal2.ColorLinea = System.Drawing.Color.WhiteSmoke
        Me.LineaHorizontal2.Location = New System.Drawing.Point(1, 71)
        Me.LineaHorizontal2.Margin = New System.Windows.Forms.Padding(11, 6, 11, 6)
        Me.LineaHorizontal2.Name = "LineaHorizontal2"
        Me.LineaHorizontal2.Size = New System.Drawing.Size(1007, 1)
        Me.LineaHorizontal2.TabIndex = 112
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.cmdPermisosDireccion)
        Me.GroupBox1.Controls.Add(Me.cmdPermisosCaja)
        Me.GroupBox1.Controls.Add(Me.cmdPermisossEmpleados)
        Me.GroupBox1.Location = New System.Drawing.Point(156, 140)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(704, 303)
        Me.GroupBox1.TabIndex = 111
        Me.GroupBox1.TabStop = False
        '
        'cmdPermisosCaja
        '
        Me.cmdPermisosCaja.BackColor = System.Drawing.Color.Lime
        Me.cmdPermisosCaja.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPermisosCaja.Font = New System.Drawing.Font("Cambria", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPermisosCaja.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdPermisosCaja.Location = New System.Drawing.Point(164, 131)
        Me.cmdPermisosCaja.Name = "cmdPermisosCaja"
        Me.cmdPermisosCaja.Size = New System.Drawing.Size(400, 50)
        Me.cmdPermisosCaja.TabIndex = 45
        Me.cmdPermisosCaja.Text = "PERMISOS CAJA"
        Me.cmdPermisosCaja.UseVisualStyleBackColor = False
        '
        'fr_botones
        '
        Me.fr_botones.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.fr_botones.Controls.Add(Me.LineaHorizontal1)
        Me.fr_botones.Controls.Add(Me.bt_salir)
        Me.fr_botones.Controls.Add(Me.PictureBox4)
        Me.fr_botones.Controls.Add(Me.Lb_titulo)
        Me.fr_botones.Controls.Add(Me.Panel3)
        Me.fr_botones.Cursor = System.Windows.Forms.Cursors.Hand
        Me.fr_botones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fr_botones.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold)
        Me.fr_botones.Location = New System.Drawing.Point(0, 0)
        Me.fr_botones.Name = "fr_botones"
        Me.fr_botones.Size = New System.Drawing.Size(1008, 729)
        Me.fr_botones.TabIndex = 56
        '
        'tmrIdiomas
        '
        Me.tmrIdiomas.Interval = 5000
        '
        'tmrIdiomasNet
        '
        Me.tmrIdiomasNet.Interval = 5000
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Cambria", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button1.Location = New System.Drawing.Point(105, 68)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(60, 50)
        Me.Button1.TabIndex = 94
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Cambria", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button2.Location = New System.Drawing.Point(105, 131)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(60, 50)
        Me.Button2.TabIndex = 95
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Cambria", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button3.Location = New System.Drawing.Point(105, 194)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(60, 50)
        Me.Button3.TabIndex = 96
        Me.Button3.UseVisualStyleBackColor = True
        '
        'frmOpciones
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 729)
        Me.Controls.Add(Me.fr_botones)
        Me.Name = "frmOpciones"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "EVRIDOR- Opciones Permisos de usuario"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.fr_botones.ResumeLayout(False)
        Me.fr_botones.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdPermisosDireccion As Button
    Friend WithEvents cmdPermisossEmpleados As Button
    Friend WithEvents LineaHorizontal1 As LineaHorizontal.LineaHorizontal
    Friend WithEvents bt_salir As Button
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents Lb_titulo As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents LineaHorizontal2 As LineaHorizontal.LineaHorizontal
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents cmdPermisosCaja As Button
    Friend WithEvents fr_botones As Panel
    Friend WithEvents tmrIdiomas As Timer
    Friend WithEvents tmrIdiomasNet As Timer
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
