<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ap_entrada
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ClientesBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.clientes = New System.Windows.Forms.DataGridView()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.importar = New System.Windows.Forms.Button()
        CType(Me.ClientesBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clientes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'clientes
        '
        Me.clientes.AllowUserToAddRows = False
        Me.clientes.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.clientes.Location = New System.Drawing.Point(12, 12)
        Me.clientes.Name = "clientes"
        Me.clientes.ReadOnly = True
        Me.clientes.Size = New System.Drawing.Size(660, 280)
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(12, 305)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.ReadOnly = True
        Me.TextBox12.Size = New System.Drawing.Size(300, 20)
        '
        'importar
        '
        Me.importar.Image = Global.PelbeTia.My.Resources.Resources._1352154596_Office_Excel_icon
        Me.importar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.importar.Location = New System.Drawing.Point(536, 300)
        Me.importar.Name = "importar"
        Me.importar.Size = New System.Drawing.Size(136, 33)
        Me.importar.TabIndex = 0
        Me.importar.Text = "Importar"
        '
        'ap_entrada
        '
        Me.ClientSize = New System.Drawing.Size(684, 345)
        Me.Controls.Add(Me.clientes)
        Me.Controls.Add(Me.TextBox12)
        Me.Controls.Add(Me.importar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "ap_entrada"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Clientes"
        CType(Me.ClientesBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clientes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private components As System.ComponentModel.IContainer
    Friend WithEvents ClientesBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents clientes As System.Windows.Forms.DataGridView
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents importar As System.Windows.Forms.Button
End Class
