Partial Public Class Principal
    Inherits Form

    ''' <summary>
    ''' Handles one entry in the sale code box. It looks the code up, then does one of four things:
    ''' adds or increments a line on the active ticket, hands the item to frmCantidad, decodes a
    ''' 13-character code made of a prefix, a product part and a value, or offers to register an
    ''' unknown product. Every write uses ticket_activo.Text and ModGlobal.Usuario. After a write,
    ''' the grid and total labels are reloaded from the database rather than updated locally.
    ''' </summary>
    Private Sub ok_caja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok_caja.Click
        Dim c As Object
        Dim conSQL As Odbc.OdbcConnection

        ' The connection is opened outside the Try. The Finally below disposes it on every exit,
        ' including the early Exit Sub in the frmCantidad path and any exception, which is not
        ' caught here.
        conSQL = BaseDatos.conexion()

        Try
            ' An empty code box does nothing but take focus again.
            If clav.Text <> "" Then
                ' This query, with the code as its only parameter, decides the path. A first cell
                ' above zero sends the code down the direct branch; anything else leads to the
                ' prefixed-code handling further down.
                Dim cmdSQL As New Odbc.OdbcCommand(Cadenas.Obtener(52273) + "?" + Cadenas.Obtener(3110), conSQL)
                cmdSQL.Parameters.AddWithValue("?", clav.Text)
                Dim drdDatosSQLIngreso As Odbc.OdbcDataReader = cmdSQL.ExecuteReader
                Dim datos As New DataTable
                datos.Load(drdDatosSQLIngreso)

                ' This query returns the product row used below, read both by position and by
                ' column names taken from Cadenas. The same query text is reused later for the
                ' decoded product part of a prefixed code.
                Dim cmdSQLMaximoMovimiento As New Odbc.OdbcCommand(Cadenas.Obtener(71815) + "?" + Cadenas.Obtener(3110), conSQL)
                cmdSQLMaximoMovimiento.Parameters.AddWithValue("?", clav.Text)
                Dim drdDatosMaxMov As Odbc.OdbcDataReader = cmdSQLMaximoMovimiento.ExecuteReader
                Dim datosMovMax As New DataTable
                datosMovMax.Load(drdDatosMaxMov)

                ' The comparison is late bound. If the first query returned no rows, Rows(0)
                ' throws and the handler ends through Finally without writing.
                If datos.Rows(0)(0) > 0 Then
                    ' Looks for an existing line of this code on the active ticket for the current
                    ' user. The two ? markers are bound by position: ticket first, then code.
                    Dim cmdSQLMovimiento As New Odbc.OdbcCommand(Cadenas.Obtener(2912) + "?" + Cadenas.Obtener(3058) + "?" + Cadenas.Obtener(3085) + ModGlobal.Usuario + Cadenas.Obtener(3110), conSQL)
                    cmdSQLMovimiento.Parameters.AddWithValue("?", ticket_activo.Text)
                    cmdSQLMovimiento.Parameters.AddWithValue("?", clav.Text)
                    Dim drdDatosMovimientos As Odbc.OdbcDataReader = cmdSQLMovimiento.ExecuteReader
                    Dim datosMovimientos As New DataTable
                    datosMovimientos.Load(drdDatosMovimientos)

                    ' When column 1 of the product row, trimmed, equals a fixed text, the item is
                    ' passed to frmCantidad with the named column's value, column 3 as the title
                    ' and the scanned code. The handler then returns without writing a line here.
                    If Trim(datosMovMax.Rows(0)(1).ToString) = Cadenas.Obtener(2864) Then
                        My.Forms.frmCantidad.nudPrecio.Value = datosMovMax.Rows(0)(Cadenas.Obtener(2766))
                        My.Forms.frmCantidad.Text = Trim(datosMovMax.Rows(0)(3))
                        My.Forms.frmCantidad.txtCodigoDeBarra.Text = clav.Text
                        clav.Text = ""
                        My.Forms.frmCantidad.ActiveControl = My.Forms.frmCantidad.txtCantidad
                        My.Forms.frmCantidad.ShowDialog()
                        Exit Sub
                    End If

                    ' An existing line is incremented. MovNro is column 0 plus one, NuevaCantidad
                    ' is MovNro times column 1, and CostoV is NuevaCantidad divided by one plus
                    ' column 3. For example, 2, 10 and 0.21 give MovNro 3, NuevaCantidad 30 and
                    ' CostoV about 24.79.
                    If datosMovimientos.Rows.Count > 0 Then
                        Dim MovNro As Double = Val(datosMovimientos.Rows(0)(0) + 1)
                        Dim NuevaCantidad As Object = Val(MovNro) * datosMovimientos.Rows(0)(1)
                        Dim NuevoCosto As Double = Val(datosMovimientos.Rows(0)(3))
                        Dim CostoV As Double = Val(NuevaCantidad / (1 + NuevoCosto))

                        ' With suficiente checked and the product's named column equal to a fixed
                        ' text, MovNro must not exceed the column named by Cadenas.Obtener(3233).
                        ' Otherwise a message is shown, c becomes 0 and nothing is written. And
                        ' evaluates both sides, so the column is read even when the box is
                        ' unchecked.
                        If suficiente.Checked = True And Trim(datosMovMax.Rows(0)(Cadenas.Obtener(23250))) = Cadenas.Obtener(23271) Then
                            If MovNro <= datosMovMax.Rows(0)(Cadenas.Obtener(3233)) Then
                                ' The computed numbers are placed in the command text. Only the
                                ' ticket and the code go through the ? markers, in that order.
                                Dim CadenaSQL As Object = Cadenas.Obtener(3256) & CostoV & Cadenas.Obtener(3325) & MovNro & Cadenas.Obtener(3348) & NuevaCantidad & Cadenas.Obtener(3365) & "?" & Cadenas.Obtener(3058) & "?" & Cadenas.Obtener(3085) & ModGlobal.Usuario & Cadenas.Obtener(3110)
                                Dim cmdSQLInsertMovimientos = New Odbc.OdbcCommand(CadenaSQL, conSQL)
                                cmdSQLInsertMovimientos.Parameters.AddWithValue("?", ticket_activo.Text)
                                cmdSQLInsertMovimientos.Parameters.AddWithValue("?", clav.Text)
                                cmdSQLInsertMovimientos.ExecuteNonQuery()
                                c = 1
                            Else
                                c = 0
                                MessageBox.Show(Cadenas.Obtener(42848), Cadenas.Obtener(2224), MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                        Else
                            ' Without the check, the same update runs unconditionally.
                            Dim CadenaSQL As Object = Cadenas.Obtener(3256) & CostoV & Cadenas.Obtener(3325) & MovNro & Cadenas.Obtener(3348) & NuevaCantidad & Cadenas.Obtener(3365) & "?" & Cadenas.Obtener(3058) & "?" & Cadenas.Obtener(3085) & ModGlobal.Usuario & Cadenas.Obtener(3110)
                            Dim cmdSQLInsertMovimientos = New Odbc.OdbcCommand(CadenaSQL, conSQL)
                            cmdSQLInsertMovimientos.Parameters.AddWithValue("?", ticket_activo.Text)
                            cmdSQLInsertMovimientos.Parameters.AddWithValue("?", clav.Text)
                            cmdSQLInsertMovimientos.ExecuteNonQuery()
                            c = 1
                        End If
                    ElseIf suficiente.Checked = True And Trim(datosMovMax.Rows(0)(Cadenas.Obtener(23250))) = Cadenas.Obtener(23271) Then
                        If 1 <= datosMovMax.Rows(0)(Cadenas.Obtener(3233)) Then
                            ' PrecioSinIva is column 2 divided by one plus column 5. For example,
                            ' 121 and 0.21 give 100.
                            Dim PrecioSinIva As Double = Val(datosMovMax.Rows(0)(2)) / (1 + Val(datosMovMax.Rows(0)(5)))
                            Dim CadenaSQL As String = Cadenas.Obtener(3551) & "?" & Cadenas.Obtener(3797) & "?" & Cadenas.Obtener(72069) & Val(datosMovMax.Rows(0)(2)) & Cadenas.Obtener(3813) & Val(datosMovMax.Rows(0)(2)) & Cadenas.Obtener(3818) & "?" & Cadenas.Obtener(3797) & "?" & Cadenas.Obtener(3825) & PrecioSinIva & Cadenas.Obtener(3813) & Val(datosMovMax.Rows(0)(5)) & Cadenas.Obtener(3818) & ModGlobal.Usuario & Cadenas.Obtener(3838)
                            Dim cmdSQLInsertMovimientos = New Odbc.OdbcCommand(CadenaSQL, conSQL)
                            ' The four markers are bound in order: scanned code, trimmed column 3,
                            ' trimmed column 4, then the ticket.
                            cmdSQLInsertMovimientos.Parameters.AddWithValue("?", clav.Text)
                            cmdSQLInsertMovimientos.Parameters.AddWithValue("?", Trim(datosMovMax.Rows(0)(3).ToString))
                            cmdSQLInsertMovimientos.Parameters.AddWithValue("?", Trim(datosMovMax.Rows(0)(4)))
                            cmdSQLInsertMovimientos.Parameters.AddWithValue("?", ticket_activo.Text)
                            cmdSQLInsertMovimientos.ExecuteNonQuery()

                            c = 1
                        Else
                            c = 0
                            clav.Focus()
                            MessageBox.Show(Cadenas.Obtener(42848), Cadenas.Obtener(2224), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Else
                        ' c is set before the insert. If the insert throws, the Finally still runs
                        ' and nothing is reloaded.
                        c = 1
                        Dim PrecioSinIva As Double = Val(datosMovMax.Rows(0)(2)) / (1 + Val(datosMovMax.Rows(0)(5)))
                        Dim CadenaSQL As String = Cadenas.Obtener(3551) & "?" & Cadenas.Obtener(3797) & "?" & Cadenas.Obtener(72069) & Val(datosMovMax.Rows(0)(2)) & Cadenas.Obtener(3813) & Val(datosMovMax.Rows(0)(2)) & Cadenas.Obtener(3818) & "?" & Cadenas.Obtener(3797) & "?" & Cadenas.Obtener(3825) & PrecioSinIva & Cadenas.Obtener(3813) & Val(datosMovMax.Rows(0)(5)) & Cadenas.Obtener(3818) & ModGlobal.Usuario & Cadenas.Obtener(3838)
                        Dim cmdSQLInsertMovimientos = New Odbc.OdbcCommand(CadenaSQL, conSQL)
                        cmdSQLInsertMovimientos.Parameters.AddWithValue("?", clav.Text)
                        cmdSQLInsertMovimientos.Parameters.AddWithValue("?", Trim(datosMovMax.Rows(0)(3).ToString))
                        cmdSQLInsertMovimientos.Parameters.AddWithValue("?", Trim(datosMovMax.Rows(0)(4)))
                        cmdSQLInsertMovimientos.Parameters.AddWithValue("?", ticket_activo.Text)
                        cmdSQLInsertMovimientos.ExecuteNonQuery()
                    End If
                    ' c is 1 only when a write ran. After a refusal, the grid and totals are left
                    ' as they were.
                    If c = 1 Then
                        Dim cmdSQLsoloMovin As New Odbc.OdbcCommand(Cadenas.Obtener(3843) & "?" & Cadenas.Obtener(3085) & ModGlobal.Usuario & Cadenas.Obtener(3110), conSQL)
                        cmdSQLsoloMovin.Parameters.AddWithValue("?", ticket_activo.Text)
                        Dim drdDatosSoloMovin As Odbc.OdbcDataReader = cmdSQLsoloMovin.ExecuteReader
                        Dim datosMov As New DataTable
                        datosMov.Load(drdDatosSoloMovin)
                        ' Binding a new table each time replaces the grid with the ticket's
                        ' current lines for this user.
                        Gridcaja.DataSource = datosMov

                        Dim cmdSQLSoloTotales As New Odbc.OdbcCommand(Cadenas.Obtener(4003) & "?" & Cadenas.Obtener(3085) & ModGlobal.Usuario & Cadenas.Obtener(3110), conSQL)
                        cmdSQLSoloTotales.Parameters.AddWithValue("?", ticket_activo.Text)
                        Dim drdDatosSoloTotales As Odbc.OdbcDataReader = cmdSQLSoloTotales.ExecuteReader
                        Dim datosTotales As New DataTable
                        datosTotales.Load(drdDatosSoloTotales)
                        ' The currency format is moneda's trimmed text, then a fixed piece, then
                        ' ModGlobal.Formato. txtNro shows column 2 of the totals row with its own
                        ' fixed format.
                        subtot_caja.Text = Format(datosTotales.Rows(0)(Cadenas.Obtener(4205)), Trim(moneda.Text) & Cadenas.Obtener(14672) & ModGlobal.Formato)
                        total_venta.Text = Cadenas.Obtener(15276) & Format(datosTotales.Rows(0)(Cadenas.Obtener(4256)), Trim(moneda.Text) & Cadenas.Obtener(14672) & ModGlobal.Formato)
                        txtNro.Text = Format(datosTotales.Rows(0)(2), Cadenas.Obtener(42358))
                    End If

                    ' The box is cleared for the next entry whether or not a line was written.
                    clav.Text = ""
                    clav.Focus()
                Else
                    ' A code not found directly is decoded only when iniciales has text and the
                    ' box holds exactly 13 characters. Anything else goes to the registration
                    ' offer.
                    If iniciales.Text.Length > 0 And clav.Text.Length = 13 Then
                        ' casete is the prefix length and casete2 the rest. For a 1-character
                        ' prefix, casete2 is 12 and the product part is zero-based characters 1 to
                        ' 6. The value comes from characters 7 and 8 plus 9 to 11, joined by a
                        ' fixed text, and character 12 is not read. A 2-character prefix gives a
                        ' 5-character product part and starts the value at character 8.
                        Dim casete As Integer = Trim(iniciales.Text).Length
                        Dim casete2 As Integer = Trim(clav.Text).Length - casete

                        ' Leading zeros are stripped from the product part. For example, 000123
                        ' becomes 123.
                        Dim geromedio As String = CadenaSinCeros(clav.Text.Substring(casete, casete2 - 6))
                        ' preclose and UnidadDeMil are read from the same characters, so they
                        ' always hold the same number. The bascula_peso branch decides whether
                        ' that number counts as a quantity or as an amount.
                        Dim preclose As Double = Val(clav.Text.Substring(casete + 6, 2) & Cadenas.Obtener(72084) & clav.Text.Substring(casete + 8, 3))
                        Dim UnidadDeMil As Double = Val(clav.Text.Substring(casete + 6, 2) & Cadenas.Obtener(72084) & clav.Text.Substring(casete + 8, 3))

                        ' The same product query as above runs with the decoded product part
                        ' instead of the full scanned code.
                        Dim cmdSQLRibGer As New Odbc.OdbcCommand(Cadenas.Obtener(71815) + "?" + Cadenas.Obtener(3110), conSQL)
                        cmdSQLRibGer.Parameters.AddWithValue("?", geromedio)
                        Dim drdDatosSQLRibGer As Odbc.OdbcDataReader = cmdSQLRibGer.ExecuteReader
                        Dim datosRibGer As New DataTable
                        datosRibGer.Load(drdDatosSQLRibGer)

                        ' If no product matches the decoded part, answering Yes opens
                        ' frmAltaProducto with the full 13-character code, and No clears the box.
                        If datosRibGer.Rows.Count < 1 Then
                            Dim opcion As MsgBoxResult = MsgBox(Cadenas.Obtener(72087), MsgBoxStyle.YesNo, Cadenas.Obtener(2224))
                            If opcion = MsgBoxResult.Yes Then
                                My.Forms.frmAltaProducto.txtCodigoDeBarra.Text = clav.Text
                                My.Forms.frmAltaProducto.ShowDialog()
                            Else
                                clav.Text = ""
                                clav.Focus()
                            End If
                        Else
                            Dim CadenaSQL As Object
                            ' With bascula_peso checked, the value is a quantity. The line amount
                            ' is the column named by Cadenas.Obtener(2766) times the value, and
                            ' PrecioSinIva divides it by one plus the column named by
                            ' Cadenas.Obtener(3216). For example, 10, 1.5 and 0.21 give an amount
                            ' of 15 and a PrecioSinIva of about 12.40.
                            If bascula_peso.Checked = True Then
                                Dim Cantidad As Double = preclose
                                Dim PrecioSinIva As Double = Val(datosRibGer.Rows(0)(Cadenas.Obtener(2766)) * preclose) / (1 + Val(datosRibGer.Rows(0)(Cadenas.Obtener(3216))))
                                Dim Canti As Object = datosRibGer.Rows(0)(Cadenas.Obtener(2766)) * preclose
                                CadenaSQL = Cadenas.Obtener(3551) & "?" & Cadenas.Obtener(3797) & "?" & Cadenas.Obtener(72204) & Cantidad & Cadenas.Obtener(3813) & (Val(datosRibGer.Rows(0)(2))) & Cadenas.Obtener(3813) & Canti & Cadenas.Obtener(3818) & "?" & Cadenas.Obtener(3797) & "?" & Cadenas.Obtener(3825) & PrecioSinIva & Cadenas.Obtener(3813) & Val(datosRibGer.Rows(0)(5)) & Cadenas.Obtener(3818) & ModGlobal.Usuario & Cadenas.Obtener(3838)
                            Else
                                ' Otherwise the value is an amount, and the quantity is the value
                                ' divided by the named column, so 15 with 10 gives 1.5.
                                ' PrecioSinIva is then 15 divided by 1.21.
                                Dim Cantidad As Object = UnidadDeMil / datosRibGer.Rows(0)(Cadenas.Obtener(2766))
                                Dim PrecioSinIva As Double = UnidadDeMil / (1 + Val(datosRibGer.Rows(0)(Cadenas.Obtener(3216))))
                                Dim Canti As Double = UnidadDeMil
                                CadenaSQL = Cadenas.Obtener(3551) & "?" & Cadenas.Obtener(3797) & "?" & Cadenas.Obtener(72204) & Cantidad & Cadenas.Obtener(3813) & (Val(datosRibGer.Rows(0)(2))) & Cadenas.Obtener(3813) & Canti & Cadenas.Obtener(3818) & "?" & Cadenas.Obtener(3797) & "?" & Cadenas.Obtener(3825) & PrecioSinIva & Cadenas.Obtener(3813) & Val(datosRibGer.Rows(0)(5)) & Cadenas.Obtener(3818) & ModGlobal.Usuario & Cadenas.Obtener(3838)
                            End If
                            Dim cmdSQLInsertMovimientos2 = New Odbc.OdbcCommand(CadenaSQL, conSQL)
                            ' Unlike the direct path, the first marker gets the decoded product
                            ' part, not the full scanned code. The order is product part, trimmed
                            ' columns 3 and 4, then ticket.
                            cmdSQLInsertMovimientos2.Parameters.AddWithValue("?", geromedio)
                            cmdSQLInsertMovimientos2.Parameters.AddWithValue("?", Trim(datosRibGer.Rows(0)(3).ToString))
                            cmdSQLInsertMovimientos2.Parameters.AddWithValue("?", Trim(datosRibGer.Rows(0)(4)))
                            cmdSQLInsertMovimientos2.Parameters.AddWithValue("?", ticket_activo.Text)
                            cmdSQLInsertMovimientos2.ExecuteNonQuery()

                            ' This path always reloads the grid and totals after its insert, using
                            ' the same queries as the direct path.
                            Dim cmdSQLsoloMovin2 As New Odbc.OdbcCommand(Cadenas.Obtener(3843) & "?" & Cadenas.Obtener(3085) & ModGlobal.Usuario & Cadenas.Obtener(3110), conSQL)
                            cmdSQLsoloMovin2.Parameters.AddWithValue("?", ticket_activo.Text)
                            Dim drdDatosSoloMovin2 As Odbc.OdbcDataReader = cmdSQLsoloMovin2.ExecuteReader
                            Dim datosMovSoloTot As New DataTable
                            datosMovSoloTot.Load(drdDatosSoloMovin2)
                            Gridcaja.DataSource = datosMovSoloTot

                            Dim cmdSQLSoloTotales2 As New Odbc.OdbcCommand(Cadenas.Obtener(4003) & "?" & Cadenas.Obtener(3085) & ModGlobal.Usuario & Cadenas.Obtener(3110), conSQL)
                            cmdSQLSoloTotales2.Parameters.AddWithValue("?", ticket_activo.Text)
                            Dim drdDatosSoloTotales2 As Odbc.OdbcDataReader = cmdSQLSoloTotales2.ExecuteReader
                            Dim datosTotales2 As New DataTable
                            datosTotales2.Load(drdDatosSoloTotales2)

                            subtot_caja.Text = Format(datosTotales2.Rows(0)(Cadenas.Obtener(4205)), Trim(moneda.Text) & Cadenas.Obtener(14672) & ModGlobal.Formato)
                            total_venta.Text = Cadenas.Obtener(15276) & Format(datosTotales2.Rows(0)(Cadenas.Obtener(4256)), Trim(moneda.Text) & Cadenas.Obtener(14672) & ModGlobal.Formato)
                            txtNro.Text = Format(datosTotales2.Rows(0)(2), Cadenas.Obtener(42358))
                            clav.Text = ""
                            clav.Focus()
                        End If
                    Else
                        ' Reached when the code is unknown and is not a 13-character prefixed
                        ' code. The registration offer works as above.
                        Dim opcion As MsgBoxResult = MsgBox(Cadenas.Obtener(72087), MsgBoxStyle.YesNo, Cadenas.Obtener(2224))
                        If opcion = MsgBoxResult.Yes Then
                            My.Forms.frmAltaProducto.txtCodigoDeBarra.Text = clav.Text
                            My.Forms.frmAltaProducto.ShowDialog()
                        Else
                            clav.Text = ""
                            clav.Focus()
                        End If
                    End If
                End If
            Else
                clav.Focus()
            End If
        Finally
            ' Disposing here covers every path through the handler, since no other code closes
            ' conSQL.
            If Not conSQL Is Nothing Then conSQL.Dispose()
        End Try
    End Sub

End Class
