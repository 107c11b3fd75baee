' Loads the caestado rows with Caest03 equal to 0 whose Caest06 falls between two typed dates, and
' binds them to a chart plotting Caest19 against Caest02.
Imports System.Data.Odbc
Imports System.Drawing.Printing
Imports Microsoft.Office.Interop


Public Class ventas_cajero_g

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Using cnn As OdbcConnection = BaseDatos.conexion()
            ' CDate throws if the text is not a valid date.
            Dim fec1 As DateTime = CDate(fcliente1.Text)
            Dim d1 As String = fec1.ToString("yyyy-MM-dd")

            Dim fec2 As DateTime = CDate(fcliente2.Text)
            Dim d2 As String = fec2.ToString("yyyy-MM-dd")

            ' ODBC matches ? markers by position, so d1 must be added before d2. Both bounds are
            ' inclusive.
            Dim consult As New OdbcCommand("SELECT * from caestado where Caest03=0 AND Caest06>=? AND Caest06<=? ", cnn)
            consult.Parameters.AddWithValue("@d1", d1)
            consult.Parameters.AddWithValue("@d2", d2)
            Dim cdr As OdbcDataReader = consult.ExecuteReader
            Dim dtCaestado As New DataTable
            dtCaestado.Load(cdr)


            Chart1.ResetAutoValues()
            Chart1.Size = New Size(750, 470)

            ' The column names must be set before DataSource is assigned.
            Chart1.Series.Item("Series1").XValueMember = "Caest02"
            Chart1.Series.Item("Series1").YValueMembers = "Caest19"

            Chart1.DataSource = dtCaestado


        End Using
    End Sub
End Class
