''' <summary>
''' The sales-note screen: NOTAS PENDIENTES opens ticket_abiertos, which loads the chosen note
''' here (header in Grid, total, payment form, active note). Moneda comes from config_caja.
''' </summary>
Public Class inventario
    Inherits Form

    Friend WithEvents txt_producto As TextBox
    Friend WithEvents Grid As DataGridView
    Friend WithEvents Grid_cantidad, Moneda, lblcambio, lbl_forma_pago, facturaactiva As Label
    Friend WithEvents Button3, pendientes As Button

    Public Sub New()
        InitializeComponent()
        Dim a As DataRow = Ajustes()
        ' Ajustes can give Nothing, and then Moneda keeps its "$". Either way the label was
        ' created hidden, and nothing here makes it visible.
        If a IsNot Nothing Then Moneda.Text = a("moneda")
    End Sub

    Private Sub InitializeComponent()
        facturaactiva = New Label With {.Location = New Point(80, 12), .AutoSize = True}
        txt_producto = New TextBox With {.Location = New Point(80, 36), .Width = 150}
        Grid = New DataGridView With {.Location = New Point(12, 64), .Size = New Size(520, 120), .ReadOnly = True, .AllowUserToAddRows = False}
        Moneda = New Label With {.Location = New Point(12, 196), .AutoSize = True, .Text = "$", .Visible = False}
        Grid_cantidad = New Label With {.Location = New Point(40, 196), .AutoSize = True}
        lblcambio = New Label With {.Location = New Point(160, 196), .AutoSize = True}
        lbl_forma_pago = New Label With {.Location = New Point(360, 196), .AutoSize = True}
        pendientes = New Button With {.Location = New Point(372, 224), .Size = New Size(160, 28), .Text = "NOTAS PENDIENTES"}
        Button3 = New Button With {.Location = New Point(12, 224), .Size = New Size(120, 28), .Text = "Imprimir", .Visible = False}
        Controls.AddRange({New Label With {.Text = "Nota", .Location = New Point(12, 12), .AutoSize = True}, facturaactiva,
                           New Label With {.Text = "Producto", .Location = New Point(12, 39), .AutoSize = True}, txt_producto,
                           Grid, Moneda, Grid_cantidad, lblcambio, lbl_forma_pago, pendientes, Button3})
        ClientSize = New Size(544, 264)
        Text = "Notas de venta"
    End Sub

    Private Sub pendientes_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pendientes.Click
        Using f As New ticket_abiertos
            f.ShowDialog()
        End Using
    End Sub
End Class
