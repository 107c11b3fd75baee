Imports System.Data.Odbc

''' <summary>
''' The clients of SER_CLI; Importar opens clie_importar, which loads them from a workbook and
''' refreshes ClientesBindingSource1 and the total in TextBox12.
''' </summary>
Public Class ap_entrada

    Private Sub ap_entrada_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Using cn As OdbcConnection = BaseDatos.conexion(), cmd As New OdbcCommand("SELECT * FROM SER_CLI", cn)
            Dim tabla As New DataTable
            tabla.Load(cmd.ExecuteReader)
            ClientesBindingSource1.DataSource = tabla
            clientes.DataSource = ClientesBindingSource1
        End Using
    End Sub

    Private Sub importar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles importar.Click
        Using f As New clie_importar
            f.ShowDialog()
        End Using
    End Sub
End Class
