' Saves a comment on the inventory row matching the serial in TimbradoLote.dlotes and the date in
' Globales.fecha, setting prior to '1', and toggles that serial's imprime value from a checkbox.
' Each handler opens its own connection from BaseDatos.conexion.
Imports System.Data.Odbc
Public Class comentarioss

    Private Sub Cancelar_Click(sender As Object, e As EventArgs) Handles Cancelar.Click
        Me.Close()
    End Sub

    Private Sub ok_Click(sender As Object, e As EventArgs) Handles ok.Click
        Using cn As OdbcConnection = BaseDatos.conexion()
            Dim cmd = New OdbcCommand("UPDATE inventario SET prior='1',comentario = ? WHERE serie = ? AND Fecha_entrega = ?", cn)
            ' ODBC binds parameters by position, so these calls must stay in the order of the
            ' question marks; the names given here are not used for matching.
            cmd.Parameters.AddWithValue("@comentario", TextBox1.Text)
            cmd.Parameters.AddWithValue("@serie", TimbradoLote.dlotes.Text)
            cmd.Parameters.AddWithValue("@fecha", Globales.fecha)
            cmd.ExecuteNonQuery
        End Using
        Me.Close()
        Inventario.Button3.Visible = True
    End Sub

    Private Sub imprime_CheckedChanged(sender As Object, e As EventArgs) Handles imprime.CheckedChanged
        Using cn As OdbcConnection = BaseDatos.conexion()
            If imprime.Checked = True Then
                ' Filters only by serie, so every row with that serial is updated whatever its
                ' delivery date.
                Dim cmd = New OdbcCommand("UPDATE inventario SET imprime='0,1' WHERE serie = ?", cn)
                cmd.Parameters.AddWithValue("@serie", TimbradoLote.dlotes.Text)
                Dim a = cmd.ExecuteNonQuery
            Else
                Dim cmd = New OdbcCommand("UPDATE inventario SET imprime='' WHERE serie = ?", cn)
                cmd.Parameters.AddWithValue("@serie", TimbradoLote.dlotes.Text)
                Dim a = cmd.ExecuteNonQuery
            End If

        End Using
    End Sub

    Private Sub comentarioss_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.TextBox1.Text = ""
    End Sub
End Class
