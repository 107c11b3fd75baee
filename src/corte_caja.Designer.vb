<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class corte_caja
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle_detalles As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ffecha = New System.Windows.Forms.DateTimePicker
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.imprimir = New System.Windows.Forms.Button
        Me.ok = New System.Windows.Forms.Button
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cajero = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Grid2 = New System.Windows.Forms.DataGridView
        Me.Grid1 = New System.Windows.Forms.DataGridView
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.devoluciones = New System.Windows.Forms.Label
        Me.utilidad = New System.Windows.Forms.Label
        Me.total = New System.Windows.Forms.Label
        Me.dinero_inicial = New System.Windows.Forms.Label
        Me.ventas = New System.Windows.Forms.Label
        Me.abonos = New System.Windows.Forms.Label
        Me.salidas = New System.Windows.Forms.Label
        Me.entradas = New System.Windows.Forms.Label
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.detalle = New System.Windows.Forms.DataGridView
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.Grid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.detalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ffecha
        '
        Me.ffecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.ffecha.Location = New System.Drawing.Point(68, 45)
        Me.ffecha.Name = "ffecha"
        Me.ffecha.Size = New System.Drawing.Size(108, 20)
        Me.ffecha.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel2.BackgroundImage = My.Resources.Resources.fondo
        Me.Panel2.Controls.Add(Me.imprimir)
        Me.Panel2.Controls.Add(Me.ok)
        Me.Panel2.Controls.Add(Me.PictureBox2)
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.cajero)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.ffecha)
        Me.Panel2.Location = New System.Drawing.Point(9, 36)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(658, 74)
        Me.Panel2.TabIndex = 2
        '
        'imprimir
        '
        Me.imprimir.BackColor = System.Drawing.Color.AliceBlue
        Me.imprimir.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.imprimir.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.imprimir.Image = My.Resources.Resources.IMPRIME
        Me.imprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.imprimir.Location = New System.Drawing.Point(562, 35)
        Me.imprimir.Name = "imprimir"
        Me.imprimir.Size = New System.Drawing.Size(93, 35)
        Me.imprimir.TabIndex = 9
        Me.imprimir.Text = "Imprimir"
        Me.imprimir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.imprimir.UseVisualStyleBackColor = False
        Me.imprimir.Visible = False
        '
        'ok
        '
        Me.ok.BackColor = System.Drawing.Color.White
        Me.ok.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ok.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ok.Image = My.Resources.Resources.aceptar
        Me.ok.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ok.Location = New System.Drawing.Point(492, 35)
        Me.ok.Name = "ok"
        Me.ok.Size = New System.Drawing.Size(69, 35)
        Me.ok.TabIndex = 5
        Me.ok.Text = "OK"
        Me.ok.UseVisualStyleBackColor = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = My.Resources.Resources.USUARIO
        Me.PictureBox2.Location = New System.Drawing.Point(201, 27)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(44, 44)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 8
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.CALENDARIO
        Me.PictureBox1.Location = New System.Drawing.Point(9, 27)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(52, 42)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(248, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(131, 16)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "A Cajero | Usuario"
        '
        'cajero
        '
        Me.cajero.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cajero.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cajero.FormattingEnabled = True
        Me.cajero.Location = New System.Drawing.Point(251, 40)
        Me.cajero.Name = "cajero"
        Me.cajero.Size = New System.Drawing.Size(239, 28)
        Me.cajero.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(65, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Fecha de Corte"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label3.Location = New System.Drawing.Point(200, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(249, 32)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Movimientos a Caja"
        '
        'TabControl1
        '
        Me.TabControl1.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.ItemSize = New System.Drawing.Size(250, 30)
        Me.TabControl1.Location = New System.Drawing.Point(10, 113)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(658, 450)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl1.TabIndex = 5
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Grid2)
        Me.TabPage1.Controls.Add(Me.Grid1)
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TabPage1.Size = New System.Drawing.Size(650, 412)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Resumen de Corte"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.Location = New System.Drawing.Point(369, 241)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(148, 22)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Ventas a Credito"
        Me.Label8.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Location = New System.Drawing.Point(369, 2)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(181, 22)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Ventas de Contado"
        Me.Label7.Visible = False
        '
        'Grid2
        '
        Me.Grid2.AllowUserToAddRows = False
        Me.Grid2.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.InactiveCaption
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        Me.Grid2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.Grid2.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.Grid2.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.Grid2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.GradientActiveCaption
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.ActiveCaptionText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grid2.DefaultCellStyle = DataGridViewCellStyle3
        Me.Grid2.Location = New System.Drawing.Point(351, 266)
        Me.Grid2.Name = "Grid2"
        Me.Grid2.ReadOnly = True
        Me.Grid2.RowHeadersWidth = 21
        Me.Grid2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid2.Size = New System.Drawing.Size(292, 136)
        Me.Grid2.TabIndex = 11
        Me.Grid2.Visible = False
        '
        'Grid1
        '
        Me.Grid1.AllowUserToAddRows = False
        Me.Grid1.AllowUserToDeleteRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.InactiveCaption
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        Me.Grid1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.Grid1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.Grid1.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.Grid1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle_detalles.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle_detalles.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle_detalles.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle_detalles.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle_detalles.SelectionBackColor = System.Drawing.SystemColors.GradientActiveCaption
        DataGridViewCellStyle_detalles.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle_detalles.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grid1.DefaultCellStyle = DataGridViewCellStyle_detalles
        Me.Grid1.Location = New System.Drawing.Point(352, 28)
        Me.Grid1.Name = "Grid1"
        Me.Grid1.ReadOnly = True
        Me.Grid1.RowHeadersWidth = 21
        Me.Grid1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid1.Size = New System.Drawing.Size(292, 200)
        Me.Grid1.TabIndex = 10
        Me.Grid1.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel1.BackgroundImage = My.Resources.Resources.fondo
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.devoluciones)
        Me.Panel1.Controls.Add(Me.utilidad)
        Me.Panel1.Controls.Add(Me.total)
        Me.Panel1.Controls.Add(Me.dinero_inicial)
        Me.Panel1.Controls.Add(Me.ventas)
        Me.Panel1.Controls.Add(Me.abonos)
        Me.Panel1.Controls.Add(Me.salidas)
        Me.Panel1.Controls.Add(Me.entradas)
        Me.Panel1.Controls.Add(Me.ShapeContainer1)
        Me.Panel1.Location = New System.Drawing.Point(6, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(339, 396)
        Me.Panel1.TabIndex = 1
        '
        'devoluciones
        '
        Me.devoluciones.AutoSize = True
        Me.devoluciones.BackColor = System.Drawing.Color.Transparent
        Me.devoluciones.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devoluciones.ForeColor = System.Drawing.Color.Black
        Me.devoluciones.Location = New System.Drawing.Point(22, 169)
        Me.devoluciones.Name = "devoluciones"
        Me.devoluciones.Size = New System.Drawing.Size(112, 20)
        Me.devoluciones.TabIndex = 10
        Me.devoluciones.Text = "Devoluciones:"
        '
        'utilidad
        '
        Me.utilidad.AutoSize = True
        Me.utilidad.BackColor = System.Drawing.Color.Transparent
        Me.utilidad.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.utilidad.ForeColor = System.Drawing.Color.MidnightBlue
        Me.utilidad.Location = New System.Drawing.Point(15, 309)
        Me.utilidad.Name = "utilidad"
        Me.utilidad.Size = New System.Drawing.Size(238, 19)
        Me.utilidad.TabIndex = 9
        Me.utilidad.Text = "Concentrado < Caja :"
        '
        'total
        '
        Me.total.AutoSize = True
        Me.total.BackColor = System.Drawing.Color.Transparent
        Me.total.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.total.ForeColor = System.Drawing.Color.MidnightBlue
        Me.total.Location = New System.Drawing.Point(15, 276)
        Me.total.Name = "total"
        Me.total.Size = New System.Drawing.Size(237, 19)
        Me.total.TabIndex = 8
        Me.total.Text = "Utilidad del Corte :"
        '
        'dinero_inicial
        '
        Me.dinero_inicial.AutoSize = True
        Me.dinero_inicial.BackColor = System.Drawing.Color.Transparent
        Me.dinero_inicial.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dinero_inicial.ForeColor = System.Drawing.Color.Black
        Me.dinero_inicial.Location = New System.Drawing.Point(22, 49)
        Me.dinero_inicial.Name = "dinero_inicial"
        Me.dinero_inicial.Size = New System.Drawing.Size(123, 20)
        Me.dinero_inicial.TabIndex = 5
        Me.dinero_inicial.Text = "Dinero Inicial :"
        '
        'ventas
        '
        Me.ventas.AutoSize = True
        Me.ventas.BackColor = System.Drawing.Color.Transparent
        Me.ventas.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ventas.ForeColor = System.Drawing.Color.Black
        Me.ventas.Location = New System.Drawing.Point(22, 19)
        Me.ventas.Name = "ventas"
        Me.ventas.Size = New System.Drawing.Size(120, 20)
        Me.ventas.TabIndex = 4
        Me.ventas.Text = "Ventas Menudeo :"
        '
        'abonos
        '
        Me.abonos.AutoSize = True
        Me.abonos.BackColor = System.Drawing.Color.Transparent
        Me.abonos.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.abonos.ForeColor = System.Drawing.Color.Black
        Me.abonos.Location = New System.Drawing.Point(22, 135)
        Me.abonos.Name = "abonos"
        Me.abonos.Size = New System.Drawing.Size(122, 20)
        Me.abonos.TabIndex = 3
        Me.abonos.Text = "Abonos a Crédito"
        '
        'salidas
        '
        Me.salidas.AutoSize = True
        Me.salidas.BackColor = System.Drawing.Color.Transparent
        Me.salidas.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.salidas.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.salidas.Location = New System.Drawing.Point(22, 106)
        Me.salidas.Name = "salidas"
        Me.salidas.Size = New System.Drawing.Size(128, 20)
        Me.salidas.TabIndex = 2
        Me.salidas.Text = "Salidas de Caja"
        '
        'entradas
        '
        Me.entradas.AutoSize = True
        Me.entradas.BackColor = System.Drawing.Color.Transparent
        Me.entradas.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.entradas.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.entradas.Location = New System.Drawing.Point(22, 77)
        Me.entradas.Name = "entradas"
        Me.entradas.Size = New System.Drawing.Size(141, 20)
        Me.entradas.TabIndex = 1
        Me.entradas.Text = "Entradas a Caja"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(337, 394)
        Me.ShapeContainer1.TabIndex = 7
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 19
        Me.LineShape1.X2 = 318
        Me.LineShape1.Y1 = 257
        Me.LineShape1.Y2 = 257
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.detalle)
        Me.TabPage2.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage2.Location = New System.Drawing.Point(4, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(650, 412)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Detalles"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'detalle
        '
        Me.detalle.AllowUserToAddRows = False
        Me.detalle.AllowUserToDeleteRows = False
        Me.detalle.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.detalle.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.MediumSeaGreen
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.detalle.DefaultCellStyle = DataGridViewCellStyle7
        Me.detalle.Location = New System.Drawing.Point(6, 6)
        Me.detalle.Name = "detalle"
        Me.detalle.ReadOnly = True
        Me.detalle.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.detalle.Size = New System.Drawing.Size(638, 400)
        Me.detalle.TabIndex = 0
        '
        'corte_caja
        '
        Me.AcceptButton = Me.ok
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(670, 566)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Panel2)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "corte_caja"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.Grid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.detalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ffecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cajero As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents imprimir As System.Windows.Forms.Button
    Public WithEvents ok As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Grid2 As System.Windows.Forms.DataGridView
    Friend WithEvents Grid1 As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents utilidad As System.Windows.Forms.Label
    Friend WithEvents total As System.Windows.Forms.Label
    Friend WithEvents dinero_inicial As System.Windows.Forms.Label
    Friend WithEvents ventas As System.Windows.Forms.Label
    Friend WithEvents abonos As System.Windows.Forms.Label
    Friend WithEvents salidas As System.Windows.Forms.Label
    Friend WithEvents entradas As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents detalle As System.Windows.Forms.DataGridView
    Friend WithEvents devoluciones As System.Windows.Forms.Label
End Class
