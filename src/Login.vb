Imports System.Data.Odbc

''' <summary>
''' Login of a cashier against BASN (HABAL = login, CODHEAD = password), the table cambiar_contrase
''' changes. On success LabelLogin holds the logged-in cashier, which cambiar_contrase and CAJON read,
''' ModGlobal.Usuario the cashier's number (codigo), and the dialog returns OK.
''' </summary>
Public Class Login

    Private Sub entrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles entrar.Click
        Using conn As OdbcConnection = BaseDatos.conexion()
            Dim cmd As New OdbcCommand("SELECT CODHEAD, codigo FROM BASN WHERE rtrim(HABAL)=?", conn)
            cmd.Parameters.AddWithValue("@habal", Trim(txtLogin.Text).ToUpper)
            Dim guardada As New DataTable
            guardada.Load(cmd.ExecuteReader())
            ' The password is compared as it was typed, case included, as cambiar_contrase compares it.
            If guardada.Rows.Count > 0 AndAlso txtPassword.Text = Trim(guardada.Rows(0)("CODHEAD").ToString) Then
                LabelLogin.Text = Trim(txtLogin.Text)
                ModGlobal.Usuario = guardada.Rows(0)("codigo").ToString
                Me.DialogResult = DialogResult.OK
            Else
                txtPassword.Text = ""
                txtPassword.Focus()
                MessageBox.Show("Usuario o clave incorrectos", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Using
    End Sub

    Private Sub cambiar_LinkClicked(ByVal sender As System.Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles cambiar.LinkClicked
        LabelLogin.Text = Trim(txtLogin.Text)
        cambiar_contrase.ShowDialog()
    End Sub
End Class
