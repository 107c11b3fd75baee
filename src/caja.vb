''' <summary>
''' The till's customer box (cliente): BUSCAR opens clie_caja, which writes the picked customer here;
''' the name goes on to the sale's client (General.C0_CLIENTE), which cobrar stores and prints.
''' </summary>
Public Class caja
    Inherits Form

    Friend WithEvents cliente As ClienteCaja
    Friend WithEvents buscar As Button

    Public Sub New()
        cliente = New ClienteCaja With {.Location = New Point(12, 12)}
        buscar = New Button With {.Location = New Point(12, 80), .Size = New Size(120, 28), .Text = "BUSCAR"}
        Controls.AddRange({cliente, buscar})
        AddHandler cliente.cliente.TextChanged, Sub() General.C0_CLIENTE.Text = cliente.cliente.Text
        ClientSize = New Size(340, 120)
        Text = "Cliente"
    End Sub

    Private Sub buscar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles buscar.Click
        Using f As New clie_caja
            f.ShowDialog()
        End Using
    End Sub
End Class

''' <summary>A customer's code and name, as the till shows them.</summary>
Public Class ClienteCaja
    Inherits UserControl

    Friend WithEvents codigo, cliente As TextBox

    Public Sub New()
        codigo = New TextBox With {.Location = New Point(70, 3), .Width = 100}
        cliente = New TextBox With {.Location = New Point(70, 31), .Width = 240}
        Controls.AddRange({New Label With {.Text = "Código", .Location = New Point(3, 6), .AutoSize = True}, codigo,
                           New Label With {.Text = "Nombre", .Location = New Point(3, 34), .AutoSize = True}, cliente})
        Size = New Size(316, 58)
    End Sub
End Class
