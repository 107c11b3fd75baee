Imports System.Data.Odbc

''' <summary>
''' The products of the order (unit, list, code, quantity, cost) with their value and count;
''' Ajustar opens inv_ajustar on the chosen row, which records the adjustment and refreshes this form.
''' </summary>
Public Class orden_venta

    Private Sub orden_venta_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cargar()
    End Sub

    Private Sub cargar()
        Using cn As OdbcConnection = BaseDatos.conexion()
            Dim tabla As New DataTable
            ' Quantity and cost are those of the product's last adjustment (POSCR_TRANSACTION_XCR), if any.
            tabla.Load(New OdbcCommand("SELECT p.tran_unidad, p.tran_lista, p.tran_prod_codigo, coalesce(x.TRAN_UNITARIO, p.tran_cantidad) AS tran_cantidad, coalesce(x.TRAN_VALOR, p.tran_valor) AS tran_valor " &
                                       "FROM pos_transaction_XY p LEFT JOIN POSCR_TRANSACTION_XCR x ON x.TRAN_ID = (SELECT max(TRAN_ID) FROM POSCR_TRANSACTION_XCR WHERE TRAN_PROD_CODIGO = p.tran_prod_codigo)", cn).ExecuteReader)
            productos.DataSource = tabla
            Dim totales As New DataTable
            totales.Load(New OdbcCommand("SELECT sum(tran_valor), count(*) FROM pos_transaction_XY", cn).ExecuteReader)
            valor.Text = "Valor: $ " & Format(Val("" & totales.Rows(0)(0)), "#,###,###.#0")
            existencias.Text = "Existencias: " & Format(totales.Rows(0)(1), "###,###,##0")
        End Using
    End Sub

    Private Sub ajustar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ajustar.Click
        If productos.CurrentRow Is Nothing Then Exit Sub
        inv_ajustar.ShowDialog()
        ' The list and totals are read again, after Cancelar too.
        cargar()
    End Sub
End Class
