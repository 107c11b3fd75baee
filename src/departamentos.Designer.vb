<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class departamentos
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableDepartamento = New System.Windows.Forms.DataGridView()
        Me.agregar = New System.Windows.Forms.Button()
        CType(Me.TableDepartamento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableDepartamento
        '
        Me.TableDepartamento.AllowUserToAddRows = False
        Me.TableDepartamento.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.TableDepartamento.Location = New System.Drawing.Point(12, 12)
        Me.TableDepartamento.Name = "TableDepartamento"
        Me.TableDepartamento.ReadOnly = True
        Me.TableDepartamento.Size = New System.Drawing.Size(360, 250)
        Me.TableDepartamento.TabIndex = 0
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
        'departamentos
        '
        Me.ClientSize = New System.Drawing.Size(384, 317)
        Me.Controls.Add(Me.TableDepartamento)
        Me.Controls.Add(Me.agregar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "departamentos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Departamentos"
        CType(Me.TableDepartamento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableDepartamento As System.Windows.Forms.DataGridView
    Friend WithEvents agregar As System.Windows.Forms.Button
End Class
