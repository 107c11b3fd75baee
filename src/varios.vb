' Adds an entered quantity of a product, looked up by key, to the sale lines in ventas for the
' register in titulos.MR and the active date. On OK it first checks that the product exists. It
' then merges the quantity into a matching line and recomputes that line's totals, or inserts a
' new line built from the product row. When titulos.por_cada1 is checked and the product's tipo is
' PIEZAS, the resulting quantity may not exceed the product's cada1 value. After a write it
' reloads the titulos grid and labels, and in every case it clears and refocuses titulos.clav and
' closes.
Imports System.Data.Odbc
Public Class varios
    ''' <summary>
    ''' Closes without touching the database.
    ''' </summary>
    Private Sub cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancelar.Click
        Close()
    End Sub

    Private Sub cantidad_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cantidad.GotFocus
        ' Selecting from position 0 for length 15 highlights the shown value, so typing replaces
        ' it instead of appending to it.
        cantidad.Select(0, 15)
    End Sub

    Private Sub ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click
        ' a becomes 1 after a write and 0 when the cada1 limit rejects the quantity; it stays
        ' Nothing when the product is not found, which also skips the refresh below.
        Dim a
        ' The connection from conexion() is disposed at End Using, and the clearing and closing
        ' steps after the block run whatever happens inside it.
        Using cn As OdbcConnection = conexion()
            ' An empty key skips all database work, but the form still closes.
            If clav.Text <> "" Then

                Dim dato1 As OdbcDataReader
                ' count(*) returns exactly one row, so dt.Rows(0) below exists even when no
                ' product matches.
                Dim c1 As New OdbcCommand("select count(*) from productos where idp=?", cn)
                c1.Parameters.AddWithValue("@idp", clav.Text)
                dato1 = c1.ExecuteReader()

                Dim dt As New DataTable
                dt.Load(dato1)

                Dim dato2 As OdbcDataReader
                ' The full product row is loaded before the count is checked, but ydt is only read
                ' inside the count > 0 branch, so an empty ydt is never indexed.
                Dim c2 As New OdbcCommand("select * from productos where idp=?", cn)
                c2.Parameters.AddWithValue("@idp", clav.Text)
                dato2 = c2.ExecuteReader()

                Dim ydt As New DataTable
                ydt.Load(dato2)

                If dt.Rows(0).Item(0) > 0 Then
                    Dim dato3 As OdbcDataReader
                    ' A sale line is keyed by register, product key and active date; finding one
                    ' means the quantity is added to it rather than creating a second line.
                    Dim c3 As New OdbcCommand("select cantexis,precio,idcatego,imp_porc from ventas where elide=? and cod_b=? and fechav=?", cn)
                    c3.Parameters.AddWithValue("@elide", titulos.MR.Text)
                    c3.Parameters.AddWithValue("@cod_b", clav.Text)
                    c3.Parameters.AddWithValue("@fechav", fecha_Activa)
                    dato3 = c3.ExecuteReader()

                    Dim dt3 As New DataTable
                    dt3.Load(dato3)

                    If dt3.Rows.Count > 0 Then
                        Dim cant0 As Double
                        ' Worked example: an existing cantexis of 2 plus an entered 3 gives cant0
                        ' = 5.
                        cant0 = Val(dt3.Rows(0).Item(0) + cantidad.Value)
                        Dim tot_iva
                        tot_iva = Val(cant0) * dt3.Rows(0).Item(1) ' precio con iva y sin dto
                        Dim imp_porc As Double
                        imp_porc = Val(dt3.Rows(0).Item(3))
                        Dim subtotal As Double
                        ' Worked example: tot_iva 116 with imp_porc 16 gives subtotal = 116 / 1.16
                        ' = 100.
                        subtotal = Val(tot_iva / (1 + (imp_porc / 100)))
                        ' And, unlike AndAlso, evaluates both sides, so ydt's tipo column is read
                        ' even when the box is unchecked.
                        If titulos.por_cada1.Checked = True And Trim(ydt.Rows(0).Item("tipo")) = "PIEZAS" Then
                            ' The limit is checked against the merged quantity cant0, not just the
                            ' amount entered now.
                            If cant0 <= ydt.Rows(0).Item("cada1") Then
                                Dim comando As OdbcCommand = New OdbcCommand("update ventas set subtotal=?,cantexis=?,tot_iva=? where elide=? and cod_b=? and fechav=?", cn)
                                comando.Parameters.AddWithValue("@subtotal", subtotal)
                                comando.Parameters.AddWithValue("@cantexis", cant0)
                                comando.Parameters.AddWithValue("@tot_iva", tot_iva)
                                comando.Parameters.AddWithValue("@elide", titulos.MR.Text)
                                comando.Parameters.AddWithValue("@cod_b", clav.Text)
                                comando.Parameters.AddWithValue("@fechav", fecha_Activa)
                                comando.ExecuteNonQuery()
                                a = 1
                            Else
                                a = 0
                                ' With a = 0, ventas is left unchanged and the grid refresh is
                                ' skipped.
                                MessageBox.Show("Solo a habiertas", "Atencion", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                        Else
                            ' Without the PIEZAS limit, the matching line is updated
                            ' unconditionally with the merged quantity and recomputed totals.
                            Dim comando As OdbcCommand = New OdbcCommand("update ventas set subtotal=?,cantexis=?,tot_iva=? where elide=? and cod_b=? and fechav=?", cn)
                            comando.Parameters.AddWithValue("@subtotal", subtotal)
                            comando.Parameters.AddWithValue("@cantexis", cant0)
                            comando.Parameters.AddWithValue("@tot_iva", tot_iva)
                            comando.Parameters.AddWithValue("@elide", titulos.MR.Text)
                            comando.Parameters.AddWithValue("@cod_b", clav.Text)
                            comando.Parameters.AddWithValue("@fechav", fecha_Activa)

                            Dim v As Integer
                            v = comando.ExecuteNonQuery()
                            a = 1
                        End If
                    Else
                        If titulos.por_cada1.Checked = True And Trim(ydt.Rows(0).Item("tipo")) = "PIEZAS" Then
                            ' A new line's entered quantity must stay within cada1.
                            If cantidad.Value <= ydt.Rows(0).Item("cada1") Then
                                Dim c
                                ' The subtotal divides by 1 + iva directly, whereas the update
                                ' path divides imp_porc by 100 first. For example, precio 116,
                                ' quantity 1 and iva 0.16 give 100.
                                c = Val(ydt.Rows(0).Item("precio") * cantidad.Value) / (1 + ydt.Rows(0).Item("iva"))
                                ' The insert is positional with ten values, and ODBC binds ?
                                ' markers in the order parameters are added, so this order must
                                ' match the column order of ventas.
                                Dim comando As OdbcCommand = New OdbcCommand("insert into ventas values(?,?,?,?,?,?,?,?,?,?)", cn)
                                comando.Parameters.AddWithValue("@cod_b", clav.Text)
                                ' Item(2) through Item(5) are read by position from the productos
                                ' row, so reordering that table's columns changes what is copied
                                ' into the sale line.
                                comando.Parameters.AddWithValue("@descripcion", Trim(ydt.Rows(0).Item(3).ToString))
                                comando.Parameters.AddWithValue("@cantexis", cantidad.Value)
                                comando.Parameters.AddWithValue("@precio", Val(ydt.Rows(0).Item(2)))
                                comando.Parameters.AddWithValue("@tot_iva", Val(ydt.Rows(0).Item(2) * cantidad.Value))
                                comando.Parameters.AddWithValue("@idcatego", Trim(ydt.Rows(0).Item(4)))
                                comando.Parameters.AddWithValue("@elide", titulos.MR.Text)
                                comando.Parameters.AddWithValue("@subtotal", c)
                                comando.Parameters.AddWithValue("@imp_porc", Val(ydt.Rows(0).Item(5)))
                                comando.Parameters.AddWithValue("@fechav", fecha_Activa)
                                comando.ExecuteNonQuery()
                                a = 1
                            Else
                                a = 0
                                ' Focus goes back to clav before the message, although the form
                                ' still closes afterwards.
                                clav.Focus()
                                Dim resp As DialogResult
                                resp = MessageBox.Show("Solo a habiertas", "Atencion", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                        Else
                            ' a is set before the insert runs, so the refresh below follows this
                            ' branch.
                            a = 1
                            Dim c
                            c = Val(ydt.Rows(0).Item("precio") * cantidad.Value) / (1 + ydt.Rows(0).Item("iva"))
                            Dim comando As OdbcCommand = New OdbcCommand("insert into ventas values(?,?,?,?,?,?,?,?,?,?)", cn)
                            comando.Parameters.AddWithValue("@cod_b", clav.Text)
                            comando.Parameters.AddWithValue("@descripcion", Trim(ydt.Rows(0).Item(3).ToString))
                            comando.Parameters.AddWithValue("@cantexis", cantidad.Value)
                            comando.Parameters.AddWithValue("@precio", Val(ydt.Rows(0).Item(2)))
                            comando.Parameters.AddWithValue("@tot_iva", Val(ydt.Rows(0).Item(2) * cantidad.Value))
                            comando.Parameters.AddWithValue("@idcatego", Trim(ydt.Rows(0).Item(4)))
                            comando.Parameters.AddWithValue("@elide", titulos.MR.Text)
                            comando.Parameters.AddWithValue("@subtotal", c)
                            comando.Parameters.AddWithValue("@imp_porc", Val(ydt.Rows(0).Item(5)))
                            comando.Parameters.AddWithValue("@fechav", fecha_Activa)
                            Dim v As Integer
                            v = comando.ExecuteNonQuery()
                        End If
                    End If

                    ' The refresh runs only after a write and reloads every line for this register
                    ' and date into titulos.punto_venta.
                    If a = 1 Then
                        Dim dato4 As OdbcDataReader
                        Dim c4 As New OdbcCommand("select * from ventas where elide=? and fechav=?", cn)
                        c4.Parameters.AddWithValue("@elide", titulos.MR.Text)
                        c4.Parameters.AddWithValue("@fechav", fecha_Activa)
                        dato4 = c4.ExecuteReader()
                        Dim dt4 As New DataTable
                        dt4.Load(dato4)
                        titulos.punto_venta.DataSource = dt4
                        Dim dato11 As OdbcDataReader
                        ' One aggregate row: artis counts the lines, cant sums the quantities and
                        ' total sums tot_iva.
                        Dim c11 As New OdbcCommand("select count(*) as artis,sum(cantexis) as cant,sum(tot_iva) as total from ventas where elide=? and fechav=?", cn)
                        c11.Parameters.AddWithValue("@elide", titulos.MR.Text)
                        c11.Parameters.AddWithValue("@fechav", fecha_Activa)
                        dato11 = c11.ExecuteReader()
                        Dim dt11 As New DataTable
                        dt11.Load(dato11)

                        ' The format pattern is built from the trimmed titulos.fe text, then "0 ",
                        ' then formato_dec.
                        titulos.artis.Text = Format(dt11.Rows(0).Item("artis"), Trim(titulos.fe.Text) + "0 " & formato_dec)
                        titulos.canttotal.Text = "Total Articulos: " + Format(dt11.Rows(0).Item("cant"), Trim(titulos.fe.Text) + "0 " & formato_dec)
                        ' The money total always uses two decimals with thousands separators,
                        ' independent of formato_dec.
                        titulos.cantidad.Text = Format(dt11.Rows(0).Item("total"), "#,##0.00")
                    End If

                End If
            End If
        End Using
        ' Reached for every outcome, including an empty key, a missing product or a rejected
        ' quantity.
        titulos.clav.Text = ""
        titulos.clav.Focus()
        Close()
    End Sub

    Private Sub varios_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        clav.Text = ""
        ' The quantity defaults to 1, and its decimal places follow titulos.decimales, so
        ' fractional quantities depend on that setting.
        cantidad.Value = 1
        cantidad.DecimalPlaces = titulos.decimales.Value
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim resp As DialogResult
        ' Shows slp modally; this handler waits until that dialog closes.
        resp = slp.ShowDialog
    End Sub
End Class
