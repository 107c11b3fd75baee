<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sucursal1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmb_sucursal1 = New System.Windows.Forms.ComboBox()
        Me.fijar_precio = New System.Windows.Forms.CheckBox()
        Me.cmb_buscar = New System.Windows.Forms.ComboBox()
        Me.txt_buscar_producto = New System.Windows.Forms.TextBox()
        Me.cantidad_p = New System.Windows.Forms.NumericUpDown()
        Me.cant_decimales = New System.Windows.Forms.TextBox()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.stock_producto = New System.Windows.Forms.Label()
        Me.cboUnidad = New System.Windows.Forms.ComboBox()
        Me.lbl_tinv = New System.Windows.Forms.Label()
        CType(Me.cantidad_p, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmb_sucursal1
        '
        Me.cmb_sucursal1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_sucursal1.Location = New System.Drawing.Point(12, 12)
        Me.cmb_sucursal1.Name = "cmb_sucursal1"
        Me.cmb_sucursal1.Size = New System.Drawing.Size(150, 21)
        Me.cmb_sucursal1.TabIndex = 0
        '
        'fijar_precio
        '
        Me.fijar_precio.Location = New System.Drawing.Point(175, 12)
        Me.fijar_precio.Name = "fijar_precio"
        Me.fijar_precio.Size = New System.Drawing.Size(100, 21)
        Me.fijar_precio.TabIndex = 1
        Me.fijar_precio.Text = "Fijar precio"
        '
        'cmb_buscar
        '
        Me.cmb_buscar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_buscar.Items.AddRange(New Object() {"Buscar otro producto", "Capturar cantidad"})
        Me.cmb_buscar.Location = New System.Drawing.Point(12, 42)
        Me.cmb_buscar.Name = "cmb_buscar"
        Me.cmb_buscar.Size = New System.Drawing.Size(150, 21)
        Me.cmb_buscar.TabIndex = 2
        '
        'txt_buscar_producto
        '
        Me.txt_buscar_producto.Location = New System.Drawing.Point(175, 42)
        Me.txt_buscar_producto.Name = "txt_buscar_producto"
        Me.txt_buscar_producto.Size = New System.Drawing.Size(250, 20)
        Me.txt_buscar_producto.TabIndex = 3
        '
        'cantidad_p
        '
        Me.cantidad_p.DecimalPlaces = 2
        Me.cantidad_p.Location = New System.Drawing.Point(435, 42)
        Me.cantidad_p.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.cantidad_p.Name = "cantidad_p"
        Me.cantidad_p.Size = New System.Drawing.Size(90, 20)
        Me.cantidad_p.TabIndex = 4
        '
        'cant_decimales
        '
        Me.cant_decimales.Location = New System.Drawing.Point(535, 42)
        Me.cant_decimales.Name = "cant_decimales"
        Me.cant_decimales.Size = New System.Drawing.Size(37, 20)
        Me.cant_decimales.TabIndex = 5
        Me.cant_decimales.Text = "2"
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.Location = New System.Drawing.Point(12, 72)
        Me.Grid.Name = "Grid"
        Me.Grid.ReadOnly = True
        Me.Grid.Size = New System.Drawing.Size(560, 250)
        Me.Grid.TabIndex = 6
        '
        'stock_producto
        '
        Me.stock_producto.Location = New System.Drawing.Point(12, 332)
        Me.stock_producto.Name = "stock_producto"
        Me.stock_producto.Size = New System.Drawing.Size(120, 20)
        '
        'cboUnidad
        '
        Me.cboUnidad.Location = New System.Drawing.Point(140, 330)
        Me.cboUnidad.Name = "cboUnidad"
        Me.cboUnidad.Size = New System.Drawing.Size(250, 21)
        Me.cboUnidad.TabIndex = 7
        '
        'lbl_tinv
        '
        Me.lbl_tinv.Location = New System.Drawing.Point(400, 332)
        Me.lbl_tinv.Name = "lbl_tinv"
        Me.lbl_tinv.Size = New System.Drawing.Size(172, 20)
        '
        'sucursal1
        '
        Me.ClientSize = New System.Drawing.Size(584, 362)
        Me.Controls.Add(Me.cmb_sucursal1)
        Me.Controls.Add(Me.fijar_precio)
        Me.Controls.Add(Me.cmb_buscar)
        Me.Controls.Add(Me.txt_buscar_producto)
        Me.Controls.Add(Me.cantidad_p)
        Me.Controls.Add(Me.cant_decimales)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.stock_producto)
        Me.Controls.Add(Me.cboUnidad)
        Me.Controls.Add(Me.lbl_tinv)
        Me.Name = "sucursal1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sucursal"
        CType(Me.cantidad_p, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmb_sucursal1 As System.Windows.Forms.ComboBox
    Friend WithEvents fijar_precio As System.Windows.Forms.CheckBox
    Friend WithEvents cmb_buscar As System.Windows.Forms.ComboBox
    Friend WithEvents txt_buscar_producto As System.Windows.Forms.TextBox
    Friend WithEvents cantidad_p As System.Windows.Forms.NumericUpDown
    Friend WithEvents cant_decimales As System.Windows.Forms.TextBox
    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Friend WithEvents stock_producto As System.Windows.Forms.Label
    Friend WithEvents cboUnidad As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_tinv As System.Windows.Forms.Label
End Class
