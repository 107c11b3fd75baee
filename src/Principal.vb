Imports System.Data.Odbc
Partial Public Class Principal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles each key release on the form in two stages. First, a block picked by the selected
    ''' tab of FICHAS (index 0, 1 or 3) handles that tab's own keys. Then F1 to F5 switch tabs from
    ''' anywhere. Because the tab test runs first, a key such as F6 acts on the tab that was showing
    ''' when it was released. Tabs 2 and 4 have no keys of their own here.
    ''' </summary>
    Private Sub Principal_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' Tab 0 works on the active ticket, whose lines are shown in Gridcaja and whose number is
        ' held in ticket_activo.
        If FICHAS.SelectedIndex = 0 Then
            ' One ODBC connection is created for the whole key press and disposed at End Using,
            ' even when the key is only an arrow or a dialog shortcut.
            Using RegistroOdbc As OdbcConnection = BaseDatos.conexion()
                If e.KeyCode = Keys.F11 Then
                    ' F11 closes out the current ticket after confirmation. On Cancel nothing is
                    ' written, but focus still returns to clav.
                    Dim zzx = MessageBox.Show(mensaje(69446), mensaje(6085), MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
                    If zzx = Windows.Forms.DialogResult.OK Then
                        ' ODBC binds "?" placeholders by position, not by name, so parameters must
                        ' be added in the order the placeholders appear in the text.
                        ' ModGlobal.Usuario is joined into the text directly, so only the ticket
                        ' is bound.
                        Dim zc1 As New OdbcCommand(mensaje(69511) & "?" & mensaje(3085) & ModGlobal.Usuario & mensaje(3110), RegistroOdbc)
                        zc1.Parameters.AddWithValue("?", ticket_activo.Text)
                        zc1.ExecuteNonQuery
                        ' The grid is reloaded from a command that takes no parameters, and its
                        ' result replaces whatever Gridcaja was showing.
                        Dim zz2 = New OdbcCommand(mensaje(69592), RegistroOdbc).ExecuteReader
                        Dim zz3 As New DataTable
                        zz3.Load(zz2)
                        Gridcaja.DataSource = zz3
                        ' Column 2 gets its format from mensaje(69758) here, while the Add,
                        ' Subtract and Delete paths give it ModGlobal.Formato.
                        Gridcaja.Columns(2).DefaultCellStyle.Format = mensaje(69758)
                        ' Money columns use the trimmed currency text, then mensaje(14672), then
                        ' ModGlobal.Formato, joined into one format string.
                        Gridcaja.Columns(3).DefaultCellStyle.Format = Trim(moneda.Text) & mensaje(14672) & ModGlobal.Formato
                        Gridcaja.Columns(4).DefaultCellStyle.Format = Trim(moneda.Text) & mensaje(14672) & ModGlobal.Formato
                        ' The totals are set to fixed texts rather than read back, and txtNro is
                        ' set to 0, so the labels show an empty ticket.
                        total_venta.Text = mensaje(69763) & Trim(moneda.Text) & mensaje(24401)
                        subtot_caja.Text = Trim(moneda.Text) & mensaje(24401)
                        txtNro.Text = 0
                        ' ticket_activo is overwritten only after the write above has used its old
                        ' value. Swapping the two steps would bind the new text instead.
                        ticket_activo.Text = mensaje(53439)
                        ' A red banner stays up for the duration of Esperar(1) and is then hidden.
                        ' The handler does not return during that wait.
                        lblMensaje.BackColor = Color.Red
                        lblMensaje.ForeColor = Color.White
                        lblMensaje.Text = mensaje(69784)
                        lblMensaje.Visible = True
                        Esperar(1)
                        lblMensaje.Visible = False
                    End If
                    clav.Focus()
                End If

                ' Keys.Add is the numeric keypad plus key, and it raises the selected line's
                ' quantity by one. And does not short-circuit, but CurrentRow is only dereferenced
                ' inside the block.
                If e.KeyCode = Keys.Add And Gridcaja.CurrentRow IsNot Nothing Then
                    Dim pox As Double
                    Dim cox As OdbcCommand
                    ' The row index is kept so the selection can be restored after the grid is
                    ' rebound further down. Assigning a new DataSource moves the current cell.
                    pox = Gridcaja.CurrentRow.Index
                    ' Reads the selected line of the active ticket. The ticket number and the code
                    ' in cell 0 of the current row are bound in that order to the two
                    ' placeholders.
                    cox = New OdbcCommand(mensaje(69853) & "?" & mensaje(3058) & "?" & mensaje(3085) & ModGlobal.Usuario & mensaje(3110), RegistroOdbc)
                    cox.Parameters.AddWithValue("?", ticket_activo.Text)
                    cox.Parameters.AddWithValue("?", Gridcaja.CurrentRow.Cells(0).Value)
                    Dim dar1 As OdbcDataReader
                    dar1 = cox.ExecuteReader
                    Dim table1 As New DataTable
                    table1.Load(dar1)

                    Dim cox2 As OdbcCommand
                    ' A second lookup, keyed only by the line's code. Its first column is the
                    ' limit tested below, and its column named by mensaje(70108) supplies the
                    ' divisor term for the subtotal.
                    cox2 = New OdbcCommand(mensaje(69991) & "?" & mensaje(3110), RegistroOdbc)
                    cox2.Parameters.AddWithValue("?", Gridcaja.CurrentRow.Cells(0).Value)
                    Dim dar2 As OdbcDataReader
                    dar2 = cox2.ExecuteReader
                    Dim table2 As New DataTable
                    table2.Load(dar2)

                    'Operacion para calcular la nueva cantidad, su importe y su subtotal
                    Dim nuevaCantidad, nuevoImporte, nuevoSubtotal As Object
                    Dim subtotalTexto As String
                    ' Both queries must return at least one row, or Rows(0) throws before anything
                    ' is written. The values are Object, so the arithmetic is late-bound on
                    ' whatever types the driver returns. Example: current quantity 2 and column
                    ' value 10 give quantity 3 and amount 30. With 0.18 in the mensaje(70108)
                    ' column, the subtotal is 30 / 1.18 ≈ 25.42 before Format.
                    nuevaCantidad = table1.Rows(0).Item(0) + 1
                    nuevoImporte = nuevaCantidad * table1.Rows(0).Item(mensaje(14392))
                    nuevoSubtotal = nuevoImporte / (1 + table2.Rows(0).Item(mensaje(70108)))
                    ' The formatted subtotal is turned back into a number by Val when the command
                    ' text is built. Val reads the text from its start up to the first character
                    ' that cannot be part of a number.
                    subtotalTexto = Format(nuevoSubtotal, mensaje(70125))
                    'Solo Calculando
                    If suficiente.Checked = False Then
                        Dim cox3 As OdbcCommand
                        ' The three new values are joined into the command text as numbers through
                        ' Val, and only the ticket and line code are bound. The same text is built
                        ' in the other branch and in the Subtract path.
                        cox3 = New OdbcCommand(mensaje(3256) & Val(subtotalTexto) & mensaje(3325) & Val(nuevaCantidad) & mensaje(3348) & Val(nuevoImporte) & mensaje(3365) & "?" & mensaje(3058) & "?" & mensaje(3085) & ModGlobal.Usuario & mensaje(3110), RegistroOdbc)
                        cox3.Parameters.AddWithValue("?", ticket_activo.Text)
                        cox3.Parameters.AddWithValue("?", Gridcaja.CurrentRow.Cells(0).Value)
                        cox3.ExecuteNonQuery
                    Else
                        'Edita para guardar numero de factura, Nuevo Tipo de Cambio, Minimo Tipo de Cambio, Nuevo Minimo
                        If nuevaCantidad <= table2.Rows(0).Item(0) Then
                            Dim cox3 As OdbcCommand
                            cox3 = New OdbcCommand(mensaje(3256) & Val(subtotalTexto) & mensaje(3325) & Val(nuevaCantidad) & mensaje(3348) & Val(nuevoImporte) & mensaje(3365) & "?" & mensaje(3058) & "?" & mensaje(3085) & ModGlobal.Usuario & mensaje(3110), RegistroOdbc)
                            cox3.Parameters.AddWithValue("?", ticket_activo.Text)
                            cox3.Parameters.AddWithValue("?", Gridcaja.CurrentRow.Cells(0).Value)
                            cox3.ExecuteNonQuery
                        Else
                            'Msg infomandole que es tipo de cambio esta por debajo del minimo permitido
                            MessageBox.Show(mensaje(70138), mensaje(5079), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If

                    Dim cox1 As OdbcCommand
                    ' Whichever branch ran, the ticket's lines are re-read and rebound. After a
                    ' refused increase, the grid therefore shows the unchanged data.
                    cox1 = New OdbcCommand(mensaje(3843) & "?" & mensaje(3085) & ModGlobal.Usuario & mensaje(3110), RegistroOdbc)
                    cox1.Parameters.AddWithValue("?", ticket_activo.Text)
                    Dim dar4 As OdbcDataReader
                    dar4 = cox1.ExecuteReader
                    Dim table As New DataTable
                    table.Load(dar4)

                    Gridcaja.DataSource = table

                    ' Formats and alignment are set again after every rebind of Gridcaja in this
                    ' handler.
                    Gridcaja.Columns(2).DefaultCellStyle.Format = ModGlobal.Formato
                    Gridcaja.Columns(3).DefaultCellStyle.Format = Trim(moneda.Text) & mensaje(14672) & ModGlobal.Formato
                    Gridcaja.Columns(4).DefaultCellStyle.Format = Trim(moneda.Text) & mensaje(14672) & ModGlobal.Formato

                    Gridcaja.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    Gridcaja.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    Gridcaja.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                    Dim cox4 As OdbcCommand
                    ' Summary query for the ticket. Its first row is read by position: 0 for
                    ' subtot_caja, 1 for total_venta and 2 for txtNro. An empty result throws at
                    ' Rows(0).
                    cox4 = New OdbcCommand(mensaje(4003) & "?" & mensaje(3085) & ModGlobal.Usuario & mensaje(3110), RegistroOdbc)
                    cox4.Parameters.AddWithValue("?", ticket_activo.Text)
                    Dim dar5 As OdbcDataReader
                    dar5 = cox4.ExecuteReader
                    Dim table4 As New DataTable
                    table4.Load(dar5)

                    subtot_caja.Text = Format(table4.Rows(0).Item(0), Trim(moneda.Text) & mensaje(14672) & ModGlobal.Formato)
                    total_venta.Text = mensaje(15276) & Format(table4.Rows(0).Item(1), Trim(moneda.Text) & mensaje(14672) & ModGlobal.Formato)
                    txtNro.Text = Format(table4.Rows(0).Item(2), mensaje(4301))
                    ' Restores the remembered row, with the Double pox converted to an integer
                    ' index. If the reloaded list has fewer rows than that index needs, this line
                    ' throws.
                    Gridcaja.CurrentCell = Gridcaja.Rows(pox).Cells(0)
                    clav.Text = ""
                    clav.Focus()
                End If

                ' Keys.Subtract is the keypad minus key, and it lowers the selected line's
                ' quantity by one. Here a single lookup also carries the divisor term, under the
                ' column named mensaje(3216).
                If e.KeyCode = Keys.Subtract And Gridcaja.CurrentRow IsNot Nothing Then
                    Dim pox As Double
                    Dim cox As OdbcCommand
                    pox = Gridcaja.CurrentRow.Index
                    cox = New OdbcCommand(mensaje(70243) & "?" & mensaje(3058) & "?" & mensaje(3085) & ModGlobal.Usuario & mensaje(3110), RegistroOdbc)
                    cox.Parameters.AddWithValue("?", ticket_activo.Text)
                    cox.Parameters.AddWithValue("?", Gridcaja.CurrentRow.Cells(0).Value)
                    Dim dar1 As OdbcDataReader
                    dar1 = cox.ExecuteReader
                    Dim table1 As New DataTable
                    table1.Load(dar1)

                    Dim nuevaCantidad, nuevoImporte As Object
                    Dim subtotalTexto As String

                    ' These values are computed before the guard below, so they exist even when
                    ' nothing is written. Example: quantity 3 and column value 10 give 2 and 20.
                    ' With 0.18 in the mensaje(3216) column, the subtotal is 20 / 1.18 ≈ 16.95
                    ' before Format.
                    nuevaCantidad = table1.Rows(0).Item(0) - 1
                    nuevoImporte = nuevaCantidad * table1.Rows(0).Item(mensaje(2766))
                    subtotalTexto = Format(nuevoImporte / (1 + table1.Rows(0).Item(mensaje(3216))), mensaje(70125))

                    'Operación solo es aplicable cuando puede retroceder
                    If table1.Rows(0).Item(0) > 1 Then
                        Dim cox1 As OdbcCommand
                        cox1 = New OdbcCommand(mensaje(3256) & Val(subtotalTexto) & mensaje(3325) & Val(nuevaCantidad) & mensaje(3348) & Val(nuevoImporte) & mensaje(3365) & "?" & mensaje(3058) & "?" & mensaje(3085) & ModGlobal.Usuario & mensaje(3110), RegistroOdbc)
                        cox1.Parameters.AddWithValue("?", ticket_activo.Text)
                        cox1.Parameters.AddWithValue("?", Gridcaja.CurrentRow.Cells(0).Value)
                        Dim n2 As Integer
                        n2 = cox1.ExecuteNonQuery

                        Dim ssql2 As OdbcCommand
                        ssql2 = New OdbcCommand(mensaje(3843) & "?" & mensaje(3085) & ModGlobal.Usuario & mensaje(3110), RegistroOdbc)
                        ssql2.Parameters.AddWithValue("?", ticket_activo.Text)
                        ' The grid is detached from its old table before the reload here, while
                        ' the Add path assigns the new table directly.
                        Gridcaja.DataSource = Nothing
                        Dim dar3 As OdbcDataReader
                        dar3 = ssql2.ExecuteReader
                        Dim table2 As New DataTable
                        table2.Load(dar3)

                        Gridcaja.DataSource = table2

                        Gridcaja.Columns(2).DefaultCellStyle.Format = ModGlobal.Formato
                        Gridcaja.Columns(3).DefaultCellStyle.Format = Trim(moneda.Text) & mensaje(14672) & ModGlobal.Formato
                        Gridcaja.Columns(4).DefaultCellStyle.Format = Trim(moneda.Text) & mensaje(14672) & ModGlobal.Formato

                        Gridcaja.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                        Gridcaja.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                        Gridcaja.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                        Dim cox2 As OdbcCommand
                        cox2 = New OdbcCommand(mensaje(4003) & "?" & mensaje(3085) & ModGlobal.Usuario & mensaje(3110), RegistroOdbc)
                        cox2.Parameters.AddWithValue("?", ticket_activo.Text)
                        Dim dar5 As OdbcDataReader
                        dar5 = cox2.ExecuteReader
                        Dim table4 As New DataTable
                        table4.Load(dar5)

                        subtot_caja.Text = Format(table4.Rows(0).Item(0), Trim(moneda.Text) & mensaje(14672) & ModGlobal.Formato)
                        total_venta.Text = mensaje(43890) & Format(table4.Rows(0).Item(1), Trim(moneda.Text) & mensaje(14672) & ModGlobal.Formato)
                        txtNro.Text = Format(table4.Rows(0).Item(2), mensaje(4301))

                        ' Puts the current cell back on the row that was selected before the
                        ' reload, as in the Add path.
                        Gridcaja.CurrentCell = Gridcaja.Rows(pox).Cells(0)
                    End If

                    clav.Text = ""
                    clav.Focus()
                End If

                ' Delete removes the selected line from the active ticket after confirmation. Both
                ' the null check and RowCount > 0 must hold before any command runs.
                If e.KeyCode = Keys.Delete Then
                    If Gridcaja.CurrentRow IsNot Nothing Then
                        Dim cox As DialogResult
                        cox = MessageBox.Show(mensaje(70379), mensaje(6085), MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
                        If cox = Windows.Forms.DialogResult.OK Then
                            If Gridcaja.RowCount > 0 Then
                                Dim rc1 As OdbcCommand
                                ' Parameters are added line code first, then ticket, which is the
                                ' reverse of the Add and Subtract commands. They must stay in step
                                ' with the placeholder order in this command text.
                                rc1 = New OdbcCommand(mensaje(70498) & "?" & mensaje(42790) & "?" & mensaje(3085) & ModGlobal.Usuario & mensaje(3110), RegistroOdbc)
                                rc1.Parameters.AddWithValue("?", Gridcaja.CurrentRow.Cells(0).Value)
                                rc1.Parameters.AddWithValue("?", ticket_activo.Text)
                                Dim rr1 As Integer
                                rr1 = rc1.ExecuteNonQuery
                                Dim cox1 As OdbcCommand
                                cox1 = New OdbcCommand(mensaje(3843) & "?" & mensaje(3085) & ModGlobal.Usuario & mensaje(3110), RegistroOdbc)
                                cox1.Parameters.AddWithValue("?", ticket_activo.Text)
                                Dim dar2 As OdbcDataReader
                                dar2 = cox1.ExecuteReader
                                Dim table1 As New DataTable
                                table1.Load(dar2)
                                Gridcaja.DataSource = table1
                                Gridcaja.Columns(2).DefaultCellStyle.Format = ModGlobal.Formato
                                Gridcaja.Columns(3).DefaultCellStyle.Format = Trim(moneda.Text) & mensaje(14672) & ModGlobal.Formato
                                Gridcaja.Columns(4).DefaultCellStyle.Format = Trim(moneda.Text) & mensaje(14672) & ModGlobal.Formato

                                Dim cox2 As OdbcCommand
                                ' This is the same summary command as in the other paths, but here
                                ' its first row is read by the column names mensaje(4205),
                                ' mensaje(4256) and mensaje(4286) rather than by position.
                                cox2 = New OdbcCommand(mensaje(4003) & "?" & mensaje(3085) & ModGlobal.Usuario & mensaje(3110), RegistroOdbc)
                                cox2.Parameters.AddWithValue("?", ticket_activo.Text)
                                Dim dar3 As OdbcDataReader
                                dar3 = cox2.ExecuteReader
                                Dim table2 As New DataTable
                                table2.Load(dar3)

                                ' RowCount is checked after the rebind. When the deleted line was
                                ' the last one, the labels get fixed empty-ticket texts instead of
                                ' values from table2.
                                If Gridcaja.RowCount > 0 Then
                                    subtot_caja.Text = Format(table2.Rows(0).Item(mensaje(4205)), Trim(moneda.Text) & mensaje(14672) & ModGlobal.Formato)
                                    total_venta.Text = mensaje(15276) & Format(table2.Rows(0).Item(mensaje(4256)), Trim(moneda.Text) & mensaje(14672) & ModGlobal.Formato)
                                    txtNro.Text = Format(table2.Rows(0).Item(mensaje(4286)), mensaje(42358))
                                Else
                                    total_venta.Text = mensaje(15276) & Trim(moneda.Text) & mensaje(24401)
                                    txtNro.Text = mensaje(24114)
                                    subtot_caja.Text = Trim(moneda.Text) & mensaje(24401)
                                End If

                                ' Unlike the F11 banner, this one keeps whatever colors lblMensaje
                                ' last had.
                                lblMensaje.Text = mensaje(70577)
                                lblMensaje.Visible = True
                                Esperar(1)
                                lblMensaje.Visible = False
                                clav.Focus()
                            End If
                        End If
                    End If
                End If

                ' Up and Down move the current cell one row in Gridcaja, beeping at either end or
                ' when no row is current. The old selection is cleared before the current cell
                ' moves.
                If e.KeyCode = Keys.Up Then
                    If Gridcaja.CurrentRow IsNot Nothing AndAlso Gridcaja.CurrentRow.Index - 1 >= 0 Then
                        Gridcaja.ClearSelection()
                        Gridcaja.CurrentCell = Gridcaja.Rows(Gridcaja.CurrentRow.Index - 1).Cells(0)
                        Gridcaja.Refresh()
                    Else
                        Beep()
                    End If
                End If

                If e.KeyCode = Keys.Down Then
                    If Gridcaja.CurrentRow IsNot Nothing AndAlso Gridcaja.CurrentRow.Index + 1 < Gridcaja.RowCount Then
                        Gridcaja.ClearSelection()
                        Gridcaja.CurrentCell = Gridcaja.Rows(Gridcaja.CurrentRow.Index + 1).Cells(0)
                        Gridcaja.Refresh()
                    Else
                        Beep()
                    End If
                End If

                ' Dialog shortcuts for this tab. Each opens only while its matching button is
                ' enabled, so a key works exactly when its button does. F8 and F12 also need at
                ' least one line in Gridcaja, while F10 always opens.
                Select Case e.KeyCode
                    Case Keys.F6
                        If btnNuevo.Enabled = True Then
                            frmVentas.ShowDialog()
                        End If
                    Case Keys.F7
                        If btnTablas.Enabled = True Then
                            frmTablas.ShowDialog()
                        End If
                    Case Keys.F8
                        If Gridcaja.RowCount > 0 And btnImprimir.Enabled = True Then
                            frmListadoFacturas.ShowDialog()
                        End If
                    Case Keys.F9
                        If btnDelivery.Enabled = True Then
                            frmDeliveryFacturas.ShowDialog()
                        End If
                    Case Keys.F10
                        frmLibroRepLibroCV.ShowDialog()
                    ' F11 does nothing more here; its work is done at the top of this block.
                    Case Keys.F11
                    Case Keys.F12
                        If Gridcaja.RowCount > 0 Then
                            frmRegistroFacturas.ShowDialog()
                        End If
                End Select

            End Using

        End If '=======================================FIN DE CAJA===========================================================================
        '=======================================INICIO DE INVENTARIO===========================================================================
        If FICHAS.SelectedIndex = 1 Then
            ' Tab 1 works on the inventario grid. As on tab 0, a connection is created for each
            ' key press and released at End Using.
            Using RegistroOdbc As OdbcConnection = BaseDatos.conexion()
                Select Case e.KeyCode

                    Case Keys.F6
                        If a_inventario.Enabled = True Then
                            frmVentaNC.ShowDialog()

                        End If

                    Case Keys.F7
                        If m_inventario.Enabled = True Then
                            frmInventario.ShowDialog()

                        End If

                    Case Keys.F8
                        ' Deleting needs e_inventario enabled and at least one row. After
                        ' confirmation, the row keyed by cell 0 of the current row is removed and
                        ' the whole list is re-read with a command that takes no parameters.
                        If e_inventario.Enabled = True And inventario.RowCount > 0 Then
                            Dim xx As DialogResult = MessageBox.Show(mensaje(70650), mensaje(6085), MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
                            If xx = Windows.Forms.DialogResult.OK Then
                                Dim zc1 As New OdbcCommand(mensaje(70731) & "?" & mensaje(3110), RegistroOdbc)
                                zc1.Parameters.AddWithValue("?", inventario.CurrentRow.Cells(0).Value)
                                zc1.ExecuteNonQuery
                                Dim cxc As OdbcCommand
                                cxc = New OdbcCommand(mensaje(41009), RegistroOdbc)
                                Dim dar1 As OdbcDataReader
                                dar1 = cxc.ExecuteReader
                                Dim table14 As New DataTable
                                table14.Load(dar1)
                                inventario.DataSource = table14
                            End If
                        End If

                        ' Focus returns to inventario whether or not the deletion ran or was
                        ' allowed.
                        inventario.Focus()

                    Case Keys.F9
                        If btnEmitidas.Enabled = True Then
                            frmLibroVenEmi.ShowDialog()

                        End If

                    Case Keys.F10
                        If btnRecibidas.Enabled = True Then
                            frmLibroVenRec.ShowDialog()

                        End If
                    ' The same one-step row movement as on tab 0, applied to inventario, beeping
                    ' at the first and last rows.
                    Case Keys.Up
                        If inventario.CurrentRow IsNot Nothing AndAlso inventario.CurrentRow.Index - 1 >= 0 Then
                            inventario.ClearSelection()
                            inventario.CurrentCell = inventario.Rows(inventario.CurrentRow.Index - 1).Cells(0)
                            inventario.Refresh()
                        Else
                            Beep()
                        End If

                    Case Keys.Down
                        If inventario.CurrentRow IsNot Nothing AndAlso inventario.CurrentRow.Index + 1 < inventario.RowCount Then
                            inventario.ClearSelection()
                            inventario.CurrentCell = inventario.Rows(inventario.CurrentRow.Index + 1).Cells(0)
                            inventario.Refresh()
                        Else
                            Beep()
                        End If

                End Select
            End Using
        End If
        '=======================================INICIO DE CLIENTES===========================================================================
        If FICHAS.SelectedIndex = 3 Then
            ' Tab 3 creates a connection only for F8, so F6 and F7 only show dialogs, each gated
            ' by its button being enabled.
            Select Case e.KeyCode
                Case Keys.F6
                    If cli_agregar.Enabled = True Then
                        frmCompras.ShowDialog()

                    End If

                Case Keys.F7
                    If cli_modificar.Enabled = True And cliGrid.RowCount > 0 Then
                        frmRegistroOtrosGastos.ShowDialog
                    End If

                Case Keys.F8
                    If cli_eliminar.Enabled = True And cliGrid.RowCount > 0 Then
                        ' The confirmation text includes the trimmed value of cell 0 of the
                        ' selected row. The connection below is created after the answer, even on
                        ' Cancel, but used only on OK.
                        Dim xx As DialogResult = MessageBox.Show(mensaje(70802) & Trim(cliGrid.CurrentRow.Cells(0).Value) & mensaje(70837), mensaje(6085), MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
                        Using RegistroOdbc As OdbcConnection = BaseDatos.conexion()
                            If xx = Windows.Forms.DialogResult.OK Then
                                Dim ec1 As OdbcCommand
                                ' Deletes by that same cell 0 value, bound as the only parameter,
                                ' then reloads cliGrid and the TCLIENTES label.
                                ec1 = New OdbcCommand(mensaje(70866) & "?" & mensaje(3110), RegistroOdbc)
                                ec1.Parameters.AddWithValue("?", cliGrid.CurrentRow.Cells(0).Value)
                                ec1.ExecuteNonQuery()

                                '<<<<<<<<<<<<<<<<<<<<Mostrando lo de la lista>>>>>>>>>>>>>>>

                                Dim cox0 As OdbcCommand
                                cox0 = New OdbcCommand(mensaje(17258), RegistroOdbc)

                                Dim dar0 As OdbcDataReader
                                dar0 = cox0.ExecuteReader
                                Dim table0 As New DataTable
                                table0.Load(dar0)

                                cliGrid.DataSource = table0

                                ' Columns 4 to 6 of the reloaded list get the currency format,
                                ' which must be reapplied because the grid was given a new table.
                                cliGrid.Columns(6).DefaultCellStyle.Format = Trim(moneda.Text) & mensaje(14672) & ModGlobal.Formato
                                cliGrid.Columns(5).DefaultCellStyle.Format = Trim(moneda.Text) & mensaje(14672) & ModGlobal.Formato
                                cliGrid.Columns(4).DefaultCellStyle.Format = Trim(moneda.Text) & mensaje(14672) & ModGlobal.Formato

                                Dim eso0 As OdbcCommand
                                eso0 = New OdbcCommand(mensaje(18988), RegistroOdbc)

                                Dim seso0 As OdbcDataReader
                                seso0 = eso0.ExecuteReader()
                                Dim teso0 As New DataTable
                                teso0.Load(seso0)

                                ' TCLIENTES shows mensaje(19057) followed by the mensaje(19090)
                                ' column of a second query's first row, formatted with
                                ' mensaje(4301). An empty result throws here.
                                TCLIENTES.Text = mensaje(19057) & Format(teso0.Rows(0).Item(mensaje(19090)), mensaje(4301))
                            End If

                        End Using
                        ' bcliente receives focus on OK and Cancel alike.
                        bcliente.Focus()

                    End If

            End Select
        End If

        '=======================================FIN DE CLIENTES===========================================================================


        Select Case e.KeyCode
            ' F1 to F5 select tabs 0 to 4 whatever tab was showing. This runs after the tab
            ' blocks, so F6 and above never change tabs.
            Case Keys.F1
                FICHAS.SelectedIndex = 0
                clav.Focus()
            Case Keys.F2
                ' bproducto is focused before and after the switch. Only the call made after
                ' SelectedIndex changes finds the control on a visible page.
                bproducto.Focus()
                FICHAS.SelectedIndex = 1
                bproducto.Focus()
            Case Keys.F3
                FICHAS.SelectedIndex = 2
                hventas.Focus()
            Case Keys.F4
                FICHAS.SelectedIndex = 3
                cliGrid.Focus()
            Case Keys.F5
                ' F5 changes the tab without moving focus.
                FICHAS.SelectedIndex = 4
        End Select

    End Sub


End Class
