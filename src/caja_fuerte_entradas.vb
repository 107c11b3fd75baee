''' <summary>
''' The safe's cash entries of this branch: INGRESAR EFECTIVO (caja) opens efectivo_ing. The branch
''' and the decimals of the amount come from config_caja.
''' </summary>
Public Class caja_fuerte_entradas
    Inherits Form

    Friend WithEvents caja As Button
    Friend WithEvents decimales As NumericUpDown
    Friend WithEvents sucursal As Label

    Public Sub New()
        InitializeComponent()
        Dim a As DataRow = Ajustes()
        ' If Ajustes gives no row, the control defaults stay: a blank branch and 2 decimals.
        If a Is Nothing Then Return
        ' decimales has Maximum 4, so a stored value above 4 makes this assignment throw.
        sucursal.Text = a("sucursal") : decimales.Value = a("decimales")
    End Sub

    Private Sub InitializeComponent()
        sucursal = New Label With {.Location = New Point(80, 15), .AutoSize = True}
        decimales = New NumericUpDown With {.Location = New Point(80, 40), .Width = 50, .Maximum = 4, .Value = 2}
        caja = New Button With {.Location = New Point(12, 75), .Size = New Size(200, 30), .Text = "INGRESAR EFECTIVO"}
        Controls.AddRange({New Label With {.Text = "Sucursal", .Location = New Point(12, 15), .AutoSize = True}, sucursal,
                           New Label With {.Text = "Decimales", .Location = New Point(12, 43), .AutoSize = True}, decimales, caja})
        ClientSize = New Size(240, 120)
        Text = "Caja fuerte"
    End Sub

    Private Sub caja_Click(ByVal sender As Object, ByVal e As EventArgs) Handles caja.Click
        Using f As New efectivo_ing
            f.ShowDialog()
        End Using
    End Sub
End Class
