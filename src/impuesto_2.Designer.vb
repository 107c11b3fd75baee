<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class impuesto_2
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.impuesto = New System.Windows.Forms.DataGridView()
        Me.agregar = New System.Windows.Forms.Button()
        CType(Me.impuesto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'impuesto
        '
        Me.impuesto.AllowUserToAddRows = False
        Me.impuesto.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.impuesto.Location = New System.Drawing.Point(12, 12)
        Me.impuesto.Name = "impuesto"
        Me.impuesto.ReadOnly = True
        Me.impuesto.Size = New System.Drawing.Size(360, 250)
        Me.impuesto.TabIndex = 0
        '
        'agregar
        '
        Me.agregar.Image = Global.PelbeTia.My.Resources.Resources.aceptar
        Me.agregar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.agregar.Location = New System.Drawing.Point(236, 272)
        Me.agregar.Name = "agregar"
        Me.agregar.Size = New System.Drawing.Size(136, 33)
        Me.agregar.TabIndex = 1
        Me.agregar.Text = "Agregar"
        Me.agregar.UseVisualStyleBackColor = True
        '
        'impuesto_2
        '
        Me.ClientSize = New System.Drawing.Size(384, 317)
        Me.Controls.Add(Me.impuesto)
        Me.Controls.Add(Me.agregar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "impuesto_2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Impuestos"
        CType(Me.impuesto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents impuesto As System.Windows.Forms.DataGridView
    Friend WithEvents agregar As System.Windows.Forms.Button
End Class
