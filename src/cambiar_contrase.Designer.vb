<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cambiar_contrase
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.vieja = New System.Windows.Forms.TextBox
        Me.nueva = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.CANCEL = New System.Windows.Forms.Button
        Me.OK = New System.Windows.Forms.Button
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'vieja
        '
        Me.vieja.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.vieja.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vieja.Location = New System.Drawing.Point(22, 32)
        Me.vieja.Name = "vieja"
        Me.vieja.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.vieja.Size = New System.Drawing.Size(151, 26)
        Me.vieja.TabIndex = 0
        '
        'nueva
        '
        Me.nueva.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nueva.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nueva.Location = New System.Drawing.Point(22, 82)
        Me.nueva.Name = "nueva"
        Me.nueva.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.nueva.Size = New System.Drawing.Size(151, 26)
        Me.nueva.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(22, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(99, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Clave Actual"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(22, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Clave Nueva"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.PelbeTia.My.Resources.Resources._1345072718_unlock
        Me.PictureBox1.Location = New System.Drawing.Point(259, 104)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(26, 29)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'CANCEL
        '
        Me.CANCEL.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CANCEL.Image = Global.PelbeTia.My.Resources.Resources.can
        Me.CANCEL.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CANCEL.Location = New System.Drawing.Point(188, 48)
        Me.CANCEL.Name = "CANCEL"
        Me.CANCEL.Size = New System.Drawing.Size(95, 26)
        Me.CANCEL.TabIndex = 8
        Me.CANCEL.Text = "Cancelar"
        Me.CANCEL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CANCEL.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.Image = Global.PelbeTia.My.Resources.Resources.aceptar
        Me.OK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OK.Location = New System.Drawing.Point(188, 17)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(95, 26)
        Me.OK.TabIndex = 7
        Me.OK.Text = "Aceptar"
        Me.OK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OK.UseVisualStyleBackColor = True
        '
        'cambiar_contrase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = Global.PelbeTia.My.Resources.Resources.fondo
        Me.ClientSize = New System.Drawing.Size(289, 137)
        Me.Controls.Add(Me.CANCEL)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.nueva)
        Me.Controls.Add(Me.vieja)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "cambiar_contrase"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cambiar Contraseña"
        Me.TopMost = True
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents vieja As System.Windows.Forms.TextBox
    Friend WithEvents nueva As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents CANCEL As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
End Class
