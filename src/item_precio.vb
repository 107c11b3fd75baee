''' <summary>
''' The price of the product picked in inv_buscar: its unit, its base price and the price to take.
''' </summary>
Public Class item_precio

    Private Sub ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click
        Me.Close()
    End Sub
End Class
