''' <summary>
''' The window config_factura's Button5 (next to "Usar cbb externo") opens as a dialog. Only shown:
''' nothing else of it is called.
''' </summary>
Public Class cbb_online
    Inherits System.Windows.Forms.Form
End Class
