' On button click, sums revenue and cost per day for POR_COBRAR documents between two dates typed
' on the form, then charts the daily revenue totals. The query runs over ODBC, and its rows are
' copied into a DataTable that becomes the chart's data source.
Imports System.Data
Imports System.Data.Odbc
Public Class ventas_periodo_g
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Using conexion As OdbcConnection = BaseDatos.conexion()
            ' Implicit conversion from the text box throws if its text isn't a date.
            Dim dFecha1 As Date = fcliente1.Text
            ' Both bounds go into the query as year-month-day text, which the DATE column compares as dates.
            Dim sFecha1 As String = dFecha1.ToString("yyyy-MM-dd")
            Dim dFecha2 As Date = fcliente2.Text
            Dim sFecha2 As String = dFecha2.ToString("yyyy-MM-dd")
            ' BETWEEN includes both end dates, and each day's rows form one group labelled
            ' dd/mm/yyyy for the X axis.
            Dim cm As OdbcCommand = New OdbcCommand("SELECT SUM(cantidad*precio)as Total, SUM(costo*cantidad) as Costo, date_format(docs_det.fecha,'%d/%m/%Y')as Fecha from docs_det inner join docs ON docs_det.Id_Factura=docs.Id_Factura where docs.Id_Sucursal = docs_det.Id_Sucursal AND docs.Id_Documento = docs_det.Id_Documento AND docs_det.Fecha between '" & sFecha1 & "' AND '" & sFecha2 & "' AND docs.status = 'POR_COBRAR' group by fecha", conexion)
            Dim reader As OdbcDataReader = cm.ExecuteReader()

            Dim dt As DataTable = New DataTable
            ' Load copies every row, so the table still holds the data after the connection
            ' closes.
            dt.Load(reader)
            Chart1.ResetAutoValues()
            Chart1.Size = New Size(750, 470)
            Chart1.Series("Series1").XValueMember = "Fecha"
            Chart1.Series("Series1").YValueMembers = "Total"
            Chart1.DataSource = dt
        End Using
    End Sub
End Class
