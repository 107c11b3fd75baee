' Inserts the typed department name through ODBC, then reloads every department name in
' alphabetical order into departamentos.TableDepartamento and closes the form.
Imports System.Data.Odbc

Public Class departamento_agregar

    Private Sub cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancelar.Click
        Me.Close()
    End Sub

    Private Sub ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click
        Using conexion As OdbcConnection = BaseDatos.conexion()
            ' ODBC matches the "?" placeholder by position, so the "@nombre" name has no effect.
            Dim comando As New OdbcCommand("INSERT INTO departamento (nombre) VALUES (?)", conexion)
            comando.Parameters.AddWithValue("@nombre", departamento.Text)
            comando.ExecuteNonQuery()

            Dim comando_lista As New OdbcCommand("SELECT nombre FROM departamento ORDER BY nombre ASC", conexion)
            Dim lista As OdbcDataReader = comando_lista.ExecuteReader
            Dim tabla As New DataTable
            tabla.Load(lista)
            ' Replacing the DataSource shows the list with the newly inserted name.
            departamentos.TableDepartamento.DataSource = tabla
        End Using
        Me.Close()
    End Sub

    Private Sub departamento_agregar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        departamento.Text = ""
    End Sub
End Class
