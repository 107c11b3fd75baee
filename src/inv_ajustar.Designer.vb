<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class inv_ajustar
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
        Me.ok = New System.Windows.Forms.Button()
        Me.cancelar = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.comentario = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.costo = New System.Windows.Forms.NumericUpDown()
        Me.cantidad = New System.Windows.Forms.NumericUpDown()
        Me.descripcion = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        CType(Me.costo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cantidad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ok
        '
        Me.ok.Image = My.Resources.Resources.aceptar
        Me.ok.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ok.Location = New System.Drawing.Point(252, 193)
        Me.ok.Name = "ok"
        Me.ok.Size = New System.Drawing.Size(151, 30)
        Me.ok.TabIndex = 1
        Me.ok.Text = "Ajustar"
        Me.ok.UseVisualStyleBackColor = True
        '
        'cancelar
        '
        Me.cancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cancelar.Image = My.Resources.Resources.can
        Me.cancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cancelar.Location = New System.Drawing.Point(141, 193)
        Me.cancelar.Name = "cancelar"
        Me.cancelar.Size = New System.Drawing.Size(110, 30)
        Me.cancelar.TabIndex = 2
        Me.cancelar.Text = "Cancelar"
        Me.cancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cancelar.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel1.BackgroundImage = My.Resources.Resources.encabezado2
        Me.Panel1.Controls.Add(Me.comentario)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.costo)
        Me.Panel1.Controls.Add(Me.cantidad)
        Me.Panel1.Location = New System.Drawing.Point(6, 39)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(397, 148)
        Me.Panel1.TabIndex = 0
        '
        'comentario
        '
        Me.comentario.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comentario.Location = New System.Drawing.Point(10, 78)
        Me.comentario.Multiline = True
        Me.comentario.Name = "comentario"
        Me.comentario.Size = New System.Drawing.Size(378, 62)
        Me.comentario.TabIndex = 2
        Me.comentario.Text = "AJUSTE"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(277, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 20)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Precio"
        Me.Label3.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(51, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 20)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Cantidad"
        '
        'costo
        '
        Me.costo.DecimalPlaces = 2
        Me.costo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.costo.Location = New System.Drawing.Point(246, 38)
        Me.costo.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.costo.Name = "costo"
        Me.costo.Size = New System.Drawing.Size(120, 29)
        Me.costo.TabIndex = 1
        Me.costo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.costo.Visible = False
        '
        'cantidad
        '
        Me.cantidad.DecimalPlaces = 2
        Me.cantidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cantidad.Location = New System.Drawing.Point(39, 38)
        Me.cantidad.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.cantidad.Minimum = New Decimal(New Integer() {1000000, 0, 0, -2147483648})
        Me.cantidad.Name = "cantidad"
        Me.cantidad.Size = New System.Drawing.Size(120, 29)
        Me.cantidad.TabIndex = 0
        Me.cantidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'descripcion
        '
        Me.descripcion.AutoSize = True
        Me.descripcion.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.descripcion.Location = New System.Drawing.Point(2, 9)
        Me.descripcion.Name = "descripcion"
        Me.descripcion.Size = New System.Drawing.Size(175, 20)
        Me.descripcion.TabIndex = 8
        Me.descripcion.Text = "Descripcion de producto"
        '
        'inv_ajustar
        '
        Me.AcceptButton = Me.ok
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.cancelar
        Me.ClientSize = New System.Drawing.Size(410, 227)
        Me.Controls.Add(Me.descripcion)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cancelar)
        Me.Controls.Add(Me.ok)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "inv_ajustar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ajuste"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.costo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cantidad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ok As System.Windows.Forms.Button
    Friend WithEvents cancelar As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents costo As System.Windows.Forms.NumericUpDown
    Friend WithEvents cantidad As System.Windows.Forms.NumericUpDown
    Friend WithEvents comentario As System.Windows.Forms.TextBox
    Friend WithEvents descripcion As System.Windows.Forms.Label
End Class
