<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPwdDirector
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPwdDirector))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmd_Salir = New System.Windows.Forms.Button()
        Me.cmd_Aceptar = New System.Windows.Forms.Button()
        Me.lblNomEmpleado = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPW = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cmd_Salir)
        Me.Panel1.Controls.Add(Me.cmd_Aceptar)
        Me.Panel1.Controls.Add(Me.lblNomEmpleado)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtPW)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(289, 305)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(447, 158)
        Me.Panel1.TabIndex = 0
        '
        'cmd_Salir
        '
        Me.cmd_Salir.BackColor = System.Drawing.Color.Yellow
        Me.cmd_Salir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_Salir.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.cmd_Salir.Image = CType(resources.GetObject("cmd_Salir.Image"), System.Drawing.Image)
        Me.cmd_Salir.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmd_Salir.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmd_Salir.Location = New System.Drawing.Point(20, 94)
        Me.cmd_Salir.Name = "cmd_Salir"
        Me.cmd_Salir.Size = New System.Drawing.Size(185, 51)
        Me.cmd_Salir.TabIndex = 38
        Me.cmd_Salir.Text = "Cancelar"
        Me.cmd_Salir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmd_Salir.UseVisualStyleBackColor = False
        '
        'cmd_Aceptar
        '
        Me.cmd_Aceptar.BackColor = System.Drawing.Color.White
        Me.cmd_Aceptar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_Aceptar.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Aceptar.Image = CType(resources.GetObject("cmd_Aceptar.Image"), System.Drawing.Image)
        Me.cmd_Aceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmd_Aceptar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmd_Aceptar.Location = New System.Drawing.Point(203, 94)
        Me.cmd_Aceptar.Name = "cmd_Aceptar"
        Me.cmd_Aceptar.Size = New System.Drawing.Size(226, 51)
        Me.cmd_Aceptar.TabIndex = 37
        Me.cmd_Aceptar.Text = "   Confirmar"
        Me.cmd_Aceptar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmd_Aceptar.UseVisualStyleBackColor = False
        '
        'lblNomEmpleado
        '
        Me.lblNomEmpleado.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomEmpleado.ForeColor = System.Drawing.Color.White
        Me.lblNomEmpleado.Location = New System.Drawing.Point(151, 9)
        Me.lblNomEmpleado.Name = "lblNomEmpleado"
        Me.lblNomEmpleado.Size = New System.Drawing.Size(290, 18)
        Me.lblNomEmpleado.TabIndex = 36
        Me.lblNomEmpleado.Tag = "Raleway-Black"
        Me.lblNomEmpleado.Text = "Label2"
        Me.lblNomEmpleado.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(17, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(149, 18)
        Me.Label1.TabIndex = 35
        Me.Label1.Tag = "Raleway-Black"
        Me.Label1.Text = "Contraseña Acceso"
        '
        'txtPW
        '
        Me.txtPW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPW.Font = New System.Drawing.Font("Tahoma", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPW.Location = New System.Drawing.Point(165, 32)
        Me.txtPW.Name = "txtPW"
        Me.txtPW.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPW.Size = New System.Drawing.Size(264, 45)
        Me.txtPW.TabIndex = 34
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(155, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(286, 18)
        Me.Label2.TabIndex = 39
        Me.Label2.Tag = "Raleway-Black"
        Me.Label2.Text = "Para realizar la acción requerida, teclee antes su contraseña de acceso.   "
        '
        'frmPwdDirector
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmPwdDirector"
        Me.Opacity = 0.9R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmPwdDirector"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmd_Aceptar As System.Windows.Forms.Button
    Friend WithEvents lblNomEmpleado As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPW As System.Windows.Forms.TextBox
    Friend WithEvents cmd_Salir As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
