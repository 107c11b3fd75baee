Imports System.Data.Odbc

''' <summary>
''' The one connection of the program: every form obtains its already-open OdbcConnection here,
''' from the connection string in the application settings (My.Settings.CadenaConexion).
''' The caller closes it (Using).
''' </summary>
Module BaseDatos
    Public Function conexion() As OdbcConnection
        Dim cn As New OdbcConnection(My.Settings.CadenaConexion)
        cn.Open()
        Return cn
    End Function
End Module
