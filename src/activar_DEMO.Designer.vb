<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class activar_DEMO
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(activar_DEMO))
        Me.barra = New System.Windows.Forms.ProgressBar()
        Me.cancelar = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.buscar = New System.Windows.Forms.OpenFileDialog()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.continuar = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.validar = New System.Windows.Forms.Button()
        Me.comprar = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ss = New System.Windows.Forms.TextBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'barra
        '
        Me.barra.Location = New System.Drawing.Point(5, 296)
        Me.barra.Maximum = 30
        Me.barra.Name = "barra"
        Me.barra.Size = New System.Drawing.Size(655, 31)
        Me.barra.TabIndex = 0
        '
        'cancelar
        '
        Me.cancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cancelar.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cancelar.Image = Global.PelbeTia.My.Resources.Resources.can
        Me.cancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cancelar.Location = New System.Drawing.Point(555, 202)
        Me.cancelar.Name = "cancelar"
        Me.cancelar.Size = New System.Drawing.Size(108, 30)
        Me.cancelar.TabIndex = 5
        Me.cancelar.Text = "CONTINUAR"
        Me.cancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cancelar.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("GravityBookRegular", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(480, 384)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(107, 18)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "soporte@programa.example"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(480, 367)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(169, 13)
        Me.LinkLabel1.TabIndex = 7
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Puedes escribir a este mail por soporte "
        '
        'buscar
        '
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label10.Location = New System.Drawing.Point(362, 118)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(115, 16)
        Me.Label10.TabIndex = 28
        Me.Label10.Text = "www.programa.example"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(7, 184)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(180, 16)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "Con el Diskserial actual"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(54, 274)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(142, 16)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "Importante asegurate:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(54, 254)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(149, 16)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "de estar conectado a"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(54, 234)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(113, 16)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "y tener permiso"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(54, 214)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(209, 16)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "para enviarnos el diskserial"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label1.Location = New System.Drawing.Point(229, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(230, 24)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Gracias por descargar"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Hack Regular", 54.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label3.Location = New System.Drawing.Point(262, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(206, 89)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "PelbeTia"
        '
        'continuar
        '
        Me.continuar.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.continuar.Image = Global.PelbeTia.My.Resources.Resources.aceptar
        Me.continuar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.continuar.Location = New System.Drawing.Point(555, 82)
        Me.continuar.Name = "continuar"
        Me.continuar.Size = New System.Drawing.Size(108, 35)
        Me.continuar.TabIndex = 2
        Me.continuar.Text = "Activar"
        Me.continuar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.continuar.UseVisualStyleBackColor = True
        Me.continuar.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.PelbeTia.My.Resources.Resources.PelbeTia1
        Me.PictureBox1.Location = New System.Drawing.Point(-15, -17)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(161, 148)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 22
        Me.PictureBox1.TabStop = False
        '
        'validar
        '
        Me.validar.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validar.Image = Global.PelbeTia.My.Resources.Resources._1342665720_unlock
        Me.validar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.validar.Location = New System.Drawing.Point(555, 155)
        Me.validar.Name = "validar"
        Me.validar.Size = New System.Drawing.Size(108, 35)
        Me.validar.TabIndex = 4
        Me.validar.Text = "VALIDACION"
        Me.validar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.validar.UseVisualStyleBackColor = True
        '
        'comprar
        '
        Me.comprar.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comprar.Image = Global.PelbeTia.My.Resources.Resources.EFECTIVO1
        Me.comprar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.comprar.Location = New System.Drawing.Point(555, 118)
        Me.comprar.Name = "comprar"
        Me.comprar.Size = New System.Drawing.Size(108, 35)
        Me.comprar.TabIndex = 3
        Me.comprar.Text = "COMPRAR"
        Me.comprar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.comprar.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label11.Location = New System.Drawing.Point(552, 277)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(36, 16)
        Me.Label11.TabIndex = 31
        Me.Label11.Text = "0ndt"
        '
        'ss
        '
        Me.ss.BackColor = System.Drawing.Color.White
        Me.ss.Font = New System.Drawing.Font("Hack Regular", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ss.Location = New System.Drawing.Point(6, 332)
        Me.ss.Name = "ss"
        Me.ss.ReadOnly = True
        Me.ss.Size = New System.Drawing.Size(657, 31)
        Me.ss.TabIndex = 32
        Me.ss.Text = " Cualquier fragmento de este programa sin pagar una licencia se harán las medida" & _
            "s legales correspondientes"
        Me.ss.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'activar_DEMO
        '
        Me.AcceptButton = Me.continuar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.cancelar
        Me.ClientSize = New System.Drawing.Size(672, 401)
        Me.Controls.Add(Me.ss)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cancelar)
        Me.Controls.Add(Me.validar)
        Me.Controls.Add(Me.comprar)
        Me.Controls.Add(Me.continuar)
        Me.Controls.Add(Me.barra)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "activar_DEMO"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Programa"
        Me.TopMost = True
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents barra As System.Windows.Forms.ProgressBar
    Friend WithEvents continuar As System.Windows.Forms.Button
    Friend WithEvents comprar As System.Windows.Forms.Button
    Friend WithEvents validar As System.Windows.Forms.Button
    Friend WithEvents cancelar As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents buscar As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ss As System.Windows.Forms.TextBox
End Class
