''' <summary>
''' A production record (ideespecif) and its product lines: PRODUCTO TEMPORAL opens
''' producto_temporal to add an ad-hoc line. Currency and decimals come from config_caja.
''' </summary>
Public Class registro_produccion
    Inherits Form

    Friend WithEvents nombre_producto, ideespecif As TextBox
    Friend WithEvents gridprods As DataGridView
    Friend WithEvents total, simbo, desglose As Label
    Friend WithEvents diva As NumericUpDown
    Friend WithEvents temporal As Button

    Public Sub New()
        InitializeComponent()
        Dim a As DataRow = Ajustes()
        If a Is Nothing Then Return
        ' Without a settings row the form keeps "$" and 2 decimals. diva allows 0 to 4, so a
        ' decimales setting outside that range makes the Value assignment throw
        ' ArgumentOutOfRangeException.
        simbo.Text = a("moneda") : diva.Value = a("decimales")
    End Sub

    Private Sub InitializeComponent()
        ideespecif = New TextBox With {.Location = New Point(90, 12), .Width = 100, .Text = "1"}
        nombre_producto = New TextBox With {.Location = New Point(90, 40), .Width = 250}
        simbo = New Label With {.Location = New Point(300, 15), .AutoSize = True, .Text = "$"}
        diva = New NumericUpDown With {.Location = New Point(400, 12), .Width = 50, .Maximum = 4, .Value = 2}
        gridprods = New DataGridView With {.Location = New Point(12, 70), .Size = New Size(560, 200), .ReadOnly = True, .AllowUserToAddRows = False}
        total = New Label With {.Location = New Point(12, 280), .AutoSize = True}
        desglose = New Label With {.Location = New Point(200, 280), .AutoSize = True}
        temporal = New Button With {.Location = New Point(412, 306), .Size = New Size(160, 28), .Text = "PRODUCTO TEMPORAL"}
        Controls.AddRange({New Label With {.Text = "Producción", .Location = New Point(12, 15), .AutoSize = True}, ideespecif,
                           New Label With {.Text = "Producto", .Location = New Point(12, 43), .AutoSize = True}, nombre_producto,
                           simbo, diva, gridprods, total, desglose, temporal})
        ClientSize = New Size(584, 346)
        Text = "Registro de producción"
    End Sub

    Private Sub temporal_Click(ByVal sender As Object, ByVal e As EventArgs) Handles temporal.Click
        Using f As New producto_temporal
            f.ShowDialog()
        End Using
    End Sub
End Class
