''' <summary>
''' Declares a public class with no members, so it holds no state and defines no behavior of its
''' own.
''' </summary>
Public Class lafactura

End Class
