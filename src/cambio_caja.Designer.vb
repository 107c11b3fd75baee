<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cambio_caja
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cambio = New System.Windows.Forms.NumericUpDown()
        Me.cancel = New System.Windows.Forms.Button()
        Me.ok = New System.Windows.Forms.Button()
        CType(Me.cambio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Courier New", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label1.Location = New System.Drawing.Point(62, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(175, 24)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Valor en Caja:"
        '
        'cambio
        '
        Me.cambio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cambio.DecimalPlaces = 2
        Me.cambio.Font = New System.Drawing.Font("Courier New", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cambio.Location = New System.Drawing.Point(75, 53)
        Me.cambio.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.cambio.Name = "cambio"
        Me.cambio.Size = New System.Drawing.Size(153, 32)
        Me.cambio.TabIndex = 3
        Me.cambio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cambio.ThousandsSeparator = True
        '
        'cancel
        '
        Me.cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cancel.Image = Global.PelbeTia.My.Resources.Resources.can
        Me.cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cancel.Location = New System.Drawing.Point(34, 111)
        Me.cancel.Name = "cancel"
        Me.cancel.Size = New System.Drawing.Size(118, 35)
        Me.cancel.TabIndex = 6
        Me.cancel.Text = "&Cancelar"
        Me.cancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cancel.UseVisualStyleBackColor = True
        '
        'ok
        '
        Me.ok.Image = Global.PelbeTia.My.Resources.Resources.aceptar
        Me.ok.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ok.Location = New System.Drawing.Point(158, 111)
        Me.ok.Name = "ok"
        Me.ok.Size = New System.Drawing.Size(157, 35)
        Me.ok.TabIndex = 5
        Me.ok.Text = "&Aceptar"
        Me.ok.UseVisualStyleBackColor = True
        '
        'cambio_caja
        '
        Me.AcceptButton = Me.ok
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = Global.PelbeTia.My.Resources.Resources.fondo
        Me.CancelButton = Me.cancel
        Me.ClientSize = New System.Drawing.Size(327, 150)
        Me.Controls.Add(Me.cancel)
        Me.Controls.Add(Me.ok)
        Me.Controls.Add(Me.cambio)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "cambio_caja"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        CType(Me.cambio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cambio As System.Windows.Forms.NumericUpDown
    Friend WithEvents cancel As System.Windows.Forms.Button
    Friend WithEvents ok As System.Windows.Forms.Button
End Class
