Namespace Global.A
Module c0cb85c4a6ee9d4645089d9293e403ab1
    ''' <summary>
    ''' DataFileConnection.OpenConnection assigns this from Cadenas on every call, before opening
    ''' the connection.
    ''' </summary>
    Public cdd984946e6175873d8300f298dafac77 As String
End Module
End Namespace
