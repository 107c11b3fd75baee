<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Login
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtLogin = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.LabelLogin = New System.Windows.Forms.Label
        Me.entrar = New System.Windows.Forms.Button
        Me.salir = New System.Windows.Forms.Button
        Me.cambiar = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Usuario"
        '
        'txtLogin
        '
        Me.txtLogin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLogin.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.txtLogin.Location = New System.Drawing.Point(22, 32)
        Me.txtLogin.Name = "txtLogin"
        Me.txtLogin.Size = New System.Drawing.Size(151, 26)
        Me.txtLogin.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(22, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Clave"
        '
        'txtPassword
        '
        Me.txtPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPassword.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.txtPassword.Location = New System.Drawing.Point(22, 82)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(151, 26)
        Me.txtPassword.TabIndex = 1
        '
        'LabelLogin
        '
        Me.LabelLogin.AutoSize = True
        Me.LabelLogin.Location = New System.Drawing.Point(22, 116)
        Me.LabelLogin.Name = "LabelLogin"
        '
        'entrar
        '
        Me.entrar.Location = New System.Drawing.Point(188, 17)
        Me.entrar.Name = "entrar"
        Me.entrar.Size = New System.Drawing.Size(95, 26)
        Me.entrar.TabIndex = 2
        Me.entrar.Text = "Entrar"
        '
        'salir
        '
        Me.salir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.salir.Location = New System.Drawing.Point(188, 48)
        Me.salir.Name = "salir"
        Me.salir.Size = New System.Drawing.Size(95, 26)
        Me.salir.TabIndex = 3
        Me.salir.Text = "Salir"
        '
        'cambiar
        '
        Me.cambiar.AutoSize = True
        Me.cambiar.Location = New System.Drawing.Point(188, 88)
        Me.cambiar.Name = "cambiar"
        Me.cambiar.TabIndex = 4
        Me.cambiar.Text = "Cambiar clave"
        '
        'Login
        '
        Me.AcceptButton = Me.entrar
        Me.CancelButton = Me.salir
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(300, 140)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtLogin)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.LabelLogin)
        Me.Controls.Add(Me.entrar)
        Me.Controls.Add(Me.salir)
        Me.Controls.Add(Me.cambiar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Login"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Entrar"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtLogin As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents LabelLogin As System.Windows.Forms.Label
    Friend WithEvents entrar As System.Windows.Forms.Button
    Friend WithEvents salir As System.Windows.Forms.Button
    Friend WithEvents cambiar As System.Windows.Forms.LinkLabel
End Class
