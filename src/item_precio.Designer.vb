<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class item_precio
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl_unidad = New System.Windows.Forms.Label()
        Me.precio_base = New System.Windows.Forms.NumericUpDown()
        Me.precio_p = New System.Windows.Forms.NumericUpDown()
        Me.ok = New System.Windows.Forms.Button()
        CType(Me.precio_base, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.precio_p, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_unidad
        '
        Me.lbl_unidad.Location = New System.Drawing.Point(12, 12)
        Me.lbl_unidad.Name = "lbl_unidad"
        Me.lbl_unidad.Size = New System.Drawing.Size(260, 20)
        '
        'precio_base
        '
        Me.precio_base.DecimalPlaces = 2
        Me.precio_base.Enabled = False
        Me.precio_base.Location = New System.Drawing.Point(12, 40)
        Me.precio_base.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.precio_base.Name = "precio_base"
        Me.precio_base.Size = New System.Drawing.Size(120, 20)
        '
        'precio_p
        '
        Me.precio_p.DecimalPlaces = 2
        Me.precio_p.Location = New System.Drawing.Point(152, 40)
        Me.precio_p.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.precio_p.Name = "precio_p"
        Me.precio_p.Size = New System.Drawing.Size(120, 20)
        Me.precio_p.TabIndex = 0
        '
        'ok
        '
        Me.ok.Location = New System.Drawing.Point(172, 72)
        Me.ok.Name = "ok"
        Me.ok.Size = New System.Drawing.Size(100, 28)
        Me.ok.TabIndex = 1
        Me.ok.Text = "Aceptar"
        '
        'item_precio
        '
        Me.AcceptButton = Me.ok
        Me.ClientSize = New System.Drawing.Size(284, 112)
        Me.Controls.Add(Me.lbl_unidad)
        Me.Controls.Add(Me.precio_base)
        Me.Controls.Add(Me.precio_p)
        Me.Controls.Add(Me.ok)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "item_precio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.precio_base, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.precio_p, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_unidad As System.Windows.Forms.Label
    Friend WithEvents precio_base As System.Windows.Forms.NumericUpDown
    Friend WithEvents precio_p As System.Windows.Forms.NumericUpDown
    Friend WithEvents ok As System.Windows.Forms.Button
End Class
