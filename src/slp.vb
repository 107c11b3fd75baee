''' <summary>The window varios' Button1 opens; nothing reads or fills it.</summary>
Public Class slp
    Inherits Form

    Public Sub New()
        Text = "Buscar producto"
    End Sub
End Class
