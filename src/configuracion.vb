''' <summary>The settings window corte_caja's abrir_Click names; nothing reads or fills it.</summary>
Public Class configuracion
    Inherits Form

    Public Sub New()
        Text = "Configuración"
    End Sub
End Class
