Public Class Respaldar_base
    Private Sub cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancelar.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim dr As DialogResult
        dr = rutab.ShowDialog()
        If dr = Windows.Forms.DialogResult.OK Then
            rutad.Text = Me.rutab.SelectedPath
            Dim ubicar = rutab.RootFolder
        End If

    End Sub

    Private Sub ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click
        Dim ubicar As String
        ubicar = Application.StartupPath + "\base.mdb"

        ' rutad is disabled, so only the folder dialog fills it; empty text means no folder was
        ' chosen.
        If Len(rutad.Text) > 0 Then
            ' Overwrite is True, so an earlier base.mdb in that folder is replaced instead of
            ' raising an error.
            System.IO.File.Copy(ubicar, rutad.Text & "\base.mdb", True)
            Dim resp As DialogResult
            resp = MessageBox.Show("La base de datos se respaldo con exito", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Else
            Dim valida As DialogResult
            valida = MessageBox.Show("No eligio una carpeta de destino", "Información", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

End Class
