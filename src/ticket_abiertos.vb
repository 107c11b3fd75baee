' Lists the current user's pending notes (ventadetalle rows with estatus 'PENDIENTE') and loads
' the chosen one into the inventario form. Load fills the grid, and buscar_TextChanged refills it
' while the user types a note-number prefix. Double-click or ok takes the note id from the current
' row's first cell and runs two queries on one connection from Conexion. The results go into
' inventario's grid, total, change and payment labels, then the form closes and focus returns to
' inventario.txt_producto.
Imports System.Data.Odbc

Public Class ticket_abiertos

    Private Sub cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancelar.Click
        Me.Close()
        inventario.txt_producto.Focus()
    End Sub
    ''' <summary>
    ''' Disposed also refocuses, so closing the window any other way leaves focus where cancel
    ''' would.
    ''' </summary>
    Private Sub ticket_abiertos_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        inventario.txt_producto.Focus()
    End Sub
    Private Sub ticket_abiertos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Using conn As OdbcConnection = Conexion()
            ' GROUP BY idventad collapses a note's detail rows into one grid row. ODBC binds ?
            ' markers by position in the order parameters are added, so the "@idemp" name is not
            ' used for matching.
            Dim cmd As OdbcCommand = New OdbcCommand(" select idventad as Nota,fecha from ventadetalle where estatus='PENDIENTE' and idemp=? GROUP BY idventad;", conn)
            cmd.Parameters.AddWithValue("@idemp", usuario)
            Dim dr As OdbcDataReader = cmd.ExecuteReader()
            Dim dt = New DataTable
            dt.Load(dr)
            Grid.DataSource = dt
        End Using

    End Sub
    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        ' With no current row nothing is loaded, but the form still closes below.
        If Grid.CurrentRow Is Nothing Then
        Else
            Using conn As OdbcConnection = Conexion()
                Dim cmd As OdbcCommand = New OdbcCommand("select venta.estatus,pedidos.idpedido as Factura,razonSocial as Cliente,pedidos.fecha from pedidos inner join cliente on cliente.idcliente=pedidos.idcliente inner join venta on venta.idpedido=pedidos.idpedido where venta.idventa =? and venta.idemp=?;", conn)
                ' Cells(0) is the Nota column, which holds idventad, matched here against
                ' venta.idventa.
                cmd.Parameters.AddWithValue("@idventa", Grid.CurrentRow.Cells(0).Value)
                cmd.Parameters.AddWithValue("@idemp", usuario)
                Dim dr As OdbcDataReader = cmd.ExecuteReader()
                Dim dt = New DataTable
                dt.Load(dr)
                inventario.Grid.DataSource = dt
                ' SUM without GROUP BY returns a single aggregate row over all matching detail
                ' lines, which is why Rows(0) is read directly below.
                Dim cmd1 As OdbcCommand = New OdbcCommand("select pedidos.idpedido as Factura,forma_pago.nombre as fp,fechapago,sum(ventadetalle.cantidad*ventadetalle.precio) as TOTAL FROM ventadetalle inner join pedidos on pedidos.idpedido=ventadetalle.idpedido inner join forma_pago on forma_pago.idforma_pago=pedidos.idforma_pago inner join venta on venta.idventa=pedidos.idventa where ventadetalle.idventad =? and venta.idemp=?;", conn)
                cmd1.Parameters.AddWithValue("@idventad", Grid.CurrentRow.Cells(0).Value)
                cmd1.Parameters.AddWithValue("@idemp", usuario)
                Dim dr1 As OdbcDataReader = cmd1.ExecuteReader()
                Dim dt1 = New DataTable
                dt1.Load(dr1)
                ' The trimmed inventario.Moneda text is prefixed to the number mask. For example,
                ' Moneda "$ " and a total of 1234.5 give "$1,234.50".
                inventario.Grid_cantidad.Text = Format(dt1.Rows(0)("TOTAL"), Trim(inventario.Moneda.Text) & "##,##0.00")
                ' The change label starts out showing the full total.
                inventario.lblcambio.Text = "CAMBIO: " & Format(dt1.Rows(0)("TOTAL"), Trim(inventario.Moneda.Text) & "##,##0.00")
                inventario.lbl_forma_pago.Text = dt1.Rows(0)("fp").ToString
                ' The note id is stored as the active invoice through implicit conversion of the
                ' cell value to text.
                inventario.facturaactiva.Text = Grid.CurrentRow.Cells(0).Value
            End Using
        End If
        Me.Close()
        inventario.txt_producto.Focus()
    End Sub

    Private Sub ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click
        ' This path guards on RowCount rather than CurrentRow, then loads the same data as a
        ' double-click.
        If Grid.RowCount > 0 Then
            Using conn As OdbcConnection = Conexion()
                Dim cmd As OdbcCommand = New OdbcCommand("select venta.estatus,pedidos.idpedido as Factura,razonSocial as Cliente,pedidos.fecha from pedidos inner join cliente on cliente.idcliente=pedidos.idcliente inner join venta on venta.idpedido=pedidos.idpedido where venta.idventa =? and venta.idemp=?;", conn)
                cmd.Parameters.AddWithValue("@idventa", Grid.CurrentRow.Cells(0).Value)
                cmd.Parameters.AddWithValue("@idemp", usuario)
                Dim dr As OdbcDataReader = cmd.ExecuteReader()
                Dim dt = New DataTable
                dt.Load(dr)
                inventario.Grid.DataSource = dt
                Dim cmd1 As OdbcCommand = New OdbcCommand("select pedidos.idpedido as Factura,forma_pago.nombre as fp,fechapago,sum(ventadetalle.cantidad*ventadetalle.precio) as TOTAL FROM ventadetalle inner join pedidos on pedidos.idpedido=ventadetalle.idpedido inner join forma_pago on forma_pago.idforma_pago=pedidos.idforma_pago inner join venta on venta.idventa=pedidos.idventa where ventadetalle.idventad =? and venta.idemp=?;", conn)
                cmd1.Parameters.AddWithValue("@idventad", Grid.CurrentRow.Cells(0).Value)
                cmd1.Parameters.AddWithValue("@idemp", usuario)
                Dim dr1 As OdbcDataReader = cmd1.ExecuteReader()
                Dim dt1 = New DataTable
                dt1.Load(dr1)
                inventario.Grid_cantidad.Text = Format(dt1.Rows(0)("TOTAL"), Trim(inventario.Moneda.Text) & "##,##0.00")
                inventario.lblcambio.Text = "CAMBIO: " & Format(dt1.Rows(0)("TOTAL"), Trim(inventario.Moneda.Text) & "##,##0.00")
                inventario.lbl_forma_pago.Text = dt1.Rows(0)("fp").ToString
                inventario.facturaactiva.Text = Grid.CurrentRow.Cells(0).Value
            End Using
        End If
        ' Focus is requested before Close here, the reverse of the double-click order.
        inventario.txt_producto.Focus()
        Me.Close()
    End Sub
  
    Private Sub buscar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buscar.TextChanged
        Using conn As OdbcConnection = Conexion()
            ' Upper-casing and the trailing % make a prefix match. For example, "12" matches notes
            ' 12, 120 and 1234, and an empty box matches every pending note.
            Dim texto As String = buscar.Text.ToUpper() & "%"

            ' Unlike the Load query, this one joins venta and filters on venta.idemp.
            Dim cmd As OdbcCommand = New OdbcCommand(" select idventad as Nota,ventadetalle.fecha from ventadetalle inner join venta on venta.idventa=ventadetalle.idventad where ventadetalle.estatus='PENDIENTE' and idventad like ? and venta.idemp=? GROUP BY idventad;", conn)
            cmd.Parameters.AddWithValue("@texto", texto)
            cmd.Parameters.AddWithValue("@idemp", usuario)
            Dim dr As OdbcDataReader = cmd.ExecuteReader()
            Dim dt = New DataTable
            dt.Load(dr)
            Grid.DataSource = dt
        End Using
    End Sub
End Class
