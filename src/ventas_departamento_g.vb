' One button click reads two dates from text boxes and totals DEBE per DEPARTAMENTO in dalldremis
' for rows whose FECHA falls in that inclusive range. The resulting table feeds both the clientes
' grid and Chart1.
Imports System.Data.Odbc
Imports System.Data.DataSet


Public Class ventas_departamento_g

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Using conex As Odbc.OdbcConnection = BaseDatos.conexion()
            ' Assigning the text box text to a Date parses it with the current culture, so
            ' unparseable text throws here before any query runs.
            Dim sdate As Date = fcliente1.Text
            Dim stringDate As String
            Dim sdate2 As Date = fcliente2.Text
            Dim stringDate2 As String
            ' Both bounds reach the query as yyyy-MM-dd text, which the DATE column compares as dates.
            stringDate = sdate.ToString("yyyy-MM-dd")
            stringDate2 = sdate2.ToString("yyyy-MM-dd")
            ' The blank CODIGO column comes first, which puts MONTO at index 2.
            Dim comando As New Odbc.OdbcCommand("SELECT '' AS 'CODIGO',DEPARTAMENTO,SUM(DEBE) AS 'MONTO' FROM dalldremis " & _
                                      "WHERE FECHA BETWEEN ? AND ? GROUP BY DEPARTAMENTO", conex)
            ' ODBC binds the ? markers by position, so adding order, not the names, decides which
            ' date is the lower bound.
            comando.Parameters.AddWithValue("@fecha1", stringDate)
            comando.Parameters.AddWithValue("@fecha2", stringDate2)
            Dim datos As Odbc.OdbcDataReader = comando.ExecuteReader()
            Dim dt As New DataTable
            dt.Load(datos)
            clientes.DataSource = dt
            ' With n2 format, a sum such as 1234.5 displays as 1,234.50, using culture separators.
            clientes.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            clientes.Columns(2).DefaultCellStyle.Format = "n2"

            Chart1.ResetAutoValues()
            Chart1.Size = New System.Drawing.Size(600, 400)
            ' These names must match the query's column aliases, or binding fails.
            Chart1.Series("Series1").XValueMember = "DEPARTAMENTO"
            Chart1.Series("Series1").YValueMembers = "MONTO"
            Chart1.DataSource = dt

            clientes.Visible = True
        End Using
    End Sub
End Class
