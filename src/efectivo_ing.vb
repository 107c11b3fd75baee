' Records a cash deposit in a dialog. On load it defaults the amount to 1 and the comment to a
' generic label, taking the amount's decimal places from the caja_fuerte_entradas form. OK inserts
' one row into ingresos_efectivo with the current date and time, that form's branch, the comment
' and the amount. Every close returns focus to caja_fuerte_entradas.caja.
Imports System.Data.Odbc
Public Class efectivo_ing

    Private Sub efectivo_ing_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        caja_fuerte_entradas.caja.Focus()
    End Sub

    Private Sub efectivo_ing_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cantidad.Value = 1
        comentario.Text = "Efectivo Generico"
        cantidad.DecimalPlaces = caja_fuerte_entradas.decimales.Value
        ' Selects the leading text so typing replaces the default 1.
        cantidad.Select(0, 15)
    End Sub

    Private Sub cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click
        ' Zero or negative amounts are rejected and nothing is written.
        If cantidad.Value > 0 Then
            Dim fe_insert As String = DateTime.Now.ToString("yyyy/MM/dd")
            Dim ho_insert As String = TimeOfDay.ToShortTimeString
            Dim suc_insert As String = caja_fuerte_entradas.sucursal.Text
            ' Using disposes the connection even if ExecuteNonQuery throws, and the form then
            ' stays open.
            Using cn As OdbcConnection = BaseDatos.conexion()
                Dim cmm As OdbcCommand

                ' ODBC placeholders are positional and the names given to AddWithValue are not
                ' used to match them, so the Add calls must follow the column order; the sixth
                ' column is always the fixed text.
                Dim instruccion As String = "INSERT INTO ingresos_efectivo VALUES (" & _
                     "?" & "," & _
                     "?" & "," & _
                     "?" & "," & _
                     "?" & "," & _
                     "?" & "," & _
                     """" & "En Tienda" & """" & _
                     ")"

                cmm = New OdbcCommand(instruccion, cn)
                cmm.Parameters.AddWithValue("fecha", fe_insert)
                cmm.Parameters.AddWithValue("hora", ho_insert)
                cmm.Parameters.AddWithValue("sucursal", suc_insert)
                cmm.Parameters.AddWithValue("comentario", comentario.Text)
                cmm.Parameters.AddWithValue("cantidad", Me.cantidad.Value)
                cmm.ExecuteNonQuery
            End Using
            Me.Close()
            caja_fuerte_entradas.caja.Focus()
            MessageBox.Show("El Efectivo fue Ingresado" & vbNewLine & "al Sistema.", "PelbeTia", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("La Cantidad no Puede ser Menor o Igual que Cero(0)", "PelbeTia", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub comentario_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles comentario.GotFocus
        ' Selecting from the start on focus lets typing overwrite the default comment.
        comentario.SelectionStart = 0
        comentario.SelectionLength = 200
    End Sub

    Private Sub cancelar_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancelar.Click
        Me.Close()
        caja_fuerte_entradas.caja.Focus()
    End Sub
End Class
