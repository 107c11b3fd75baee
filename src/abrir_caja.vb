''' <summary>What cambio_caja opens when the day's opening cash is zero; nothing reads or fills it.</summary>
Public Class abrir_caja
    Inherits Form

    Public Sub New()
        Text = "Abrir caja"
    End Sub
End Class
