' Lets the user pick a product from a searchable grid and passes it on, either to the sales screen
' sucursal1 or to the price form item_precio. The grid is filled with every product on load and
' filtered by description as the user types. Arrow keys and clicks keep typing focus in the search
' box while they move the grid's current row. ok_Click and Grid_DoubleClick run the same flow on
' the current row. Products whose pro_control is m get their branch row in tb_producto updated or
' created, and sucursal1 is refreshed. Any other product opens item_precio. Each handler opens its
' own connection from BaseDatos.conexion, and closing the form hands focus back to sucursal1.
Imports System.Data.OleDb
Imports System.Data.Odbc
Public Class inv_buscar

    ''' <summary>
    ''' Only closes the form; focus goes back to sucursal1 through cancelar_Disposed when the form's
    ''' controls are disposed.
    ''' </summary>
    Private Sub cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancelar.Click
        Me.Close()
    End Sub

    Private Sub inv_buscar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The search box is cleared before the grid is filled, so the full list loaded below
        ' replaces any result of a TextChanged query set off by this assignment.
        producto.Text = ""
        ' conexion must return an already open connection, because the commands run on it without
        ' a call to Open. Using closes it when the handler ends.
        Using conn As OdbcConnection = BaseDatos.conexion()
            ' The inner join leaves out products whose id_unidad has no row in tb_unidad, and the
            ' category subquery yields null when no tb_categoria row matches. cod_producto is the
            ' first column, which the selection handlers read as Cells.Item(0).
            Dim command As New OdbcCommand("SELECT cod_producto,pro_descripcion," + _
                                           "uni_descripcion as unidad,(select nombre_categoria from tb_categoria where id_linea=h.categoria) as categoria " + _
                                           " from tb_producto as h " + _
                                           " inner join tb_unidad as j on h.id_unidad=j.id_unidad;", conn)

            Dim dataReader As OdbcDataReader = command.ExecuteReader()
            Dim dt As New DataTable()
            ' Load copies all rows into the DataTable, so the grid keeps its data after the
            ' connection closes.
            dt.Load(dataReader)
            Me.Grid.DataSource = dt
        End Using

    End Sub


    ''' <summary>
    ''' Grid_DoubleClick repeats this logic. A change here normally needs the same change there.
    ''' </summary>
    Private Sub ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click
        ' exe records whether a write ran: 1 after an update or insert, 0 after a warning. It
        ' stays Nothing only when tipo is not m, where it is never read.
        Dim exe As Object
        Using conn As OdbcConnection = BaseDatos.conexion()
            ' With no current row nothing is looked up, but the form still closes at the end of
            ' the handler.
            If Me.Grid.CurrentRow IsNot Nothing Then
                Dim tipo As String
                Dim command4 As New OdbcCommand("Select * from tb_producto where cod_producto=?", conn)
                ' The code comes from column 0 of the grid, which both grid queries fill with
                ' cod_producto. Rows(0) below requires at least one tb_producto row with that
                ' code.
                command4.Parameters.AddWithValue("?", "" & Me.Grid.CurrentRow.Cells.Item(0).Value)
                Dim dataReader4 As OdbcDataReader = command4.ExecuteReader()
                Dim dt4 As DataTable = New DataTable()
                dt4.Load(dataReader4)
                ' This lookup is not filtered by branch or company. pro_control (and, when the branch
                ' has no row, cat_producto1 and pro_tentrada) therefore come from the first matching
                ' row the driver returns.
                tipo = Trim(dt4.Rows(0).Item("pro_control").ToString)

                ' Only products with pro_control m take the branch stock path. Any other value
                ' takes the last Else and opens item_precio.
                If tipo = "m" Then
                    ' This lookup narrows the search to the branch chosen in
                    ' sucursal1.cmb_sucursal1 and the company in Principal.id_empresa. Its result
                    ' decides between updating an existing branch row and inserting a new one.
                    Dim command3 As New OdbcCommand("SELECT * FROM tb_producto where cod_producto=? and alm_id=? and id_empresa=?;", conn)
                    command3.Parameters.AddWithValue("?", Trim(Me.Grid.CurrentRow.Cells.Item(0).Value))
                    command3.Parameters.AddWithValue("?", sucursal1.cmb_sucursal1.Text)
                    command3.Parameters.AddWithValue("?", "" & Principal.id_empresa)

                    Dim dataReader3 As OdbcDataReader = command3.ExecuteReader()
                    Dim dt3 As DataTable = New DataTable()
                    dt3.Load(dataReader3)

                    If dt3.Rows.Count > 0 Then
                        Dim last_stock As Object
                        Dim tasa As Object
                        Dim nvo_stock As Object
                        Dim nuevostock As Object
                        ' Each selection adds one unit. Example: pro_nstock 4, pro_valor 2.5 and
                        ' pro_codigobarra 0.25 give nvo_stock 5, last_stock 5 × 2.5 = 12.5 and
                        ' nuevostock 12.5 / 1.25 = 10. These values are bound to the three SET
                        ' markers in the order they are added.
                        nvo_stock = dt3.Rows(0).Item("pro_nstock") + 1
                        last_stock = (Val(nvo_stock) * dt3.Rows(0).Item("pro_valor"))
                        tasa = dt3.Rows(0).Item("pro_codigobarra")
                        nuevostock = last_stock / (1 + tasa)


                        ' When fijar_precio is checked and cat_producto1 is SI, the new stock is
                        ' capped by pro_tentrada. Otherwise the update runs with no cap. And
                        ' evaluates both sides, so cat_producto1 is read even when the box is
                        ' unchecked.
                        If sucursal1.fijar_precio.Checked = True And Trim(dt3.Rows(0).Item("cat_producto1")) = "SI" Then
                            ' Example: with nvo_stock 5, a pro_tentrada of 5 or more lets the
                            ' update run, while 4 shows the warning and leaves the row unchanged.
                            If nvo_stock <= dt3.Rows(0).Item("pro_tentrada") Then

                                ' ODBC "?" markers are positional. The parameters must be added in
                                ' the order of the three values, then alm_id, cod_producto,
                                ' id_empresa to match this WHERE clause.
                                Dim UPDATE As New OdbcCommand("update tb_producto set pro_nstock=?, pro_pventa=?,pro_precio=? where pro_control='m' and  alm_id=? and cod_producto=? and id_empresa=?;", conn)
                                UPDATE.Parameters.AddWithValue("?", Val(nuevostock))
                                UPDATE.Parameters.AddWithValue("?", Val(nvo_stock))
                                UPDATE.Parameters.AddWithValue("?", Val(last_stock))
                                UPDATE.Parameters.AddWithValue("?", sucursal1.cmb_sucursal1.Text)
                                UPDATE.Parameters.AddWithValue("?", "" & Me.Grid.CurrentRow.Cells.Item(0).Value)
                                UPDATE.Parameters.AddWithValue("?", "" & Principal.id_empresa)
                                ' The WHERE clause also requires pro_control m on the branch row
                                ' itself. A branch row with another value is left untouched,
                                ' although exe still becomes 1.
                                UPDATE.ExecuteNonQuery()
                                exe = 1
                            Else
                                MessageBox.Show("Error, el item tiene entradas en fecha superiores a la actual", "CUIDADO!!!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                exe = 0
                            End If
                        Else
                            ' The same three values and key are written here, so the two update
                            ' branches differ only in the pro_tentrada check.
                            Dim UPDATE As New OdbcCommand("update tb_producto set pro_nstock=?, pro_pventa=?,pro_precio=? where pro_control='m' and  alm_id=? and cod_producto=? and id_empresa=?;", conn)
                            UPDATE.Parameters.AddWithValue("?", Val(nuevostock))
                            UPDATE.Parameters.AddWithValue("?", Val(nvo_stock))
                            UPDATE.Parameters.AddWithValue("?", Val(last_stock))
                            UPDATE.Parameters.AddWithValue("?", sucursal1.cmb_sucursal1.Text)
                            UPDATE.Parameters.AddWithValue("?", "" & Me.Grid.CurrentRow.Cells.Item(0).Value)
                            UPDATE.Parameters.AddWithValue("?", "" & Principal.id_empresa)
                            UPDATE.ExecuteNonQuery()
                            exe = 1
                        End If

                    ElseIf sucursal1.fijar_precio.Checked = True And Trim(dt4.Rows(0).Item("cat_producto1")) = "SI" Then
                        ' 1 is the stock the new row will get, so a pro_tentrada below 1 blocks
                        ' the insert.
                        If 1 <= dt4.Rows(0).Item("pro_tentrada") Then

                            ' With no row of its own in the branch, the product gets one with 1 in
                            ' stock. The markers come in the order alm_id, id_empresa,
                            ' cod_producto, which differs from the update above. The parameter
                            ' order follows it.
                            Dim insertar As New OdbcCommand("insert into tb_producto (cod_producto, pro_descripcion, id_unidad, uni_descripcion, categoria, pro_control, alm_id, id_empresa, pro_nstock, pro_valor, pro_codigobarra, cat_producto1, pro_tentrada, pro_pventa, pro_precio) " & _
                                                          "select cod_producto, pro_descripcion, id_unidad, uni_descripcion, categoria, pro_control, ?, ?, 1, pro_valor, pro_codigobarra, cat_producto1, pro_tentrada, pro_pventa, pro_precio from tb_producto where pro_control='m' and cod_producto=? limit 1;", conn)
                            insertar.Parameters.AddWithValue("?", sucursal1.cmb_sucursal1.Text)
                            insertar.Parameters.AddWithValue("?", "" & Principal.id_empresa)
                            insertar.Parameters.AddWithValue("?", Trim(Me.Grid.CurrentRow.Cells.Item(0).Value))
                            ' The SELECT copies the other columns from one existing m row with the
                            ' same code, taken from any branch. LIMIT 1 keeps the copy to a single
                            ' source row. If no m row has that code, nothing is inserted, yet exe
                            ' is still set to 1.
                            insertar.ExecuteNonQuery()
                            exe = 1
                        Else
                            MessageBox.Show("Error, el item tiene entradas en fecha superiores a la actual", "CUIDADO!!!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            exe = 0
                        End If
                    Else
                        ' This is the same copy as above, with no pro_tentrada check because the
                        ' price cap does not apply.
                        Dim insertar As New OdbcCommand("insert into tb_producto (cod_producto, pro_descripcion, id_unidad, uni_descripcion, categoria, pro_control, alm_id, id_empresa, pro_nstock, pro_valor, pro_codigobarra, cat_producto1, pro_tentrada, pro_pventa, pro_precio) " & _
                                                          "select cod_producto, pro_descripcion, id_unidad, uni_descripcion, categoria, pro_control, ?, ?, 1, pro_valor, pro_codigobarra, cat_producto1, pro_tentrada, pro_pventa, pro_precio from tb_producto where pro_control='m' and cod_producto=? limit 1;", conn)
                        insertar.Parameters.AddWithValue("?", sucursal1.cmb_sucursal1.Text)
                        insertar.Parameters.AddWithValue("?", "" & Principal.id_empresa)
                        insertar.Parameters.AddWithValue("?", "" & Me.Grid.CurrentRow.Cells.Item(0).Value)
                        insertar.ExecuteNonQuery()
                        exe = 1
                    End If

                    ' The sales screen is refreshed only after one of the writes ran. After a
                    ' warning, sucursal1 keeps its current data.
                    If exe = 1 Then
                        ' The sales grid is reloaded with every product of the branch and company,
                        ' so the changed stock shows there.
                        Dim command As New OdbcCommand("SELECT * FROM tb_producto where alm_id=? and id_empresa=?;", conn)
                        command.Parameters.AddWithValue("?", sucursal1.cmb_sucursal1.Text)
                        command.Parameters.AddWithValue("?", "" & Principal.id_empresa)

                        Dim dataReader As OdbcDataReader = command.ExecuteReader()
                        Dim dt As DataTable = New DataTable()
                        dt.Load(dataReader)
                        sucursal1.Grid.DataSource = dt
                        ' Rows(0) of this read-back requires the branch row to exist. That holds
                        ' after an update, or after an insert that found a source row.
                        Dim command1 As New OdbcCommand("SELECT * FROM tb_producto where alm_id=? and id_empresa=? and cod_producto=?;", conn)
                        command1.Parameters.AddWithValue("?", sucursal1.cmb_sucursal1.Text)
                        command1.Parameters.AddWithValue("?", "" & Principal.id_empresa)
                        command1.Parameters.AddWithValue("?", "" & Me.Grid.CurrentRow.Cells.Item(0).Value)

                        Dim dataReader1 As OdbcDataReader = command1.ExecuteReader()
                        Dim dt1 As DataTable = New DataTable()
                        dt1.Load(dataReader1)
                        ' The format is N followed by cant_decimales. With cant_decimales 2, a
                        ' stock of 10 is shown with two decimals in the current culture.
                        sucursal1.stock_producto.Text = Format(dt1.Rows(0).Item("pro_nstock"), "N" & Trim(sucursal1.cant_decimales.Text))

                        sucursal1.cboUnidad.Text = "UNIDAD MEDIDA :" & dt1.Rows(0).Item("uni_descripcion")
                        ' Item(2) is the third column of SELECT *, so the date shown depends on
                        ' the column order of tb_producto.
                        sucursal1.lbl_tinv.Text = Format(dt1.Rows(0).Item(2), "dd/MM/yyyy")

                    End If
                Else

                    ' Products that are not m skip the stock writes. item_precio is filled from
                    ' the dt4 row, with pro_valor as both the proposed price and the base price.
                    item_precio.Text = dt4.Rows(0)("pro_descripcion")
                    item_precio.lbl_unidad.Text = dt4.Rows(0)("uni_descripcion")
                    item_precio.precio_p.Value = Val(dt4.Rows(0)("pro_valor"))
                    item_precio.precio_base.Value = Val(dt4.Rows(0)("pro_valor"))


                    ' This form closes before item_precio is shown, and Close runs again after the
                    ' Using block.
                    Close()
                    item_precio.Show()

                End If
            End If

        End Using
        ' This runs on every path, including the case where no row is current.
        Close()

        ' The second Focus call wins, so focus ends on cantidad_p.
        sucursal1.txt_buscar_producto.Focus()
        sucursal1.cantidad_p.Focus()

    End Sub

    ''' <summary>
    ''' A query runs on every change of the text. The text is uppercased and wrapped in %, so an
    ''' empty box matches every description that is not null, and a typed % or _ acts as a wildcard.
    ''' </summary>
    Private Sub producto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles producto.TextChanged
        Using conn As OdbcConnection = BaseDatos.conexion()
            Dim command As New OdbcCommand("SELECT cod_producto,pro_descripcion," + _
                                           "uni_descripcion as unidad,(select nombre_categoria from tb_categoria where id_linea=h.categoria) as categoria" +
                                           " from tb_producto as h " +
                                           "inner join tb_unidad as j on h.id_unidad=j.id_unidad" + _
                                           " where pro_descripcion like ?", conn)
            command.Parameters.AddWithValue("?", "%" & producto.Text.ToUpper & "%")
            Dim dataReader As OdbcDataReader = command.ExecuteReader()
            Dim dt As New DataTable()
            dt.Load(dataReader)
            Me.Grid.DataSource = dt
        End Using
    End Sub


    ''' <summary>
    ''' This runs on KeyUp in the search box, so Up and Down move the grid's current row while the
    ''' caret stays in producto.
    ''' </summary>
    Private Sub producto_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles producto.KeyUp
        If Me.Grid.CurrentRow Is Nothing Then Exit Sub

        If e.KeyCode = Keys.Up Then
            ' At the first row, Up only beeps, so the row index never goes below 0.
            If Me.Grid.CurrentRow.Index - 1 >= 0 Then
                Me.Grid.ClearSelection()
                ' Setting CurrentCell to column 0 of the neighbouring row is what moves
                ' CurrentRow, which the selection handlers read.
                Me.Grid.CurrentCell = Me.Grid.Rows(Me.Grid.CurrentRow.Index - 1).Cells.Item(0)
                Me.Grid.Refresh()
            Else
                Beep()
            End If
        End If


        If e.KeyCode = Keys.Down Then
            ' At the last row, Down beeps instead of moving past RowCount - 1.
            If Me.Grid.CurrentRow.Index + 1 < Me.Grid.RowCount Then
                Me.Grid.ClearSelection()
                Me.Grid.CurrentCell = Me.Grid.Rows(Me.Grid.CurrentRow.Index + 1).Cells.Item(0)
                Me.Grid.Refresh()
            Else
                Beep()

            End If
        End If
    End Sub

    Private Sub Grid_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellClick
        ' Focus goes back to producto, so typing and arrow keys keep working after a row is chosen
        ' with the mouse.
        producto.Focus()

    End Sub


    ''' <summary>
    ''' Same flow as ok_Click.
    ''' </summary>
    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        ' DoubleClick fires for a double-click anywhere on the grid, headers included. The flow
        ' then uses whichever row is current.
        Dim exe As Object
        Using conn As OdbcConnection = BaseDatos.conexion()
            If Me.Grid.CurrentRow IsNot Nothing Then
                Dim tipo As String
                Dim command4 As New OdbcCommand("Select * from tb_producto where cod_producto=?", conn)
                command4.Parameters.AddWithValue("?", "" & Me.Grid.CurrentRow.Cells.Item(0).Value)
                Dim dataReader4 As OdbcDataReader = command4.ExecuteReader()
                Dim dt4 As DataTable = New DataTable()
                dt4.Load(dataReader4)
                ' As in ok_Click, the control type comes from a lookup by code alone.
                tipo = Trim(dt4.Rows(0).Item("pro_control").ToString)

                If tipo = "m" Then
                    Dim command3 As New OdbcCommand("SELECT * FROM tb_producto where cod_producto=? and alm_id=? and id_empresa=?;", conn)
                    command3.Parameters.AddWithValue("?", Trim(Me.Grid.CurrentRow.Cells.Item(0).Value))
                    command3.Parameters.AddWithValue("?", sucursal1.cmb_sucursal1.Text)
                    command3.Parameters.AddWithValue("?", "" & Principal.id_empresa)

                    Dim dataReader3 As OdbcDataReader = command3.ExecuteReader()
                    Dim dt3 As DataTable = New DataTable()
                    dt3.Load(dataReader3)

                    If dt3.Rows.Count > 0 Then
                        Dim last_stock As Object
                        Dim tasa As Object
                        Dim nvo_stock As Object
                        Dim nuevostock As Object
                        ' Same arithmetic as ok_Click. Example: pro_nstock 0, pro_valor 3 and
                        ' pro_codigobarra 0 give nvo_stock 1, last_stock 3 and nuevostock 3 / 1 =
                        ' 3.
                        nvo_stock = dt3.Rows(0).Item("pro_nstock") + 1
                        last_stock = (Val(nvo_stock) * dt3.Rows(0).Item("pro_valor"))
                        tasa = dt3.Rows(0).Item("pro_codigobarra")
                        nuevostock = last_stock / (1 + tasa)

                        If sucursal1.fijar_precio.Checked = True And Trim(dt3.Rows(0).Item("cat_producto1")) = "SI" Then
                            If nvo_stock <= dt3.Rows(0).Item("pro_tentrada") Then

                                Dim UPDATE As New OdbcCommand("update tb_producto set pro_nstock=?," & _
                                                              "pro_pventa=?,pro_precio=?" & _
                                                              " where pro_control='m' and  alm_id=? and " & _
                                                              "cod_producto=? and id_empresa=?;", conn)
                                ' Positional markers: the three values, alm_id, cod_producto, id_empresa.
                                UPDATE.Parameters.AddWithValue("?", Val(nuevostock))
                                UPDATE.Parameters.AddWithValue("?", Val(nvo_stock))
                                UPDATE.Parameters.AddWithValue("?", Val(last_stock))
                                UPDATE.Parameters.AddWithValue("?", sucursal1.cmb_sucursal1.Text)
                                UPDATE.Parameters.AddWithValue("?", "" & Me.Grid.CurrentRow.Cells.Item(0).Value)
                                UPDATE.Parameters.AddWithValue("?", "" & Principal.id_empresa)
                                UPDATE.ExecuteNonQuery()
                                exe = 1
                            Else
                                MessageBox.Show("Error, el item tiene entradas en fecha superiores a la actual", "CUIDADO!!!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                exe = 0
                            End If
                        Else
                            Dim UPDATE As New OdbcCommand("update tb_producto set pro_nstock=?," & _
                                                          "pro_pventa=?,pro_precio=?" & _
                                                          " where pro_control='m' and  alm_id=? and " & _
                                                          "cod_producto=? and id_empresa=?;", conn)
                            UPDATE.Parameters.AddWithValue("?", Val(nuevostock))
                            UPDATE.Parameters.AddWithValue("?", Val(nvo_stock))
                            UPDATE.Parameters.AddWithValue("?", Val(last_stock))
                            UPDATE.Parameters.AddWithValue("?", sucursal1.cmb_sucursal1.Text)
                            UPDATE.Parameters.AddWithValue("?", "" & Me.Grid.CurrentRow.Cells.Item(0).Value)
                            UPDATE.Parameters.AddWithValue("?", "" & Principal.id_empresa)
                            UPDATE.ExecuteNonQuery()
                            exe = 1
                        End If

                    ElseIf sucursal1.fijar_precio.Checked = True And Trim(dt4.Rows(0).Item("cat_producto1")) = "SI" Then
                        ' A single unit is inserted, so this check passes when pro_tentrada is 1
                        ' or more.
                        If 1 <= dt4.Rows(0).Item("pro_tentrada") Then

                            Dim insertar As New OdbcCommand("insert into tb_producto (cod_producto, pro_descripcion, id_unidad, uni_descripcion, categoria, pro_control, alm_id, id_empresa, pro_nstock, pro_valor, pro_codigobarra, cat_producto1, pro_tentrada, pro_pventa, pro_precio) " & _
                                                          "select cod_producto, pro_descripcion, id_unidad, uni_descripcion, categoria, pro_control, ?, ?, 1, pro_valor, pro_codigobarra, cat_producto1, pro_tentrada, pro_pventa, pro_precio from tb_producto where pro_control='m' and cod_producto=? limit 1;", conn)
                            insertar.Parameters.AddWithValue("?", sucursal1.cmb_sucursal1.Text)
                            insertar.Parameters.AddWithValue("?", "" & Principal.id_empresa)
                            insertar.Parameters.AddWithValue("?", Trim(Me.Grid.CurrentRow.Cells.Item(0).Value))
                            insertar.ExecuteNonQuery()
                            exe = 1
                        Else
                            MessageBox.Show("Error, el item tiene entradas en fecha superiores a la actual", "CUIDADO!!!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            exe = 0
                        End If
                    Else
                        Dim insertar As New OdbcCommand("insert into tb_producto (cod_producto, pro_descripcion, id_unidad, uni_descripcion, categoria, pro_control, alm_id, id_empresa, pro_nstock, pro_valor, pro_codigobarra, cat_producto1, pro_tentrada, pro_pventa, pro_precio) " & _
                                                          "select cod_producto, pro_descripcion, id_unidad, uni_descripcion, categoria, pro_control, ?, ?, 1, pro_valor, pro_codigobarra, cat_producto1, pro_tentrada, pro_pventa, pro_precio from tb_producto where pro_control='m' and cod_producto=? limit 1;", conn)
                        insertar.Parameters.AddWithValue("?", sucursal1.cmb_sucursal1.Text)
                        insertar.Parameters.AddWithValue("?", "" & Principal.id_empresa)
                        insertar.Parameters.AddWithValue("?", "" & Me.Grid.CurrentRow.Cells.Item(0).Value)
                        insertar.ExecuteNonQuery()
                        ' As in ok_Click, exe is 1 here even if the copy found no source row.
                        exe = 1
                    End If

                    ' This refresh of sucursal1 mirrors ok_Click and runs only after a write.
                    If exe = 1 Then
                        Dim command As New OdbcCommand("SELECT * FROM tb_producto where alm_id=? and id_empresa=?;", conn)
                        command.Parameters.AddWithValue("?", sucursal1.cmb_sucursal1.Text)
                        command.Parameters.AddWithValue("?", "" & Principal.id_empresa)

                        Dim dataReader As OdbcDataReader = command.ExecuteReader()
                        Dim dt As DataTable = New DataTable()
                        dt.Load(dataReader)
                        sucursal1.Grid.DataSource = dt
                        Dim command1 As New OdbcCommand("SELECT * FROM tb_producto where alm_id=? and id_empresa=? and cod_producto=?;", conn)
                        command1.Parameters.AddWithValue("?", sucursal1.cmb_sucursal1.Text)
                        command1.Parameters.AddWithValue("?", "" & Principal.id_empresa)
                        command1.Parameters.AddWithValue("?", "" & Me.Grid.CurrentRow.Cells.Item(0).Value)

                        Dim dataReader1 As OdbcDataReader = command1.ExecuteReader()
                        Dim dt1 As DataTable = New DataTable()
                        dt1.Load(dataReader1)
                        sucursal1.stock_producto.Text = Format(dt1.Rows(0).Item("pro_nstock"), "N" & Trim(sucursal1.cant_decimales.Text))

                        sucursal1.cboUnidad.Text = "UNIDAD MEDIDA :" & dt1.Rows(0).Item("uni_descripcion")
                        sucursal1.lbl_tinv.Text = Format(dt1.Rows(0).Item(2), "dd/MM/yyyy")

                    End If

                Else

                    ' Products that are not m go to item_precio with pro_valor as both prices.
                    item_precio.Text = dt4.Rows(0)("pro_descripcion")
                    item_precio.lbl_unidad.Text = dt4.Rows(0)("uni_descripcion")
                    item_precio.precio_p.Value = Val(dt4.Rows(0)("pro_valor"))
                    item_precio.precio_base.Value = Val(dt4.Rows(0)("pro_valor"))


                    Close()
                    item_precio.Show()

                End If
            End If

        End Using

        ' The form closes even when no row was current, so a double-click on an empty grid just
        ' closes it.
        Close()

        sucursal1.txt_buscar_producto.Focus()
        sucursal1.cantidad_p.Focus()

    End Sub

    ''' <summary>
    ''' This runs when the cancelar button is disposed along with the form, so any close that
    ''' disposes the form returns focus to sucursal1.
    ''' </summary>
    Private Sub cancelar_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cancelar.Disposed
        ' Index 0 of cmb_buscar sends focus to the product search box, and any other index sends
        ' it to the quantity box.
        If sucursal1.cmb_buscar.SelectedIndex = 0 Then
            sucursal1.txt_buscar_producto.Focus()
        Else
            sucursal1.cantidad_p.Focus()
        End If
    End Sub

End Class
