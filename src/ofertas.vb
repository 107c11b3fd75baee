' Maintains the productos table through an ODBC connection from BaseDatos.conexion, with a grid
' that lists every product and a label that shows how many there are. Loading the form clears the
' input fields and fills the grid. Agregar inserts a product only when its trimmed code is not
' already stored. Eliminar deletes the product selected in the grid. After each insert or delete,
' the grid and the total are reloaded with a fresh SELECT on the same connection.
Imports System.Data.Odbc

Public Class ofertas

    Private Sub ofertas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        clave.Text = ""
        Descripcion.Text = ""
        precio.Value = 0
        apartir.Value = 0
        ' The Using block disposes the connection when the handler ends, even if a query throws.
        Using cnx As OdbcConnection = BaseDatos.conexion()

            Dim cmx2 As New OdbcCommand("SELECT * FROM productos", cnx)
            Dim dr2 As OdbcDataReader = cmx2.ExecuteReader()
            Dim dt As New DataTable()
            dt.Load(dr2)
            grid.DataSource = dt
            ' The first column stays bound but hidden; Eliminar still reads its value through the
            ' cells.
            grid.Columns(0).Visible = False
            ' count(*) always returns exactly one row, so the check below passes even on an empty
            ' table, and the label then reads "Presentaciones  :0".
            Dim cmx As New OdbcCommand("SELECT count(*) FROM productos", cnx)
            Dim dr As OdbcDataReader = cmx.ExecuteReader()
            Dim dtt As New DataTable()
            dtt.Load(dr)
            If dtt.Rows.Count > 0 Then
                eltotal.Text = "Presentaciones  :" & dtt.Rows(0)(0)
            End If

        End Using
    End Sub

    Private Sub Agregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Agregar.Click
        ' Only the code is required, and its length is measured before trimming, so a code of
        ' spaces alone passes. The description may be blank and the numbers may be zero.
        If (clave.Text.Length > 0) Then
            Using cnx As OdbcConnection = BaseDatos.conexion()
                Dim cmx As New OdbcCommand("select * from productos where clave=?", cnx)
                cmx.Parameters.AddWithValue("clave", Trim(clave.Text))
                Dim dr As OdbcDataReader = cmx.ExecuteReader()
                Dim dt As New DataTable()
                dt.Load(dr)
                ' The insert runs only when no row has this code; otherwise the duplicate message shows.
                If dt.Rows.Count = 0 Then
                    ' ODBC binds ? markers by position, so the parameters below must be added in
                    ' column order. Their names are not used for matching.
                    Dim cmx1 As New OdbcCommand("INSERT INTO productos(producto,contenido,precio,clave) VALUES (?,?,?,?)", cnx)
                    cmx1.Parameters.AddWithValue("producto", Trim(Descripcion.Text))
                    cmx1.Parameters.AddWithValue("contenido", apartir.Value)
                    cmx1.Parameters.AddWithValue("precio", precio.Value)
                    cmx1.Parameters.AddWithValue("clave", Trim(clave.Text))
                    ' The reader is loaded only to consume it, because an INSERT returns no rows.
                    Dim dr1 As OdbcDataReader = cmx1.ExecuteReader()
                    Dim dt1 As New DataTable()
                    dt1.Load(dr1)
                    MessageBox.Show("Captura Realizada con Exito", "SISTEMA", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    clave.Text = ""
                    Descripcion.Text = ""
                    apartir.Value = 0
                    precio.Value = 0
                    Dim cmx2 As New OdbcCommand("SELECT * FROM productos", cnx)
                    Dim dr2 As OdbcDataReader = cmx2.ExecuteReader()
                    Dim dt2 As New DataTable()
                    dt2.Load(dr2)
                    grid.DataSource = dt2
                    grid.Columns(0).Visible = False
                    ' After an insert the total is the reloaded row count. For example, five
                    ' products plus one gives "Presentaciones  :6".
                    eltotal.Text = "Presentaciones  :" & dt2.Rows.Count
                Else
                    MessageBox.Show("La clave Ya Existe", "SISTEMA", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    clave.Focus()
                End If
            End Using
        Else
            MessageBox.Show("Porfavor Complete todos los Datos..", "SISTEMA", MessageBoxButtons.OK, MessageBoxIcon.Information)
            clave.Focus()
        End If
    End Sub

    Private Sub Eliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Eliminar.Click
        If (grid.Rows.Count > 0) Then
            Using cnx As OdbcConnection = BaseDatos.conexion()
                Dim cmx As New OdbcCommand("DELETE from productos WHERE clave=?", cnx)
                ' The key comes from the current row's hidden first cell, trimmed to match how
                ' codes are stored.
                cmx.Parameters.AddWithValue("clave", Trim(grid.CurrentRow.Cells.Item(0).Value))
                Dim dr As OdbcDataReader = cmx.ExecuteReader()
                Dim dt As New DataTable()
                dt.Load(dr)
                Dim cmx2 As New OdbcCommand("SELECT * FROM productos", cnx)
                Dim dr2 As OdbcDataReader = cmx2.ExecuteReader()
                Dim dt2 As New DataTable()
                dt2.Load(dr2)
                grid.DataSource = dt2
                grid.Columns(0).Visible = False
                eltotal.Text = "Presentaciones  :" & dt2.Rows.Count
            End Using
            ' The confirmation appears only after the connection has been disposed.
            Dim a As DialogResult = MessageBox.Show("El registro ha sido Eliminado Correctamente ", "SISTEMA", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            clave.Focus()
        End If
    End Sub

    Private Sub clave_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clave.LostFocus
        Using cnx As OdbcConnection = BaseDatos.conexion()
            ' This uses the same trimmed-code lookup as Agregar, so a match here matches there
            ' too.
            Dim cmx As New OdbcCommand("select clave from productos where clave=?", cnx)
            cmx.Parameters.AddWithValue("clave", Trim(clave.Text))
            Dim dr As OdbcDataReader = cmx.ExecuteReader()
            Dim dt As New DataTable()
            dt.Load(dr)
        End Using
    End Sub


End Class
