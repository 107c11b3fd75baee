' A client picker for caja.cliente. On load it fills Grid with every row of clientes ordered by
' nombre, and each edit of ncliente reloads Grid with only the names containing the typed text. A
' choice made by double-click, content click, ok or Enter in ncliente is written to
' caja.cliente.cliente, and the dialog closes. Up and Down in ncliente move Grid's current row, so
' a client can be chosen without leaving the search box.
Imports System.Data.Odbc
Public Class clie_caja

    Private Sub cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancelar.Click
        Me.Close()
        ' Cancelling leaves the chosen client unchanged and returns focus to the codigo field.
        caja.cliente.codigo.Focus()
    End Sub

    Private Sub clie_caja_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Using conn As OdbcConnection = BaseDatos.conexion()
            Dim comm As New OdbcCommand("select * from clientes order by nombre", conn)
            Dim data As OdbcDataReader = comm.ExecuteReader()
            Dim dt As New DataTable
            ' The reader is loaded fully into the DataTable before the Using block closes the
            ' connection, so Grid keeps its rows afterwards.
            dt.Load(data)
            Grid.DataSource = dt
        End Using

        caja.cliente.codigo.Focus()
    End Sub

    Private Sub Grid_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellDoubleClick
        If Grid.RowCount > 0 Then
            ' Only the trimmed first column is copied; on an empty grid nothing is copied but the
            ' dialog still closes.
            caja.cliente.cliente.Text = Trim(Grid.CurrentRow.Cells(0).Value)
        End If
        Me.Close()
    End Sub

    Private Sub Grid_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellContentClick
        If Grid.RowCount > 0 Then
            caja.cliente.cliente.Text = Trim(Grid.CurrentRow.Cells(0).Value)
        End If
        Me.Close()
    End Sub

    Private Sub ok_Click(sender As System.Object, e As System.EventArgs) Handles ok.Click
        If Grid.RowCount > 0 Then
            caja.cliente.cliente.Text = Trim(Grid.CurrentRow.Cells(0).Value)
        End If
        Me.Close()
    End Sub

    Private Sub ncliente_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ncliente.KeyUp
        If e.KeyCode = Keys.Enter Then
            If Grid.CurrentCell IsNot Nothing Then
                ' Enter copies the current cell untrimmed, which is the first column once an arrow
                ' key has moved the selection.
                caja.cliente.cliente.Text = Grid.CurrentCell.Value
            End If
            Me.Close()
        End If
        If e.KeyCode = Keys.Up Then

            ' Example: at row index 0, 0 - 1 = -1 fails the test, so it beeps.
            If Grid.CurrentRow IsNot Nothing AndAlso Val(Grid.CurrentRow.Index - 1) >= 0 Then
                Grid.ClearSelection()
                Grid.CurrentCell = Grid.Rows.Item(Val(Grid.CurrentRow.Index - 1)).Cells(0)

                Grid.Refresh()

            Else
                Beep()
            End If

        End If
        If e.KeyCode = Keys.Down Then
            ' Example: with 5 rows at index 4, 4 + 1 = 5 is not below 5, so it beeps.
            If Grid.CurrentRow IsNot Nothing AndAlso Val(Grid.CurrentRow.Index + 1) < Grid.RowCount Then
                Grid.ClearSelection()
                Grid.CurrentCell = Grid.Rows.Item(Val(Grid.CurrentRow.Index + 1)).Cells(0)

                Grid.Refresh()

            Else
                Beep()
            End If

        End If
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim dialg As System.Windows.Forms.DialogResult
        dialg = cliente_add.ShowDialog
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        caja.cliente.cliente.Text = "Sin nombre"
        Me.Close()
    End Sub

    Private Sub ncliente_TextChanged(sender As System.Object, e As System.EventArgs) Handles ncliente.TextChanged
        Using conn As OdbcConnection = BaseDatos.conexion()
            Dim comm As New OdbcCommand("select * from clientes where ( " + " nombre like ?  ) order by nombre", conn)
            ' ODBC binds this value to the ? by position; with the text uppercased and wrapped in
            ' %, "ana" matches any nombre containing ANA.
            comm.Parameters.AddWithValue("@nombre", "%" + ncliente.Text.ToUpper + "%")
            Dim data As OdbcDataReader = comm.ExecuteReader()
            Dim dt As New DataTable
            dt.Load(data)
            Grid.DataSource = dt
        End Using
    End Sub

End Class
