''' <summary>
''' The "buy" window activar_DEMO's comprar button shows. Only shown: nothing else of it is called.
''' </summary>
Public Class comprar_democ
    Inherits System.Windows.Forms.Form
End Class
