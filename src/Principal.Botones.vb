Imports System.Data.Odbc

Partial Public Class Principal
    Inherits System.Windows.Forms.Form

    ''' <summary>The user / company id of the session, which inv_buscar filters the products by.</summary>
    Public Shared ReadOnly Property id_empresa As String
        Get
            Return ModGlobal.Usuario
        End Get
    End Property

    ' The buttons of the till and of the inventory do what their keys do on the same page (Principal_KeyUp).
    Private Sub cancelar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cancelar.Click
        Principal_KeyUp(sender, New KeyEventArgs(Keys.F11))
    End Sub

    Private Sub borrar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles borrar.Click
        Principal_KeyUp(sender, New KeyEventArgs(Keys.Delete))
    End Sub

    Private Sub a_inventario_Click(ByVal sender As Object, ByVal e As EventArgs) Handles a_inventario.Click
        Principal_KeyUp(sender, New KeyEventArgs(Keys.F6))
    End Sub

    Private Sub m_inventario_Click(ByVal sender As Object, ByVal e As EventArgs) Handles m_inventario.Click
        Principal_KeyUp(sender, New KeyEventArgs(Keys.F7))
    End Sub

    Private Sub e_inventario_Click(ByVal sender As Object, ByVal e As EventArgs) Handles e_inventario.Click
        Principal_KeyUp(sender, New KeyEventArgs(Keys.F8))
    End Sub

    ''' <summary>The page shown takes the focus in its entry box, as F1–F4 do; the clients page lists the clients.</summary>
    Private Sub FICHAS_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles FICHAS.SelectedIndexChanged
        Select Case FICHAS.SelectedIndex
            Case 0
                clav.Focus()
            Case 1
                bproducto.Focus()
            Case 3
                bcliente_TextChanged(sender, e)
                bcliente.Focus()
        End Select
    End Sub

    ''' <summary>Clients whose name holds the text typed, into the catalogue.</summary>
    Private Sub bcliente_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles bcliente.TextChanged
        Using cn As OdbcConnection = BaseDatos.conexion()
            Dim cmd As New OdbcCommand("SELECT * FROM Tclientes WHERE nombre_cliente LIKE ? ORDER BY nombre_cliente", cn)
            cmd.Parameters.AddWithValue("?", "%" & bcliente.Text & "%")
            Dim dt As New DataTable
            dt.Load(cmd.ExecuteReader())
            cliGrid.DataSource = dt
            TCLIENTES.Text = "Clientes: " & dt.Rows.Count
        End Using
    End Sub

    Private Sub mas_vendidos_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mas_vendidos.Click
        Estadistica(inv_mas_vendidos, fecha1, fecha2, "Cantidad DESC")
    End Sub

    Private Sub Button6_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button6.Click
        Estadistica(inv_mas_productivos, fecha111, fecha222, "Importe DESC")
    End Sub

    Private Sub Button4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button4.Click
        Estadistica(inv_menos_vendidos, FECHA11, FECHA22, "Cantidad ASC")
    End Sub

    ''' <summary>The products the till sold (TICKET_CONCEPTOS) between two dates, by code, in the order given.</summary>
    Private Sub Estadistica(ByVal grid As DataGridView, ByVal desde As DateTimePicker, ByVal hasta As DateTimePicker, ByVal orden As String)
        Using cn As OdbcConnection = BaseDatos.conexion()
            Dim cmd As New OdbcCommand("SELECT TICKET_CV AS Clave, TICKET_DESCRIPCION AS Descripcion, SUM(TICKET_CANTIDAD) AS Cantidad, SUM(TICKET_TOTAL) AS Importe " &
                                       "FROM TICKET_CONCEPTOS WHERE TICKET_FECHA BETWEEN ? AND ? GROUP BY TICKET_CV, TICKET_DESCRIPCION ORDER BY " & orden, cn)
            cmd.Parameters.AddWithValue("?", desde.Value.ToString("yyyy-MM-dd"))
            cmd.Parameters.AddWithValue("?", hasta.Value.ToString("yyyy-MM-dd"))
            Dim dt As New DataTable
            dt.Load(cmd.ExecuteReader())
            grid.DataSource = dt
        End Using
    End Sub

    ' The buttons named after a dialog of the program open it.
    Private Sub Button34_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button34.Click
        cajero_agregar.ShowDialog()
    End Sub

    Private Sub ok_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ok.Click
        Respaldar_base.ShowDialog()
    End Sub
    Private Sub corte_Click(ByVal sender As Object, ByVal e As EventArgs) Handles corte.Click
        corte_caja.ShowDialog()
    End Sub

    Private Sub e_efectivo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles e_efectivo.Click
        efectivo_ing.ShowDialog()
    End Sub

    Private Sub s_efectivo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles s_efectivo.Click
        efectivo_salida.ShowDialog()
    End Sub

    Private Sub cancelar_ticket_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cancelar_ticket.Click
        reimprimir.ShowDialog()
    End Sub

    ' The till's screens that open the rest of its dialogs: the sale being charged (cobrar), the
    ' dollar rate (dolares), pending notes (ticket_abiertos), extra items (varios), the customer
    ' (clie_caja), production (producto_temporal) and credit payments (ticket_pendiente); then the
    ' day's opening cash (cambio_caja) and the drawer (CAJON).
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        My.Forms.General.Show()
    End Sub

    Private Sub Button52_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button52.Click
        currency.Show()
    End Sub

    Private Sub Button40_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button40.Click
        My.Forms.inventario.Show()
    End Sub

    Private Sub Button12_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button12.Click
        titulos.Show()
    End Sub

    Private Sub Button13_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button13.Click
        caja.Show()
    End Sub

    Private Sub Button14_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button14.Click
        registro_produccion.Show()
    End Sub

    Private Sub abonos_Click(ByVal sender As Object, ByVal e As EventArgs) Handles abonos.Click
        frmTicketAbono.Show()
    End Sub

    Private Sub fondo_caja_Click(ByVal sender As Object, ByVal e As EventArgs) Handles fondo_caja.Click
        cambio_caja.ShowDialog()
    End Sub

    Private Sub abrir_cajon_Click(ByVal sender As Object, ByVal e As EventArgs) Handles abrir_cajon.Click
        My.Forms.CAJON.ShowDialog()
    End Sub
    ' Inventory, clients and sales: each button opens the screen of its name.
    Private Sub departamentos_Click(ByVal sender As Object, ByVal e As EventArgs) Handles departamentos.Click
        My.Forms.departamentos.Show()
    End Sub

    Private Sub impuesto_Click(ByVal sender As Object, ByVal e As EventArgs) Handles impuesto.Click
        impuesto_2.Show()
    End Sub

    Private Sub ajustar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ajustar.Click
        orden_venta.Show()
    End Sub

    Private Sub almacenes_Click(ByVal sender As Object, ByVal e As EventArgs) Handles almacenes.Click
        sucursal1.Show()
    End Sub

    Private Sub b_producto_Click(ByVal sender As Object, ByVal e As EventArgs) Handles b_producto.Click
        inv_buscar.ShowDialog()
    End Sub

    Private Sub inv_importar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles inv_importar.Click
        inv_inicial.Show()
    End Sub

    Private Sub precios_Click(ByVal sender As Object, ByVal e As EventArgs) Handles precios.Click
        ofertas.ShowDialog()
    End Sub

    ''' <summary>Imports clients (ap_entrada); the clients page then lists them.</summary>
    Private Sub Button19_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button19.Click
        ap_entrada.ShowDialog()
        bcliente_TextChanged(sender, e)
    End Sub

    Private Sub cli_modificar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cli_modificar.Click
        If cliGrid.CurrentRow IsNot Nothing Then clie_modificar.ShowDialog()
    End Sub

    ''' <summary>Invoices the client chosen in the catalogue: facturar bills the client whose number is in nota.</summary>
    Private Sub cli_facturar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cli_facturar.Click
        If cliGrid.CurrentRow Is Nothing Then Return
        Using f As New facturar
            f.nota.Text = cliGrid.CurrentRow.Cells("id_cliente").Value.ToString
            f.ShowDialog()
        End Using
    End Sub

    Private Sub Button39_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button39.Click
        ventas_departamento_g.Show()
    End Sub

    Private Sub graf_periodo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles graf_periodo.Click
        ventas_periodo_g.Show()
    End Sub

    Private Sub Button50_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button50.Click
        ventas_cajero_g.Show()
    End Sub
    ' The ticket settings page: invoice data, invoice folios and the lot comment (comentarioss).
    Private Sub Button23_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button23.Click
        config_factura.ShowDialog()
    End Sub

    Private Sub Button16_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button16.Click
        folios.ShowDialog()
    End Sub

    Private Sub Button27_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button27.Click
        TimbradoLote.Show()
    End Sub
End Class
