Imports System.Data.Odbc

''' <summary>
''' The products of one branch (alm_id) of the company: Enter in txt_buscar_producto opens inv_buscar,
''' which adjusts the chosen product of this branch and refreshes Grid and the stock labels.
''' </summary>
Public Class sucursal1

    Private Sub sucursal1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ODBC binds ? markers by position, so parameter names are ignored and values bind in the
        ' order they are added. Here the only value is the company id.
        Using cn As OdbcConnection = BaseDatos.conexion(), cmd As New OdbcCommand("SELECT DISTINCT alm_id FROM tb_producto WHERE id_empresa=? ORDER BY alm_id", cn)
            cmd.Parameters.AddWithValue("?", "" & Principal.id_empresa)
            Dim tabla As New DataTable
            tabla.Load(cmd.ExecuteReader)
            For Each fila As DataRow In tabla.Rows
                cmb_sucursal1.Items.Add("" & fila(0))
            Next
        End Using
        cmb_buscar.SelectedIndex = 0
        ' Setting the index fires cmb_sucursal1_SelectedIndexChanged, which fills Grid with the
        ' first branch's products. With no branches the grid stays empty.
        If cmb_sucursal1.Items.Count > 0 Then cmb_sucursal1.SelectedIndex = 0
    End Sub

    Private Sub cmb_sucursal1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_sucursal1.SelectedIndexChanged
        Using cn As OdbcConnection = BaseDatos.conexion(), cmd As New OdbcCommand("SELECT * FROM tb_producto where alm_id=? and id_empresa=?;", cn)
            ' The order must match the query: the branch text comes first, then the company id,
            ' both sent as strings.
            cmd.Parameters.AddWithValue("?", cmb_sucursal1.Text)
            cmd.Parameters.AddWithValue("?", "" & Principal.id_empresa)
            Dim tabla As New DataTable
            tabla.Load(cmd.ExecuteReader)
            Grid.DataSource = tabla
        End Using
    End Sub

    Private Sub txt_buscar_producto_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_buscar_producto.KeyDown
        ' Only Enter opens inv_buscar. The typed text is not passed from here, and Grid is not
        ' reloaded when the dialog closes.
        If e.KeyCode = Keys.Enter Then inv_buscar.ShowDialog()
    End Sub
End Class
