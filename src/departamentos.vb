Imports System.Data.Odbc

''' <summary>
''' The departments list: departamento_agregar adds to it and reloads TableDepartamento.
''' </summary>
Public Class departamentos

    Private Sub departamentos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Using cn As OdbcConnection = BaseDatos.conexion(), cmd As New OdbcCommand("SELECT nombre FROM departamento ORDER BY nombre ASC", cn)
            Dim tabla As New DataTable
            ' Load reads every row before the Using block closes cn, so the grid keeps its data
            ' after the connection is gone.
            tabla.Load(cmd.ExecuteReader)
            TableDepartamento.DataSource = tabla
        End Using
    End Sub

    Private Sub agregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles agregar.Click
        ' The default instance is shown modally, and this handler reloads nothing after it closes.
        departamento_agregar.ShowDialog()
    End Sub
End Class
