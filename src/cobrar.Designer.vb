<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cobrar
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.total = New System.Windows.Forms.TextBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.cotizacion = New System.Windows.Forms.Button
        Me.Cantidad = New System.Windows.Forms.Label
        Me.comentarios = New System.Windows.Forms.Label
        Me.Button4 = New System.Windows.Forms.Button
        Me.ok2 = New System.Windows.Forms.Button
        Me.OK = New System.Windows.Forms.Button
        Me.CANCELAR = New System.Windows.Forms.Button
        Me.subtot = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TIPO_CAMBIO = New System.Windows.Forms.Label
        Me.USD = New System.Windows.Forms.Label
        Me.credito = New System.Windows.Forms.RadioButton
        Me.cliente = New System.Windows.Forms.Label
        Me.cambio = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.pago = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.VALES = New System.Windows.Forms.RadioButton
        Me.efectivo = New System.Windows.Forms.RadioButton
        Me.tarjeta = New System.Windows.Forms.RadioButton
        Me.dolares = New System.Windows.Forms.RadioButton
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'total
        '
        Me.total.BackColor = System.Drawing.Color.LightSteelBlue
        Me.total.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.total.Enabled = False
        Me.total.Font = New System.Drawing.Font("Tahoma", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.total.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.total.Location = New System.Drawing.Point(120, 4)
        Me.total.Name = "total"
        Me.total.Size = New System.Drawing.Size(312, 47)
        Me.total.TabIndex = 0
        Me.total.Text = "0.0"
        Me.total.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel2.Controls.Add(Me.cotizacion)
        Me.Panel2.Controls.Add(Me.Cantidad)
        Me.Panel2.Controls.Add(Me.comentarios)
        Me.Panel2.Controls.Add(Me.Button4)
        Me.Panel2.Controls.Add(Me.ok2)
        Me.Panel2.Controls.Add(Me.OK)
        Me.Panel2.Controls.Add(Me.CANCELAR)
        Me.Panel2.Location = New System.Drawing.Point(445, 76)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(129, 311)
        Me.Panel2.TabIndex = 13
        '
        'cotizacion
        '
        Me.cotizacion.Image = My.Resources.Resources.IMPRIME
        Me.cotizacion.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cotizacion.Location = New System.Drawing.Point(6, 116)
        Me.cotizacion.Name = "cotizacion"
        Me.cotizacion.Size = New System.Drawing.Size(117, 32)
        Me.cotizacion.TabIndex = 7
        Me.cotizacion.Text = "COTIZACIÓN"
        Me.cotizacion.UseVisualStyleBackColor = True
        '
        'Cantidad
        '
        Me.Cantidad.AutoSize = True
        Me.Cantidad.BackColor = System.Drawing.Color.Transparent
        Me.Cantidad.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cantidad.Location = New System.Drawing.Point(12, 208)
        Me.Cantidad.Name = "Cantidad"
        Me.Cantidad.Size = New System.Drawing.Size(82, 14)
        Me.Cantidad.TabIndex = 6
        Me.Cantidad.Text = "CANTIDAD "
        '
        'comentarios
        '
        Me.comentarios.AutoSize = True
        Me.comentarios.BackColor = System.Drawing.Color.Transparent
        Me.comentarios.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comentarios.Location = New System.Drawing.Point(12, 226)
        Me.comentarios.Name = "comentarios"
        Me.comentarios.Size = New System.Drawing.Size(100, 16)
        Me.comentarios.TabIndex = 5
        Me.comentarios.Text = "COMENTARIOS"
        Me.comentarios.Visible = False
        '
        'Button4
        '
        Me.Button4.Image = My.Resources.Resources.note
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(6, 151)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(117, 32)
        Me.Button4.TabIndex = 4
        Me.Button4.Text = "PEDIDO"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'ok2
        '
        Me.ok2.Enabled = False
        Me.ok2.Image = My.Resources.Resources.aceptar
        Me.ok2.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ok2.Location = New System.Drawing.Point(6, 57)
        Me.ok2.Name = "ok2"
        Me.ok2.Size = New System.Drawing.Size(117, 47)
        Me.ok2.TabIndex = 2
        Me.ok2.Text = "COBRAR"
        Me.ok2.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.Enabled = False
        Me.OK.Image = My.Resources.Resources.IMPRIME
        Me.OK.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.OK.Location = New System.Drawing.Point(6, 7)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(117, 47)
        Me.OK.TabIndex = 1
        Me.OK.Text = "IMPRIMIR TICKET"
        Me.OK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.OK.UseVisualStyleBackColor = True
        '
        'CANCELAR
        '
        Me.CANCELAR.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CANCELAR.Image = My.Resources.Resources.can
        Me.CANCELAR.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CANCELAR.Location = New System.Drawing.Point(6, 259)
        Me.CANCELAR.Name = "CANCELAR"
        Me.CANCELAR.Size = New System.Drawing.Size(117, 42)
        Me.CANCELAR.TabIndex = 3
        Me.CANCELAR.Text = "CERRAR"
        Me.CANCELAR.UseVisualStyleBackColor = True
        '
        'subtot
        '
        Me.subtot.AutoSize = True
        Me.subtot.BackColor = System.Drawing.Color.Transparent
        Me.subtot.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.subtot.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.subtot.Location = New System.Drawing.Point(200, 51)
        Me.subtot.Name = "subtot"
        Me.subtot.Size = New System.Drawing.Size(136, 20)
        Me.subtot.TabIndex = 14
        Me.subtot.Text = "$0.00"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.AliceBlue
        Me.Panel1.BackgroundImage = My.Resources.Resources.fondo
        Me.Panel1.Controls.Add(Me.TIPO_CAMBIO)
        Me.Panel1.Controls.Add(Me.USD)
        Me.Panel1.Controls.Add(Me.credito)
        Me.Panel1.Controls.Add(Me.cliente)
        Me.Panel1.Controls.Add(Me.cambio)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.pago)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.VALES)
        Me.Panel1.Controls.Add(Me.efectivo)
        Me.Panel1.Controls.Add(Me.tarjeta)
        Me.Panel1.Controls.Add(Me.dolares)
        Me.Panel1.Location = New System.Drawing.Point(4, 76)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(437, 311)
        Me.Panel1.TabIndex = 12
        '
        'TIPO_CAMBIO
        '
        Me.TIPO_CAMBIO.AutoSize = True
        Me.TIPO_CAMBIO.BackColor = System.Drawing.Color.Transparent
        Me.TIPO_CAMBIO.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TIPO_CAMBIO.ForeColor = System.Drawing.SystemColors.GrayText
        Me.TIPO_CAMBIO.Location = New System.Drawing.Point(113, 211)
        Me.TIPO_CAMBIO.Name = "TIPO_CAMBIO"
        Me.TIPO_CAMBIO.Size = New System.Drawing.Size(125, 20)
        Me.TIPO_CAMBIO.TabIndex = 18
        Me.TIPO_CAMBIO.Text = "TIPO DE CAMBIO"
        '
        'USD
        '
        Me.USD.AutoSize = True
        Me.USD.BackColor = System.Drawing.Color.Transparent
        Me.USD.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.USD.Location = New System.Drawing.Point(353, 129)
        Me.USD.Name = "USD"
        Me.USD.Size = New System.Drawing.Size(45, 20)
        Me.USD.TabIndex = 17
        Me.USD.Text = "USD"
        Me.USD.Visible = False
        '
        'credito
        '
        Me.credito.Appearance = System.Windows.Forms.Appearance.Button
        Me.credito.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.credito.Image = My.Resources.Resources.USUARIO
        Me.credito.Location = New System.Drawing.Point(352, 22)
        Me.credito.Name = "credito"
        Me.credito.Size = New System.Drawing.Size(82, 65)
        Me.credito.TabIndex = 8
        Me.credito.Text = "CRÉDITO"
        Me.credito.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.credito.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.credito.UseVisualStyleBackColor = True
        '
        'cliente
        '
        Me.cliente.AutoSize = True
        Me.cliente.BackColor = System.Drawing.Color.Transparent
        Me.cliente.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cliente.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.cliente.Location = New System.Drawing.Point(10, 277)
        Me.cliente.Name = "cliente"
        Me.cliente.Size = New System.Drawing.Size(162, 24)
        Me.cliente.TabIndex = 16
        Me.cliente.Text = "CLIENTE DE CONTADO"
        '
        'cambio
        '
        Me.cambio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cambio.Enabled = False
        Me.cambio.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cambio.Location = New System.Drawing.Point(102, 170)
        Me.cambio.Name = "cambio"
        Me.cambio.Size = New System.Drawing.Size(247, 31)
        Me.cambio.TabIndex = 15
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(23, 176)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 20)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "CAMBIO:"
        '
        'pago
        '
        Me.pago.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pago.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pago.Location = New System.Drawing.Point(102, 118)
        Me.pago.Name = "pago"
        Me.pago.Size = New System.Drawing.Size(247, 35)
        Me.pago.TabIndex = 13
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 127)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 20)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "PAGA CON:"
        '
        'VALES
        '
        Me.VALES.Appearance = System.Windows.Forms.Appearance.Button
        Me.VALES.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VALES.Image = My.Resources.Resources.vales
        Me.VALES.Location = New System.Drawing.Point(90, 22)
        Me.VALES.Name = "VALES"
        Me.VALES.Size = New System.Drawing.Size(85, 65)
        Me.VALES.TabIndex = 5
        Me.VALES.Text = "VALES"
        Me.VALES.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.VALES.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.VALES.UseVisualStyleBackColor = True
        '
        'efectivo
        '
        Me.efectivo.Appearance = System.Windows.Forms.Appearance.Button
        Me.efectivo.Checked = True
        Me.efectivo.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.efectivo.Image = My.Resources.Resources.EFECTIVO1
        Me.efectivo.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.efectivo.Location = New System.Drawing.Point(5, 22)
        Me.efectivo.Name = "efectivo"
        Me.efectivo.Size = New System.Drawing.Size(85, 65)
        Me.efectivo.TabIndex = 4
        Me.efectivo.TabStop = True
        Me.efectivo.Text = "EFECTIVO"
        Me.efectivo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.efectivo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.efectivo.UseVisualStyleBackColor = True
        '
        'tarjeta
        '
        Me.tarjeta.Appearance = System.Windows.Forms.Appearance.Button
        Me.tarjeta.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tarjeta.Image = My.Resources.Resources.tarjeta
        Me.tarjeta.Location = New System.Drawing.Point(177, 22)
        Me.tarjeta.Name = "tarjeta"
        Me.tarjeta.Size = New System.Drawing.Size(88, 65)
        Me.tarjeta.TabIndex = 6
        Me.tarjeta.Text = "TARJETA"
        Me.tarjeta.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tarjeta.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tarjeta.UseVisualStyleBackColor = True
        '
        'dolares
        '
        Me.dolares.Appearance = System.Windows.Forms.Appearance.Button
        Me.dolares.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dolares.Image = My.Resources.Resources.dolares
        Me.dolares.Location = New System.Drawing.Point(267, 22)
        Me.dolares.Name = "dolares"
        Me.dolares.Size = New System.Drawing.Size(82, 65)
        Me.dolares.TabIndex = 7
        Me.dolares.Text = "USD"
        Me.dolares.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.dolares.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.dolares.UseVisualStyleBackColor = True
        '
        'cobrar
        '
        Me.AcceptButton = Me.OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CancelButton = Me.CANCELAR
        Me.ClientSize = New System.Drawing.Size(577, 390)
        Me.Controls.Add(Me.subtot)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.total)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "cobrar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CONFIRMACIÓN DE PAGO"
        Me.TopMost = True
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents total As System.Windows.Forms.TextBox
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents ok2 As System.Windows.Forms.Button
    Friend WithEvents CANCELAR As System.Windows.Forms.Button
    Friend WithEvents efectivo As System.Windows.Forms.RadioButton
    Friend WithEvents VALES As System.Windows.Forms.RadioButton
    Friend WithEvents tarjeta As System.Windows.Forms.RadioButton
    Friend WithEvents dolares As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cambio As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pago As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cliente As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents credito As System.Windows.Forms.RadioButton
    Friend WithEvents comentarios As System.Windows.Forms.Label
    Friend WithEvents subtot As System.Windows.Forms.Label
    Friend WithEvents Cantidad As System.Windows.Forms.Label
    Friend WithEvents cotizacion As System.Windows.Forms.Button
    Friend WithEvents USD As System.Windows.Forms.Label
    Friend WithEvents TIPO_CAMBIO As System.Windows.Forms.Label
End Class
