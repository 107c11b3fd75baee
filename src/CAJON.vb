''' <summary>
''' Clicking the button force-ends any running CajonMonetario_7a8.exe and then starts it again,
''' without waiting, from the Compartido share on the configured ServidorCajon server, passing this
''' computer's name and the trimmed login text; a FileNotFoundException from this is silently
''' ignored.
''' </summary>
Public Class CAJON

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        AbrirCajon()
    End Sub

    Private Sub AbrirCajon()
        Try
            Dim comando As String = "\\" & My.Settings.ServidorCajon & "\Compartido\CajonMonetario_7a8.exe " & My.Computer.Name & " " & Trim(Login.LabelLogin.Text)
            Shell("TaskKill /F /IM CajonMonetario_7a8.exe ", AppWinStyle.Hide, False, -1)
            Shell(comando, AppWinStyle.Hide, False, -1)

        Catch t As IO.FileNotFoundException
        End Try

    End Sub
End Class
