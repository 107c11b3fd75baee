Imports System.Data.Odbc

''' <summary>The dollar rates by day (TABLA_MONEDAS): TIPO DE CAMBIO opens dolares to store today's.</summary>
Public Class currency
    Inherits Form

    Friend WithEvents tasas As DataGridView
    Friend WithEvents nuevo As Button

    Public Sub New()
        ' The grid is only for viewing: it cannot be edited and shows no blank new-row line.
        tasas = New DataGridView With {.Location = New Point(12, 12), .Size = New Size(300, 160), .ReadOnly = True, .AllowUserToAddRows = False}
        nuevo = New Button With {.Location = New Point(172, 180), .Size = New Size(140, 28), .Text = "TIPO DE CAMBIO"}
        Controls.AddRange({tasas, nuevo})
        ClientSize = New Size(324, 220)
        Text = "Dólares"
    End Sub

    ''' <summary>
    ''' Runs on Activated as well as Load, so the list is re-read whenever the form regains focus,
    ''' such as after the dolares dialog closes.
    ''' </summary>
    Private Sub Cargar(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load, MyBase.Activated
        ' Only MONEDA='USA' rows are read, newest FECHA first, so the latest rate is the top row.
        Using cn As OdbcConnection = BaseDatos.conexion(), da As New OdbcDataAdapter("SELECT FECHA, cambio FROM TABLA_MONEDAS WHERE MONEDA='USA' ORDER BY FECHA DESC", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            ' Each run binds a fresh table in place of the old one.
            tasas.DataSource = dt
        End Using
    End Sub

    Private Sub nuevo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles nuevo.Click
        Using f As New dolares
            f.ShowDialog()
        End Using
    End Sub
End Class
