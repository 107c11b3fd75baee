<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class inv_inicial
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Grid1 = New System.Windows.Forms.DataGridView()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.importar = New System.Windows.Forms.Button()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Grid1
        '
        Me.Grid1.AllowUserToAddRows = False
        Me.Grid1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.Grid1.Location = New System.Drawing.Point(12, 12)
        Me.Grid1.Name = "Grid1"
        Me.Grid1.ReadOnly = True
        Me.Grid1.Size = New System.Drawing.Size(560, 250)
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 272)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(300, 20)
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 296)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(300, 20)
        '
        'importar
        '
        Me.importar.Image = Global.PelbeTia.My.Resources.Resources._1352154596_Office_Excel_icon
        Me.importar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.importar.Location = New System.Drawing.Point(436, 280)
        Me.importar.Name = "importar"
        Me.importar.Size = New System.Drawing.Size(136, 33)
        Me.importar.TabIndex = 0
        Me.importar.Text = "Importar"
        '
        'inv_inicial
        '
        Me.ClientSize = New System.Drawing.Size(584, 325)
        Me.Controls.Add(Me.Grid1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.importar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "inv_inicial"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inventario inicial"
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Grid1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents importar As System.Windows.Forms.Button
End Class
