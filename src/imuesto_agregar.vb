' Inserts a tax from the entered name and percentage, then reloads every tax row into the impuesto
' control on impuesto_2 and closes.
Imports System.Data.Odbc

Public Class imuesto_agregar

    Private Sub cancelar_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancelar.Click
        Me.Close()
    End Sub

    Private Sub ok_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click
        Using c As OdbcConnection = BaseDatos.conexion()
            ' ODBC binds each ? by position, so the name must be added before the percentage.
            Dim sq As New OdbcCommand("INSERT INTO impuesto VALUES (Null, ?, ?)", c)
            sq.Parameters.AddWithValue("@imp_nombre", impuesto.Text)
            ' Saved as a fraction, so an entry of 16 is stored as 0.16.
            sq.Parameters.AddWithValue("@imp_porciento", porcentaje.Value / 100)
            sq.ExecuteNonQuery()
            Dim msq As New OdbcCommand("SELECT imp_id, imp_nombre, imp_porciento FROM impuesto", c)
            Dim reader As OdbcDataReader = msq.ExecuteReader()

            Dim dt As New DataTable()
            ' The rows are read before End Using closes the connection.
            dt.Load(reader)
            impuesto_2.impuesto.DataSource = dt

        End Using
        Me.Close()

    End Sub

    Private Sub imuesto_agregar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
