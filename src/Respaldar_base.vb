Public Class Respaldar_base
    Private Sub cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancelar.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim dr As DialogResult
        dr = rutab.ShowDialog()
        If dr = Windows.Forms.DialogResult.OK Then
            rutad.Text = Me.rutab.SelectedPath
        End If

    End Sub

    Private Sub ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click
        ' The program's database is the MariaDB one of My.Settings.CadenaConexion (not a base.mdb
        ' file): mariadb-dump writes it as base.sql into the chosen folder.
        Dim cadena As New Odbc.OdbcConnectionStringBuilder(My.Settings.CadenaConexion)

        ' rutad is disabled, so only the folder dialog fills it; empty text means no folder was
        ' chosen.
        If Len(rutad.Text) > 0 Then
            ' An earlier base.sql in that folder is replaced instead of raising an error. A dump
            ' that fails (a folder it cannot write, no database) is reported and the form stays open.
            Try
                Dim volcado As Process = Process.Start(New ProcessStartInfo("mariadb-dump", String.Format("--host={0} --user={1} --password={2} --result-file=""{3}"" {4}", cadena("Server"), cadena("User"), cadena("Password"), IO.Path.Combine(rutad.Text, "base.sql"), cadena("Database"))) With {.UseShellExecute = False})
                volcado.WaitForExit()
                If volcado.ExitCode <> 0 Then Throw New IO.IOException("mariadb-dump: " & volcado.ExitCode)
            Catch ex As Exception
                MessageBox.Show("No se pudo respaldar la base de datos: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End Try
            MessageBox.Show("La base de datos se respaldo con exito", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Else
            MessageBox.Show("No eligio una carpeta de destino", "Información", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

End Class
