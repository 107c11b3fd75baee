''' <summary>The new-customer window clie_caja's Nuevo opens; nothing reads or fills it.</summary>
Public Class cliente_add
    Inherits Form

    Public Sub New()
        Text = "Nuevo cliente"
    End Sub
End Class
