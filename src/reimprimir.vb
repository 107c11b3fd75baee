''' <summary>
''' Lists the sales tickets and, as a number is typed into nticket, shows that ticket's header and
''' totals from the tickets and det_tickets tables. The nticket text drives the form: TextChanged
''' fills the labels and decides which of cancelar, factura and ok are visible, and those handlers
''' then read the labels and the number back instead of querying the header again. ok rebuilds the
''' ticket through a ticket object, using settings held on the General form, and prints it. cancelar
''' records a row in devoluciones, can settle a voucher account in caja, and adds each line's
''' cantidad back to articulos. Each handler opens its own connection from BaseDatos.conexion inside
''' a Using block.
''' </summary>
Public Class reimprimir

    Private Sub devolver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        General.cliente.Focus()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clicking a cell hands focus back to nticket, so typing continues in the number box.
    ''' </summary>
    Private Sub grid_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grid.CellClick
        Dim foco As Boolean
        foco = Me.nticket.Focus()
    End Sub

    ''' <summary>
    ''' Returns the focus to General.cliente once this window is gone.
    ''' </summary>
    Private Sub reimprimir_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        General.cliente.Focus()
    End Sub

    ''' <summary>
    ''' On load, total and cantidad show LabelLogin's text from the Login form, and the grid gets
    ''' every ticket with the highest number first.
    ''' </summary>
    Private Sub reimprimir_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.total.Text = Login.LabelLogin.Text
        Me.cantidad.Text = Login.LabelLogin.Text
        Me.nticket.Text = ""
        Using cn As Odbc.OdbcConnection = BaseDatos.conexion()
            Dim sql As New Odbc.OdbcCommand("SELECT nticket,cliente,fecha FROM tickets ORDER  by nticket DESC ", cn)

            Dim leer As Odbc.OdbcDataReader
            leer = sql.ExecuteReader

            Dim table As New DataTable
            table.Load(leer)

            Me.grid.DataSource = table
            ' All three selected columns are hidden, and TextChanged rebinds the grid to full rows
            ' with different hidden columns.
            Me.grid.Columns(0).Visible = False
            Me.grid.Columns(1).Visible = False
            Me.grid.Columns(2).Visible = False

        End Using
    End Sub

    ''' <summary>
    ''' Runs on every change to the box. Non-empty text looks up one ticket, and empty text reloads
    ''' the whole list and resets the labels. Val reads the leading number, so "12abc" queries
    ''' ticket 12 and text with no leading digits queries 0.
    ''' </summary>
    Private Sub nticket_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nticket.TextChanged
        Using cn As Odbc.OdbcConnection = BaseDatos.conexion()

            If Len(Me.nticket.Text) > 0 Then

                Dim sql As New Odbc.OdbcCommand("SELECT * FROM tickets WHERE nticket = " & Val(Me.nticket.Text), cn)

                Dim leer As Odbc.OdbcDataReader

                leer = sql.ExecuteReader

                Dim table As New DataTable
                table.Load(leer)
                Me.grid.DataSource = table
                ' Columns are hidden by position, so the tickets table needs at least eight
                ' columns for these lines to run.
                Me.grid.Columns(6).Visible = False
                Me.grid.Columns(7).Visible = False

                If table.Rows.Count > 0 Then


                    'detalle head ticket
                    Me.fecha.Text = grid.CurrentRow.Cells(0).Value
                    ' The header is taken from the current grid row by position: cell 0 for fecha,
                    ' cell 2 for cajero, cell 1 for hora. It depends on the column order that
                    ' SELECT * returns.
                    Me.cajero.Text = grid.CurrentRow.Cells(2).Value
                    Me.hora.Text = grid.CurrentRow.Cells(1).Value
                    ' The "Pago :" prefix stays in the label, and ok_Click compares the whole text
                    ' with "Pago :ANULADO", so both must keep the same format.
                    Me.pago.Text = "Pago :" & table.Rows(0)("pay").ToString
                    ' The client name is appended straight after "LEYENDA" with no space.
                    Me.cliente.Text = "LEYENDA" & Trim(table.Rows(0)("cliente"))

                    ' A voided ticket shows the red legend and can't be returned, invoiced or printed again.
                    If table.Rows(0)("pay").ToString = "ANULADO" Then
                        Me.leyenda.Visible = True
                        Me.cancelar.Visible = False
                        Me.factura.Visible = False
                        Me.ok.Visible = False


                    Else
                        Me.leyenda.Visible = False
                        Me.cancelar.Visible = True
                        Me.factura.Visible = True
                        Me.ok.Visible = True
                    End If


                    'obtenemos totales de ticket seleccionado
                    Dim sql_2 As New Odbc.OdbcCommand("SELECT nart,ref,partidas FROM det_tickets WHERE ticket = " & Val(Me.nticket.Text), cn)

                    Dim leer_2 As Odbc.OdbcDataReader

                    leer_2 = sql_2.ExecuteReader

                    Dim table_2 As New DataTable

                    table_2.Load(leer_2)

                    ' Both totals come from the first det_tickets row only, so the code expects
                    ' the ticket to have at least one line. ok later prints total's text as the
                    ' total and requires cantidad above zero.
                    Me.total.Text = "Nº PARTIDAS: " & Format(table_2.Rows(0)("partidas"), ModGlobal.Formato)
                    Me.cantidad.Text = Format(table_2.Rows(0)("nart"), ModGlobal.Formato)

                    ' Exit Sub still disposes the connection through Using.
                    Exit Sub

                Else

                    ' No ticket matches: put every label and button back to its designer default,
                    ' as for an empty box.
                    Me.cliente.Text = "LEYENDA"
                    ' Unlike the empty-box branch below, devolver's visibility is left as it was.
                    Me.cancelar.Visible = False
                    Me.leyenda.Visible = False
                    Me.fecha.Text = "Fecha : "
                    Me.hora.Text = "Hora :"
                    Me.cajero.Text = "Nombre del Cajero "
                    Me.total.Text = "Nº PRODUCTOS: "
                    Me.cantidad.Text = "#"
                    Me.pago.Text = "Pago :"
                    Me.factura.Visible = False
                    Me.ok.Visible = False

                End If

            Else

                ' Empty box: the grid goes back to every ticket, highest number first, hiding
                ' columns 6 and 7 as the lookup does.
                Dim Sql2 As New Odbc.OdbcCommand("SELECT * FROM tickets ORDER  by nticket DESC ", cn)

                Dim maxi As Odbc.OdbcDataReader
                maxi = Sql2.ExecuteReader

                Dim table2 As New DataTable
                table2.Load(maxi)

                Me.grid.DataSource = table2
                Me.grid.Columns(6).Visible = False
                Me.grid.Columns(7).Visible = False

                Me.cliente.Text = "LEYENDA"
                Me.cancelar.Visible = False
                ' devolver is hidden only in this branch.
                Me.devolver.Visible = False
                Me.leyenda.Visible = False

                Me.fecha.Text = "Fecha : "
                Me.hora.Text = "Hora :"
                Me.cajero.Text = "Nombre del Cajero "
                Me.total.Text = "Nº PRODUCTOS: "
                Me.cantidad.Text = "#"
                Me.pago.Text = "Pago :"
                Me.factura.Visible = False
                Me.ok.Visible = False


            End If
        End Using

    End Sub

    ''' <summary>
    ''' Prints the ticket currently on screen. The header comes from this form's labels and
    ''' General's fields, and the body comes from a fresh det_tickets query.
    ''' </summary>
    Private Sub ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click

        ' VB converts cantidad's text to a number here. After a successful lookup it holds the
        ' formatted nart, and printing goes ahead only when that value is above zero.
        If Me.cantidad.Text > 0 Then

            ' A ticket shown as voided is not printed.
            If Not Me.pago.Text = "Pago :ANULADO" Then

                Using cn As Odbc.OdbcConnection = BaseDatos.conexion()

                    Dim sql As New Odbc.OdbcCommand("SELECT *  FROM det_tickets WHERE ticket = ?", cn)
                    ' The ticket number goes in through Val, as in the lookup that showed it.
                    sql.Parameters.AddWithValue("ticket", Val(Me.nticket.Text))

                    Dim leer As Odbc.OdbcDataReader
                    leer = sql.ExecuteReader

                    Dim table As New DataTable
                    table.Load(leer)

                    'creamos obtjeto ticket
                    Dim lista As New ticket
                    Dim rec As String
                    Dim det As String

                    ' The logo goes on the ticket only when C0_imagen is checked on General.
                    If General.C0_imagen.Checked = True Then

                        lista.HeaderImage = General.C0_LOGO.Image

                    End If
                    'imprimir cabecera
                    lista.AnadirLineaCabeza(Trim(General.lblrazon.Text))
                    lista.AnadirLineaCabeza(Trim(General.C0_direccion.Text))
                    lista.AnadirLineaCabeza(Trim(General.C0_RFC.Text))
                    lista.AnadirLineaCabeza(Trim(General.C0_telefono.Text))
                    lista.AnadirLineaSubcabeza("TICKET Nº: " & Me.nticket.Text)
                    lista.AnadirLineaSubcabeza("ATENDIDO POR: " & Me.cajero.Text)
                    lista.AnadirLineaSubcabeza("HECHA EL: " & Me.fecha.Text & " A LAS: " & Me.hora.Text)
                    lista.AnadirLineaSubcabeza(Me.pago.Text)
                    'fin cabecera

                    'imprimir body ticket
                    For i = 1 To table.Rows.Count

                        ' Rows are read from last to first. With 3 rows, i = 1, 2, 3 reads indexes
                        ' 2, 1, 0, so the lines print in the reverse of the order returned.
                        rec = Trim(table.Rows(table.Rows.Count - i)("cantidad"))
                        det = Trim(table.Rows(table.Rows.Count - i)("descripcion"))
                        Dim lontexto
                        Dim partidas As String

                        partidas = table.Rows(table.Rows.Count - i)("partidas").ToString

                        ' lontexto caps the printed description at maxcaracteres. With a limit of 20,
                        ' a 32-character description prints its first 20, and a shorter one keeps
                        ' its full length so Substring never runs past the end.
                        If Len(det) > General.numcar.Value Then

                            lontexto = General.numcar.Value

                        Else

                            lontexto = Len(det)

                        End If

                        ' The cap in lontexto applies only when truncar is checked. Otherwise the
                        ' full trimmed description is printed.
                        If General.truncar.Checked = True Then

                            lista.AnadirElemento(rec, det.Substring(0, lontexto), partidas)

                        Else

                            lista.AnadirElemento(rec, Trim(det), partidas)

                        End If

                    Next
                    'fin imprimir body ticket

                    'imprimir totales
                    lista.AnadirTotal("Total ==>", Me.total.Text)
                    'fin imprimir totales
                    'mensaje pie ticket
                    lista.AnadeLineaAlPie(Trim(General.C0_MES1.Text))
                    lista.AnadeLineaAlPie(Trim(General.C0_MES2.Text))
                    lista.AnadeLineaAlPie(Trim(General.C0_MES3.Text))
                    ' Sends the ticket to the printer named in c0_impre.
                    lista.ImprimeTicket(General.c0_impre.Text)
                    'fin imprimir pie ticket
                    General.cliente.Focus()

                End Using


                ' The form closes after the Using block has disposed the connection.
                Me.Close()

            Else

                MessageBox.Show("Tiket anulado ", "Error ", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If
        End If
    End Sub

    Private Sub grid_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grid.CellContentClick
        Dim foco As Boolean
        foco = Me.nticket.Focus()

    End Sub

    ''' <summary>
    ''' Handles cancelar.Click to return a whole ticket. It reads the ticket and its lines, logs a
    ''' devoluciones row, may settle the voucher account, adds each line back to stock, then
    ''' confirms and closes.
    ''' </summary>
    Private Sub devolver_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancelar.Click
        Using cn As Odbc.OdbcConnection = BaseDatos.conexion()


            ' The fecha label text is converted to DateTime with VB's implicit conversion under
            ' the current culture, and the next line writes it back as year-month-day for the
            ' insert.
            Dim fechaCambio_1 As DateTime = fecha.Text

            Dim fechadevolucion As String
            fechadevolucion = fechaCambio_1.ToString("yyyy-MM-dd")

            Dim sql As New Odbc.OdbcCommand("SELECT * FROM tickets WHERE nticket = " & Val(Me.nticket.Text), cn)

            Dim leer As Odbc.OdbcDataReader
            leer = sql.ExecuteReader

            Dim table As New DataTable
            table.Load(leer)

            Dim sql2 As New Odbc.OdbcCommand("SELECT * FROM det_tickets WHERE ticket = " & Val(Me.nticket.Text) & " ORDER BY partidas", cn)

            Dim leer2 As Odbc.OdbcDataReader
            leer2 = sql2.ExecuteReader

            Dim table2 As New DataTable

            table2.Load(leer2)

            ' The return is logged before the caja and stock steps, so the row exists even if a
            ' later step stops.
            Dim sql3 As New Odbc.OdbcCommand("INSERT INTO devoluciones (ticket,fecha) VALUES (" & Val(Me.nticket.Text) & ",'" & fechadevolucion & "')", cn)

            sql3.ExecuteNonQuery

            ' pay and cliente are read from the first det_tickets row, not from tickets. Only sales
            ' paid with vouchers (cobrar's VALES) ask to settle; answering No still restores stock.
            If table2.Rows(0)("pay").ToString = "VALES" Then


                Dim r As DialogResult
                r = System.Windows.Forms.MessageBox.Show("¿ Dar por liquidado este ticket ?", "Atencion", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                If (r = System.Windows.Forms.DialogResult.Yes) Then


                    ' The caja row is found by the cliente value on the ticket's first line.
                    Dim exd_0 As New Odbc.OdbcCommand("SELECT * FROM caja WHERE id = ?", cn)
                    exd_0.Parameters.AddWithValue("id", Trim(table2.Rows(0)("cliente")))


                    Dim lea_5 As Odbc.OdbcDataReader
                    lea_5 = exd_0.ExecuteReader

                    Dim tab_5 As New DataTable
                    tab_5.Load(lea_5)

                    If tab_5.Rows.Count > 0 Then

                        Dim pagado
                        Dim restante
                        ' The ticket's total is added to both num_3 and num_2. Example: num_3 =
                        ' 50, num_2 = 20 and a total of 15 write num_3 = 65 and num_2 = 35.
                        pagado = tab_5.Rows(0)("num_3") + table.Rows(0)("total")
                        restante = tab_5.Rows(0)("num_2") + table.Rows(0)("total")

                        ' ODBC binds ? placeholders by position, not by name, so the parameters
                        ' must be added in the order num_2, num_3, id.
                        Dim sql_0 As New Odbc.OdbcCommand("UPDATE caja SET num_2 = ?,num_3 = ? WHERE id = ?", cn)
                        sql_0.Parameters.AddWithValue("num_2", restante)
                        sql_0.Parameters.AddWithValue("num_3", pagado)
                        sql_0.Parameters.AddWithValue("id", table2.Rows(0)("cliente").ToString)

                        sql_0.ExecuteNonQuery
                    Else

                        ' Without a matching caja row nothing is updated, and the stock loop below
                        ' still runs.
                        MsgBox("¡ Cuenta vales NO ENCONTRADA !", vbCritical, "Atencion")

                    End If

                End If
            End If


            ' As in printing, the lines are walked from last to first: with 3 rows the indexes
            ' read are 2, 1, 0.
            For i = 0 To table2.Rows.Count - 1

                Dim cta_ As String = table2.Rows(table2.Rows.Count - 1 - i)("arts").ToString
                ' articulos is read again on every pass, so an article on two lines builds on the
                ' first update. With 7 in stock and lines of 2 and 3, it ends at 12. The code
                ' expects a matching articulos row for every line.
                Dim sql_3 As New Odbc.OdbcCommand("SELECT * FROM articulos WHERE cart = ?", cn)
                sql_3.Parameters.AddWithValue("cart", cta_)

                Dim leer_3 As Odbc.OdbcDataReader
                leer_3 = sql_3.ExecuteReader

                Dim table_3 As New DataTable
                table_3.Load(leer_3)

                'actualizamos stock

                Dim sql_4 As New Odbc.OdbcCommand("SELECT * FROM det_tickets WHERE ticket = " & Val(Me.nticket.Text) & " AND arts = ?", cn)
                sql_4.Parameters.AddWithValue("arts", cta_)

                Dim leer_4 As Odbc.OdbcDataReader
                leer_4 = sql_4.ExecuteReader

                Dim table_4 As New DataTable

                table_4.Load(leer_4)

                Dim stock
                ' Example: 7 units in stock and a line of 2 gives nart = 9. The quantity is this
                ' line's, as an article may have more than one line on the ticket.
                stock = table_3.Rows(0)("nart") + table2.Rows(table2.Rows.Count - 1 - i)("cantidad")

                ' Each line writes its own UPDATE with the same positional order: nart first, then
                ' cart.
                Dim as1 As New Odbc.OdbcCommand("UPDATE articulos SET nart = ? WHERE cart = ?", cn)
                as1.Parameters.AddWithValue("nart", stock)
                as1.Parameters.AddWithValue("cart", cta_)
                as1.ExecuteNonQuery()

            Next

        End Using

        ' The message is shown after the connection is disposed, and the form then closes.
        MessageBox.Show("¡ Productos pasados a stock satisfactoriamente !", "Atencion", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Me.Close()

    End Sub

    ''' <summary>
    ''' Copies the trimmed ticket number into reimprimir2's nticket box, closes this form, then
    ''' shows reimprimir2 as a modal dialog.
    ''' </summary>
    Private Sub factura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles factura.Click
        reimprimir2.nticket.Text = Trim(Me.nticket.Text)
        Me.Close()
        reimprimir2.ShowDialog
    End Sub

End Class
