<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class orden_venta
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.referencia = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.descripcion = New System.Windows.Forms.TextBox()
        Me.productos = New System.Windows.Forms.DataGridView()
        Me.valor = New System.Windows.Forms.Label()
        Me.existencias = New System.Windows.Forms.Label()
        Me.ajustar = New System.Windows.Forms.Button()
        CType(Me.productos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Size = New System.Drawing.Size(70, 20)
        Me.Label1.Text = "Referencia"
        '
        'referencia
        '
        Me.referencia.Location = New System.Drawing.Point(85, 12)
        Me.referencia.Name = "referencia"
        Me.referencia.Size = New System.Drawing.Size(120, 20)
        Me.referencia.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(220, 15)
        Me.Label2.Size = New System.Drawing.Size(70, 20)
        Me.Label2.Text = "Descripción"
        '
        'descripcion
        '
        Me.descripcion.Location = New System.Drawing.Point(293, 12)
        Me.descripcion.Name = "descripcion"
        Me.descripcion.Size = New System.Drawing.Size(279, 20)
        Me.descripcion.TabIndex = 1
        '
        'productos
        '
        Me.productos.AllowUserToAddRows = False
        Me.productos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.productos.Location = New System.Drawing.Point(12, 42)
        Me.productos.MultiSelect = False
        Me.productos.Name = "productos"
        Me.productos.ReadOnly = True
        Me.productos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.productos.Size = New System.Drawing.Size(560, 280)
        Me.productos.TabIndex = 2
        '
        'valor
        '
        Me.valor.Location = New System.Drawing.Point(12, 335)
        Me.valor.Name = "valor"
        Me.valor.Size = New System.Drawing.Size(200, 20)
        '
        'existencias
        '
        Me.existencias.Location = New System.Drawing.Point(220, 335)
        Me.existencias.Name = "existencias"
        Me.existencias.Size = New System.Drawing.Size(200, 20)
        '
        'ajustar
        '
        Me.ajustar.Location = New System.Drawing.Point(472, 330)
        Me.ajustar.Name = "ajustar"
        Me.ajustar.Size = New System.Drawing.Size(100, 28)
        Me.ajustar.TabIndex = 3
        Me.ajustar.Text = "Ajustar"
        '
        'orden_venta
        '
        Me.ClientSize = New System.Drawing.Size(584, 370)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.referencia)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.descripcion)
        Me.Controls.Add(Me.productos)
        Me.Controls.Add(Me.valor)
        Me.Controls.Add(Me.existencias)
        Me.Controls.Add(Me.ajustar)
        Me.Name = "orden_venta"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ajustes de inventario"
        CType(Me.productos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents referencia As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents descripcion As System.Windows.Forms.TextBox
    Friend WithEvents productos As System.Windows.Forms.DataGridView
    Friend WithEvents valor As System.Windows.Forms.Label
    Friend WithEvents existencias As System.Windows.Forms.Label
    Friend WithEvents ajustar As System.Windows.Forms.Button
End Class
