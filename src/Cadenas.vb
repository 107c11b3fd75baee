''' <summary>
''' Stand-in for the program's hidden string table (mensaje(N), Cadenas.Texto/Obtener(N),
''' StringTable.Decode(N), My.Resources.globales.GNNN and the hashed decoder of namespace A).
''' It decodes nothing: every id gives an empty string.
''' </summary>
Module Cadenas
    Public Function Texto(ByVal id As Integer) As String
        Return ""
    End Function

    Public Function Obtener(ByVal id As Integer) As String
        Return Texto(id)
    End Function

    Public Function Decode(ByVal id As Integer) As String
        Return Texto(id)
    End Function

    Public Function c2a639fbd3cfadb1b94b116977443b1e4(ByVal id As Integer) As String
        Return Texto(id)
    End Function

    Public Function mensaje(ByVal id As Integer) As String
        Return Texto(id)
    End Function
End Module
