' Records a cash movement for an exit: the form takes an amount and a comment, and on confirmation
' inserts one row into the efectivo table with the current date, time and the currency text shown
' in titulos.fe. Closing, cancelling and disposal each return focus to titulos.clav.
Imports System.Data.Odbc
Public Class efectivo_salida

    Private Sub ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click
        ' Zero is rejected with a message and the form stays open for correction.
        If cantidad.Value > 0 Then

            Dim dia As Date = Date.Now
            Dim fecha As String = dia.ToString("dd/MM/yyyy")
            Dim horario As String = TimeOfDay.ToShortTimeString
            Dim moneda As String = titulos.fe.Text
            Using conect As OdbcConnection = BaseDatos.conexion()
                Dim comando As OdbcCommand
                ' Doubling single quotes keeps an apostrophe in the comment or currency from
                ' ending the SQL literal early; CStr formats the amount with the current culture's
                ' decimal separator.
                comando = New OdbcCommand("insert into efectivo (fecha, hora, moneda, comentario, ingreso) values ('" + fecha + "','" + horario + "','" + moneda.Replace("'", "''") + "','" + comentario.Text.Replace("'", "''") + "','" + CStr(cantidad.Value) + "')", conect)
                comando.ExecuteNonQuery()
            End Using
            Me.Close()
            titulos.clav.Focus()
            MessageBox.Show("Se agregó un movimiento de efectivo a la salida", "Acción válida", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("Debe ingresar un importe mayor a cero para continuar", "Acción válida", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancelar.Click
        Me.Close()
        titulos.clav.Focus()
    End Sub

    Private Sub comentario_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles comentario.GotFocus
        comentario.SelectionStart = 0
        ' Selecting the default text lets the first keystroke replace it.
        comentario.SelectionLength = 200
    End Sub

    Private Sub efectivo_salida_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Covers closes that bypass the buttons, such as the window's close box.
        titulos.clav.Focus()
    End Sub

    Private Sub efectivo_salida_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cantidad.Value = 0
        comentario.Text = "Sin comentarios"
        ' The decimal places follow titulos.decimales, which must stay between 0 and 99 or the
        ' assignment throws.
        cantidad.DecimalPlaces = titulos.decimales.Value
        ' Selecting the displayed zero means typing overwrites it instead of appending.
        cantidad.Select(0, 15)
    End Sub
End Class
