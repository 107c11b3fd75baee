' SCRATCH (not committed): the Principal wiring the inv report asks the lead for.
Partial Public Class Principal
    Private Sub inv_departamentos_Click(ByVal sender As Object, ByVal e As EventArgs) Handles departamentos.Click
        My.Forms.departamentos.ShowDialog()
    End Sub
    Private Sub inv_impuesto_Click(ByVal sender As Object, ByVal e As EventArgs) Handles impuesto.Click
        My.Forms.impuesto_2.ShowDialog()
    End Sub
    Private Sub inv_inv_importar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles inv_importar.Click
        My.Forms.inv_inicial.ShowDialog()
    End Sub
    Private Sub inv_ajustar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ajustar.Click
        My.Forms.orden_venta.ShowDialog()
    End Sub
    Private Sub inv_almacenes_Click(ByVal sender As Object, ByVal e As EventArgs) Handles almacenes.Click
        My.Forms.sucursal1.ShowDialog()
    End Sub
    Private Sub inv_b_producto_Click(ByVal sender As Object, ByVal e As EventArgs) Handles b_producto.Click
        My.Forms.inv_buscar.ShowDialog()
    End Sub
    Private Sub inv_cli_modificar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cli_modificar.Click
        If cliGrid.CurrentRow IsNot Nothing Then My.Forms.clie_modificar.ShowDialog()
    End Sub
    Private Sub inv_Button19_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button19.Click
        My.Forms.ap_entrada.ShowDialog()
    End Sub
    Private Sub inv_Button7_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button7.Click
        My.Forms.ofertas.ShowDialog()
    End Sub
    Private Sub inv_Button8_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button8.Click
        My.Forms.ventas_cajero_g.Show()
    End Sub
    Private Sub inv_Button9_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button9.Click
        My.Forms.ventas_departamento_g.Show()
    End Sub
    Private Sub inv_Button10_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button10.Click
        My.Forms.ventas_periodo_g.Show()
    End Sub
End Class
