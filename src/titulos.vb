Imports System.Data.Odbc

''' <summary>
''' The counter sale of one customer key (MR) on the active date: its lines in ventas, the
''' article count, pieces and total. VARIOS opens varios to add a code and quantity; the
''' currency symbol and decimals come from config_caja.
''' </summary>
Public Class titulos
    Inherits Form

    Friend WithEvents MR, clav As TextBox
    Friend WithEvents por_cada1 As CheckBox
    Friend WithEvents punto_venta As DataGridView
    Friend WithEvents artis, fe, canttotal, cantidad As Label
    Friend WithEvents decimales As NumericUpDown
    Friend WithEvents agregar As Button

    Public Sub New()
        InitializeComponent()
        Dim a As DataRow = Ajustes()
        If a Is Nothing Then Return
        ' Without a settings row, fe keeps "$" and decimales stays 2. A decimales setting outside
        ' 0–4 makes the NumericUpDown throw ArgumentOutOfRangeException.
        fe.Text = a("moneda") : decimales.Value = a("decimales")
    End Sub

    Private Sub InitializeComponent()
        MR = New TextBox With {.Location = New Point(80, 12), .Width = 120, .Text = "1"}
        clav = New TextBox With {.Location = New Point(280, 12), .Width = 120}
        por_cada1 = New CheckBox With {.Location = New Point(12, 40), .Text = "Límite por producto", .AutoSize = True}
        decimales = New NumericUpDown With {.Location = New Point(280, 40), .Width = 50, .Maximum = 4, .Value = 2}
        punto_venta = New DataGridView With {.Location = New Point(12, 70), .Size = New Size(560, 230), .ReadOnly = True, .AllowUserToAddRows = False}
        artis = New Label With {.Location = New Point(12, 310), .AutoSize = True}
        canttotal = New Label With {.Location = New Point(120, 310), .AutoSize = True}
        fe = New Label With {.Location = New Point(330, 310), .AutoSize = True, .Text = "$"}
        cantidad = New Label With {.Location = New Point(350, 310), .AutoSize = True, .Text = "0.00"}
        agregar = New Button With {.Location = New Point(472, 336), .Size = New Size(100, 28), .Text = "VARIOS"}
        Controls.AddRange({New Label With {.Text = "Cliente", .Location = New Point(12, 15), .AutoSize = True}, MR,
                           New Label With {.Text = "Código", .Location = New Point(220, 15), .AutoSize = True}, clav, por_cada1,
                           New Label With {.Text = "Decimales", .Location = New Point(210, 43), .AutoSize = True}, decimales,
                           punto_venta, artis, canttotal, fe, cantidad, agregar})
        ClientSize = New Size(584, 376)
        Text = "Punto de venta"
    End Sub

    Private Sub agregar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles agregar.Click
        ' varios is created fresh and disposed on close. Nothing here reloads punto_venta or the
        ' totals afterwards.
        Using f As New varios
            f.ShowDialog()
        End Using
    End Sub
End Class
