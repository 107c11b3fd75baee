''' <summary>The order form cobrar's PEDIDO button opens; nothing reads or fills it.</summary>
Public Class pedido
    Inherits Form

    Public Sub New()
        Text = "Pedido"
    End Sub
End Class
