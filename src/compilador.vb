''' <summary>
''' The program the trial of activar_DEMO lets on (shown there once the trial is running or activated).
''' Only shown: nothing else of it is called.
''' </summary>
Public Class compilador
    Inherits System.Windows.Forms.Form
End Class
