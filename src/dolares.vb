' Records today's exchange rate for the 'USA' currency in TABLA_MONEDAS through ODBC, then shows
' the currency form again and closes; cancel goes back to that form without saving.
Imports System.Data.OleDb
Imports System.Data.Odbc
Public Class dolares

    Private Sub cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancelar.Click
        currency.Show()
        Me.Close()
    End Sub
    Private Sub ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click
        Dim consulta As String
        Dim fecha As Date = Date.Today
        ' The date is sent as year-month-day text, not as a Date value.
        Dim fec As String = fecha.ToString("yyyy-MM-dd")


        consulta = "insert into TABLA_MONEDAS (MONEDA,FECHA,cambio) value('USA',?,?)"
        Using connection As OdbcConnection = BaseDatos.conexion()
            Dim com2 As New OdbcCommand(consulta, connection)
            ' ODBC binds each ? by position, not by name, so the date must be added before the
            ' rate.
            com2.Parameters.AddWithValue("@fecha", fec)
            com2.Parameters.AddWithValue("@cambio", cambio.Value)
            com2.ExecuteNonQuery()
        End Using

        currency.Show()
        Me.Close()
    End Sub
    Private Sub dolares_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Selects the shown rate text on load, so typing replaces it.
        cambio.Select(0, 15)
    End Sub
End Class
