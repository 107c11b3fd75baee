''' <summary>The invoice reprint reimprimir's factura opens with the ticket number (nticket).</summary>
Public Class reimprimir2
    Inherits Form

    Friend WithEvents nticket As TextBox

    Public Sub New()
        nticket = New TextBox With {.Location = New Point(12, 12), .Width = 120}
        Controls.Add(nticket)
        Text = "Reimprimir factura"
    End Sub
End Class
