Imports System.Data.Odbc

''' <summary>
''' The taxes list: imuesto_agregar adds a tax and reloads the grid impuesto.
''' </summary>
Public Class impuesto_2

    Private Sub impuesto_2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Using cn As OdbcConnection = BaseDatos.conexion(), cmd As New OdbcCommand("SELECT imp_id, imp_nombre, imp_porciento FROM impuesto", cn)
            Dim tabla As New DataTable
            tabla.Load(cmd.ExecuteReader)
            impuesto.DataSource = tabla
        End Using
    End Sub

    Private Sub agregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles agregar.Click
        imuesto_agregar.ShowDialog()
    End Sub
End Class
