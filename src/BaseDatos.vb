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
        ' The logged-in cashier, whom the database stores with each cash in and out (base.sql).
        Using cmd As New OdbcCommand("SET @cajero = ?", cn)
            cmd.Parameters.AddWithValue("?", Login.LabelLogin.Text)
            cmd.ExecuteNonQuery()
        End Using
        Return cn
    End Function
End Module
