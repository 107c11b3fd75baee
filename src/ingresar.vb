''' <summary>What cambio_caja opens when the day's opening cash is above zero; nothing reads or fills it.</summary>
Public Class ingresar
    Inherits Form

    Public Sub New()
        Text = "Ingresar"
    End Sub
End Class
