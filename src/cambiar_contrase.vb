Imports System.Data.Odbc
Public Class cambiar_contrase

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Login.txtPassword.Focus()
        Me.Close()
    End Sub

    Private Sub CANCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CANCEL.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks the old password against the stored CODHEAD for the current login, and only on a
    ''' match writes the new one.
    ''' </summary>
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click

        Using conn As OdbcConnection = BaseDatos.conexion()

            Dim vl_login As String = Trim(Login.LabelLogin.Text).ToUpper
            ' ODBC binds "?" placeholders by position, so parameters must be added in query order;
            ' their names are ignored.
            Dim corre As OdbcCommand = New OdbcCommand("SELECT CODHEAD from BASN WHERE rtrim(habal)=?", conn)
            corre.Parameters.AddWithValue("@habal", vl_login)
            Dim lalee As OdbcDataReader = corre.ExecuteReader
            Dim dt As New DataTable
            dt.Load(lalee)
            ' The stored value is trimmed to drop padding, but the typed text is not. No matching
            ' row counts as a mismatch, and with duplicates only the first row is checked.
            If dt.Rows.Count > 0 AndAlso vieja.Text = Trim(dt.Rows(0).Item(0).ToString) Then
                Dim comando As OdbcCommand = New OdbcCommand("UPDATE BASN set CODHEAD = ? WHERE rtrim(HABAL)=?", conn)
                comando.Parameters.AddWithValue("@codhead", nueva.Text)
                comando.Parameters.AddWithValue("@habal", vl_login)
                comando.ExecuteNonQuery()

                ' Copies the new password into the login form so it matches the stored value.
                Login.txtPassword.Text = nueva.Text
                Me.Close()
                MessageBox.Show("La clave ha cambiado.", "Exito", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Else
                ' Clears and refocuses the old-password box for another try.
                vieja.Text = ""
                vieja.Focus()
                MessageBox.Show("La clave anterior no coincide", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        End Using
    End Sub

    Private Sub cambiar_contrase_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
