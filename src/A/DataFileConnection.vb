' Opens and returns an ODBC connection to a data file under the application's startup folder,
' building its path and connection string from indexed string lookups.
Imports PelbeTia
Imports System.Data.ODBC
Namespace Global.A
Module DataFileConnection
    Public Function OpenConnection() As OdbcConnection
        Dim dataPath As String = Application.StartupPath & ce677e37de8b9677b91f60f6017c1a86b.c2a639fbd3cfadb1b94b116977443b1e4(26006)

        c0cb85c4a6ee9d4645089d9293e403ab1.cdd984946e6175873d8300f298dafac77 = ce677e37de8b9677b91f60f6017c1a86b.c2a639fbd3cfadb1b94b116977443b1e4(26025)

        ' The file path becomes the tail of the connection string, after the looked-up prefix.
        Dim connectionString As String = ce677e37de8b9677b91f60f6017c1a86b.c2a639fbd3cfadb1b94b116977443b1e4(26036) & dataPath
        Dim connection As New OdbcConnection(connectionString)
        ' The caller gets an already open connection and must close or dispose it.
        connection.Open()
        Return connection
    End Function

End Module
End Namespace
