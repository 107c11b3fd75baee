' Records a cash amount for today in caja_report and then routes the user by the day's total.
' Confirming inserts a row with the logged-in user and the entered amount, then sums every row for
' the date. Cancelling runs only the sum. A positive sum opens ingresar; otherwise abrir_caja
' opens.
Imports System.Data.Odbc
Public Class cambio_caja

    Dim hoy As Date = Date.Today
    ''' <summary>
    ''' Set once when the form is created, in the yyyy-MM-dd form compared against fecha_caja, so a
    ''' form left open past midnight keeps the earlier date.
    ''' </summary>
    Dim fecha = hoy.ToString("yyyy-MM-dd")

    Private Sub cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancel.Click

        Using cn As OdbcConnection = BaseDatos.conexion()

            Dim cmd As OdbcCommand

            cmd = New OdbcCommand("select fecha_caja, SUM(cantidad_caja) AS cantidad_caja from caja_report where fecha_caja = ? GROUP BY fecha_caja;", cn)
            cmd.Parameters.AddWithValue("@fecha", fecha)
            Dim dr As OdbcDataReader = cmd.ExecuteReader
            Dim dt As DataTable = New DataTable
            dt.Load(dr)

            ' With no rows for today the grouped query returns nothing, so neither form opens and
            ' this form just closes. Rows of 500 and -500 sum to 0, which opens abrir_caja.
            If dt.Rows.Count > 0 Then

                If dt.Rows(0)("cantidad_caja") > 0 Then
                    ingresar.Show()
                    Me.Close()
                Else
                    abrir_caja.Show()
                    Me.Close()

                End If

            End If

        End Using

        Me.Close()

    End Sub

    Private Sub ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click

        Using cn As OdbcConnection = BaseDatos.conexion()

            Dim cmd As OdbcCommand
            Dim cmd0 As OdbcCommand
            Dim dr As OdbcDataReader
            Dim dt As DataTable

            cmd0 = New OdbcCommand("insert into caja_report (fecha_caja, usuario_caja, cantidad_caja) values (?, ?, ?);", cn)
            cmd0.Parameters.AddWithValue("@fecha", fecha)
            cmd0.Parameters.AddWithValue("@usuario", Login.LabelLogin.Text)
            cmd0.Parameters.AddWithValue("@cantidad", cambio.Value)
            ' Inserting before the query makes the new amount part of the sum.
            cmd0.ExecuteNonQuery

            'consulta

            cmd = New OdbcCommand("select fecha_caja, SUM(cantidad_caja) AS cantidad_caja from caja_report where fecha_caja = ? GROUP BY fecha_caja;", cn)
            cmd.Parameters.AddWithValue("@fecha", fecha)
            dr = cmd.ExecuteReader
            dt = New DataTable
            dt.Load(dr)

            If dt.Rows.Count > 0 Then

                ' Each confirm adds another row for the date, and their sum decides (as the cash
                ' cut adds them): above zero opens sales, zero opens cash opening.
                If dt.Rows(0)("cantidad_caja") > 0 Then
                    ingresar.Show()
                    Me.Close()
                Else
                    abrir_caja.Show()
                    Me.Close()
                End If
            End If

        End Using
        Me.Close()
    End Sub

    Private Sub cambio_caja_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Highlights the shown value so typing replaces it.
        cambio.Select(0, 15)
    End Sub
End Class
