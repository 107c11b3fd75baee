' Adjusts the stock of the product selected in orden_venta's grid. The user enters a signed
' quantity change and, for increases, a unit cost. Confirming blends that cost into a weighted
' average, writes a cost record and a movement record, then reloads orden_venta's grid and totals.
' Load and confirm both read orden_venta's current row, so that row must not change while this
' form is open.
Imports System.Data.Odbc
Public Class inv_ajustar

    Private Sub cancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cancelar.Click
        Me.Close()
        orden_venta.descripcion.Focus()
    End Sub

    Private Sub ok_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ok.Click
        Dim hoy = Date.Today
        Dim strhoy = hoy.ToString("yyyy-MM-dd")
        Using conn = conexion()

            ' New quantity is the signed change plus the row's current quantity in column 3.
            Dim totalCantidad = cantidad.Value + orden_venta.productos.CurrentRow.Cells(3).Value
            Dim saldoTotal
            ' Weighted average cost rounded to 4 decimals: 10 units at 5.00 plus 5 at 8.00 gives
            ' (50 + 40) / 15 = 6.0. Because costo starts at the row's cost and is hidden for
            ' decreases, a decrease normally keeps the average: 10 at 5 minus 4 gives (50 − 20) /
            ' 6 = 5. A zero total would divide by zero, so the entered cost is used instead.
            If totalCantidad <> 0 Then
                saldoTotal = Math.Round((((orden_venta.productos.CurrentRow.Cells(3).Value * orden_venta.productos.CurrentRow.Cells(4).Value) + (cantidad.Value * costo.Value)) / totalCantidad), 4)
            Else
                saldoTotal = costo.Value
            End If

            ' TRAN_UNITARIO holds the new total quantity and TRAN_VALOR the average cost. The
            ' reload query below shows the newest row per product, so this insert is what changes
            ' the grid's quantity and cost.
            Dim insertarCosto As New OdbcCommand("INSERT INTO POSCR_TRANSACTION_XCR (TRAN_VALOR,TRAN_UNITARIO,TRAN_CONTADOR,TRAN_PROD_CODIGO) VALUES (?,?,4,?)", conn)
            insertarCosto.Parameters.AddWithValue("@valor", saldoTotal)
            insertarCosto.Parameters.AddWithValue("@unitario", Val(totalCantidad))
            insertarCosto.Parameters.AddWithValue("@codigo", Trim(orden_venta.productos.CurrentRow.Cells(2).Value))
            insertarCosto.ExecuteNonQuery()
            Dim hora = DateTime.Now.ToLongTimeString()
            Dim tipoTrans
            ' A zero change is recorded as "ADJUST -".
            If cantidad.Value > 0 Then
                tipoTrans = "ADJUST +"
            Else
                tipoTrans = "ADJUST -"
            End If
            ' The movement log stores the signed change, not the new total. The date is yyyy-MM-dd
            ' text, and the time is in the local culture's long format.
            Dim insertar As New OdbcCommand("INSERT INTO POSCR_FECHAK_XCR (TRAN_DESCRIPCION, TRAN_FECHA, TRAN_NUMERO_DOCUMENT, TRAN_UNIDAD, TRAN_PROD_CODIGO, TRAN_LISTA, TRAN_CANTIDAD, TRAN_HORA, TRAN_TIPO) VALUES (?,?,?,?,?,?,?,?,?)", conn)
            insertar.Parameters.AddWithValue("@descripcion", Trim(comentario.Text))
            insertar.Parameters.AddWithValue("@fecha", strhoy)
            insertar.Parameters.AddWithValue("@documento", Trim(orden_venta.referencia.Text))
            insertar.Parameters.AddWithValue("@unidad", Trim(orden_venta.productos.CurrentRow.Cells(0).Value))
            insertar.Parameters.AddWithValue("@codigo", Trim(orden_venta.productos.CurrentRow.Cells(2).Value))
            insertar.Parameters.AddWithValue("@lista", Trim(orden_venta.productos.CurrentRow.Cells(1).Value))
            insertar.Parameters.AddWithValue("@cantidad", cantidad.Value)
            insertar.Parameters.AddWithValue("@hora", hora)
            insertar.Parameters.AddWithValue("@tipo", tipoTrans)
            insertar.ExecuteNonQuery()
            ' The products again, each with the quantity and cost of its last adjustment, as orden_venta lists them.
            Dim selecProductos As New OdbcCommand("SELECT p.tran_unidad, p.tran_lista, p.tran_prod_codigo, coalesce(x.TRAN_UNITARIO, p.tran_cantidad) AS tran_cantidad, coalesce(x.TRAN_VALOR, p.tran_valor) AS tran_valor " &
                                                 "FROM pos_transaction_XY p LEFT JOIN POSCR_TRANSACTION_XCR x ON x.TRAN_ID = (SELECT max(TRAN_ID) FROM POSCR_TRANSACTION_XCR WHERE TRAN_PROD_CODIGO = p.tran_prod_codigo)", conn)
            Dim lectorProductos As OdbcDataReader = selecProductos.ExecuteReader
            Dim tablaProductos As New DataTable
            tablaProductos.Load(lectorProductos)
            orden_venta.productos.DataSource = tablaProductos
            ' Totals are summed from pos_transaction_XY's own tran_valor and row count, not from
            ' the adjusted costs shown in the grid.
            Dim selecf As New OdbcCommand("SELECT (Select sum(transs.tran_valor) from pos_transaction_XY as transs)as valor,count(*) as resultadoventa from pos_transaction_XY", conn)
            Dim valorventas As OdbcDataReader = selecf.ExecuteReader
            Dim tablaValores As New DataTable
            tablaValores.Load(valorventas)
            orden_venta.valor.Text = "Valor: $ " & Format(tablaValores.Rows(0)(0), "#,###,###.#0")
            orden_venta.existencias.Text = "Existencias: " & Format(tablaValores.Rows(0)(1), "###,###,##0")
        End Using
        ' Focus goes back to orden_venta before the confirmation message appears.
        orden_venta.descripcion.Focus()
        Me.Close()
        MessageBox.Show("Transacción ajustada", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


    Private Sub inv_ajustar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' costo is prefilled with the row's cost, so leaving it unchanged keeps the average for
        ' increases too.
        cantidad.Value = 0
        descripcion.Text = orden_venta.productos.CurrentRow.Cells(2).Value
        costo.Value = orden_venta.productos.CurrentRow.Cells(4).Value
    End Sub

    Private Sub cantidad_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cantidad.ValueChanged
        ' Cost is entered only for increases. For zero or negative changes it stays hidden and
        ' keeps its value.
        If cantidad.Value > 0 Then
            costo.Visible = True
            Label3.Visible = True
        Else
            costo.Visible = False
            Label3.Visible = False
        End If
    End Sub
End Class
