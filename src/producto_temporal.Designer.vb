<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class producto_temporal
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.nombre = New System.Windows.Forms.TextBox
        Me.cantidad = New System.Windows.Forms.NumericUpDown
        Me.precio = New System.Windows.Forms.NumericUpDown
        Me.ok = New System.Windows.Forms.Button
        Me.cancelar = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.simbo = New System.Windows.Forms.Label
        CType(Me.cantidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.precio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'nombre
        '
        Me.nombre.Font = New System.Drawing.Font(My.Resources.globales.G136, 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nombre.Location = New System.Drawing.Point(10, 36)
        Me.nombre.Name = My.Resources.globales.G3689
        Me.nombre.Size = New System.Drawing.Size(342, 29)
        Me.nombre.TabIndex = 1
        Me.nombre.Text = My.Resources.globales.G102389
        '
        'cantidad
        '
        Me.cantidad.DecimalPlaces = 2
        Me.cantidad.Font = New System.Drawing.Font(My.Resources.globales.G136, 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cantidad.Location = New System.Drawing.Point(16, 128)
        Me.cantidad.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.cantidad.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.cantidad.Name = My.Resources.globales.G2648
        Me.cantidad.Size = New System.Drawing.Size(120, 29)
        Me.cantidad.TabIndex = 2
        Me.cantidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cantidad.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'precio
        '
        Me.precio.DecimalPlaces = 2
        Me.precio.Font = New System.Drawing.Font(My.Resources.globales.G136, 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.precio.Location = New System.Drawing.Point(232, 131)
        Me.precio.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.precio.Name = My.Resources.globales.G2438
        Me.precio.Size = New System.Drawing.Size(120, 29)
        Me.precio.TabIndex = 3
        Me.precio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ok
        '
        Me.ok.Image = My.Resources.Resources.aceptar
        Me.ok.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ok.Location = New System.Drawing.Point(358, 8)
        Me.ok.Name = My.Resources.globales.G2499
        Me.ok.Size = New System.Drawing.Size(115, 35)
        Me.ok.TabIndex = 4
        Me.ok.Text = My.Resources.globales.G7468
        Me.ok.UseVisualStyleBackColor = True
        '
        'cancelar
        '
        Me.cancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cancelar.Image = My.Resources.Resources.can
        Me.cancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cancelar.Location = New System.Drawing.Point(359, 46)
        Me.cancelar.Name = My.Resources.globales.G281
        Me.cancelar.Size = New System.Drawing.Size(114, 35)
        Me.cancelar.TabIndex = 5
        Me.cancelar.Text = My.Resources.globales.G11388
        Me.cancelar.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font(My.Resources.globales.G136, 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label1.Location = New System.Drawing.Point(6, 14)
        Me.Label1.Name = My.Resources.globales.G815
        Me.Label1.Size = New System.Drawing.Size(121, 21)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = My.Resources.globales.G1416
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font(My.Resources.globales.G136, 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label2.Location = New System.Drawing.Point(22, 106)
        Me.Label2.Name = My.Resources.globales.G844
        Me.Label2.Size = New System.Drawing.Size(102, 21)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = My.Resources.globales.G2407
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font(My.Resources.globales.G136, 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label3.Location = New System.Drawing.Point(247, 109)
        Me.Label3.Name = My.Resources.globales.G889
        Me.Label3.Size = New System.Drawing.Size(67, 21)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = My.Resources.globales.G7718
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font(My.Resources.globales.G136, 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label4.Location = New System.Drawing.Point(151, 122)
        Me.Label4.Name = My.Resources.globales.G824
        Me.Label4.Size = New System.Drawing.Size(43, 42)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = My.Resources.globales.G2798
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources._1347246140_ChronologicalReview
        Me.PictureBox1.Location = New System.Drawing.Point(383, 117)
        Me.PictureBox1.Name = My.Resources.globales.G2520
        Me.PictureBox1.Size = New System.Drawing.Size(90, 68)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'simbo
        '
        Me.simbo.AutoSize = True
        Me.simbo.Font = New System.Drawing.Font(My.Resources.globales.G136, 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.simbo.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.simbo.Location = New System.Drawing.Point(198, 133)
        Me.simbo.Name = My.Resources.globales.G102398
        Me.simbo.Size = New System.Drawing.Size(24, 25)
        Me.simbo.TabIndex = 10
        Me.simbo.Text = My.Resources.globales.G13009
        '
        'producto_temporal
        '
        Me.AcceptButton = Me.ok
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = Global.PelbeTia.My.Resources.Resources.encabezado2
        Me.CancelButton = Me.cancelar
        Me.ClientSize = New System.Drawing.Size(480, 186)
        Me.Controls.Add(Me.simbo)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cancelar)
        Me.Controls.Add(Me.ok)
        Me.Controls.Add(Me.precio)
        Me.Controls.Add(Me.cantidad)
        Me.Controls.Add(Me.nombre)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = My.Resources.globales.G7607
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = My.Resources.globales.G102389
        Me.TopMost = True
        CType(Me.cantidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.precio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents nombre As System.Windows.Forms.TextBox
    Friend WithEvents cantidad As System.Windows.Forms.NumericUpDown
    Friend WithEvents precio As System.Windows.Forms.NumericUpDown
    Friend WithEvents ok As System.Windows.Forms.Button
    Friend WithEvents cancelar As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents simbo As System.Windows.Forms.Label
End Class
