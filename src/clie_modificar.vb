' Edit form for the client row selected in Principal.cliGrid. Load copies that row's cells into
' the fields. OK checks the new credit limit against the amount owed and updates the Tclientes row
' found by its old name. It then reloads the whole table into the grid. Both handlers read the
' grid's current row, so the values there when OK is pressed drive the check and the update.
Imports System.Data.Odbc
Public Class clie_modificar


    Private Sub cerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancelar.Click
        Principal.bcliente.Focus()
        Me.Close()
    End Sub

    Private Sub ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click
        Dim clie As OdbcCommand
        Dim data As OdbcDataReader
        Dim DT As DataTable
        Dim modificar As OdbcCommand

        If (Not Principal.cliGrid.CurrentRow Is Nothing) Then
            Using cn2 As OdbcConnection = BaseDatos.conexion()
                ' The new limit must cover what is owed, the old limit Cells(4) less the available
                ' Cells(5); a limit equal to it leaves nothing available.
                If maximo.Value >= Principal.cliGrid.CurrentRow.Cells(4).Value - Principal.cliGrid.CurrentRow.Cells(5).Value Then
                    Dim saldonuevo As Object
                    ' The available amount is the new limit less what is owed: old limit 5000 with
                    ' 3000 available owes 2000, so a new limit of 8000 leaves 6000 available.
                    saldonuevo = maximo.Value - (Principal.cliGrid.CurrentRow.Cells(4).Value - Principal.cliGrid.CurrentRow.Cells(5).Value)
                    ' ODBC binds the ? markers by position, not by parameter name, so the
                    ' AddWithValue calls below must stay in this column order.
                    modificar = New OdbcCommand("update Tclientes set ciudad=?,nombre_cliente=?,domicilio=?,rfc=?,telefono=?,maximo_credito=?,disponible=? where nombre_cliente=?", cn2)
                    modificar.Parameters.AddWithValue("ciudad", ciudad.Text)
                    modificar.Parameters.AddWithValue("nombre_cliente", nombre.Text)
                    modificar.Parameters.AddWithValue("domicilio", domicilio.Text)
                    modificar.Parameters.AddWithValue("rfc", rfc.Text)
                    modificar.Parameters.AddWithValue("telefono", telefono.Text)
                    modificar.Parameters.AddWithValue("maximo_credito", Val(maximo.Value))
                    modificar.Parameters.AddWithValue("disponible", Val(saldonuevo))
                    ' The row is found by the name from the grid, since nombre.Text may hold a
                    ' changed name.
                    modificar.Parameters.AddWithValue("nombre_anterior", Principal.cliGrid.CurrentRow.Cells(0).Value)
                    modificar.ExecuteNonQuery()

                    clie = New OdbcCommand("select *from Tclientes", cn2)
                    data = clie.ExecuteReader
                    DT = New DataTable
                    DT.Load(data)
                    Principal.cliGrid.DataSource = DT
                    ' Shows both money columns with thousands separators and two decimals, so
                    ' 12345.5 appears as 12,345.50.
                    Principal.cliGrid.Columns(5).DefaultCellStyle.Format = "#,##0.00"
                    Principal.cliGrid.Columns(4).DefaultCellStyle.Format = "#,##0.00"
                Else
                    maximo.Focus()
                    MessageBox.Show("El maximo de credito no puede ser menor al saldo adeudado de la cuenta " & (Principal.cliGrid.CurrentRow.Cells(4).Value - Principal.cliGrid.CurrentRow.Cells(5).Value).ToString, "Priberel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' Leaves the form open with focus on the limit so it can be corrected, and the
                    ' Using block still disposes the connection.
                    Exit Sub
                End If
            End Using
        End If
        Me.Close()
        Principal.bcliente.Focus()
        MessageBox.Show("Cliente modificado satisfactoriamente", "Priberel", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub clie_modificar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Cells(5), the available amount, is not loaded, because OK derives it from the limit and
        ' the amount owed.
        nombre.Text = Principal.cliGrid.CurrentRow.Cells(0).Value
        domicilio.Text = Principal.cliGrid.CurrentRow.Cells(1).Value
        rfc.Text = Principal.cliGrid.CurrentRow.Cells(2).Value
        telefono.Text = Principal.cliGrid.CurrentRow.Cells(3).Value
        maximo.Value = Principal.cliGrid.CurrentRow.Cells(4).Value
        ciudad.Text = Principal.cliGrid.CurrentRow.Cells(6).Value

    End Sub
End Class
