Imports System.Drawing.Printing
Imports System.Data.Odbc
Imports System.Data.SqlClient
Imports System.IO.Ports
Partial Public Class Principal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the part of sEntrada that starts at its first character other than "0", using
    ''' 1-based Mid positions. For example "000450" gives "450", and "1200" stays "1200" because
    ''' only leading zeros are dropped. When sEntrada is empty or holds only zeros, the loop never
    ''' assigns sVuelta, so the function returns Nothing. The sale handler uses it to strip the
    ''' padding from the product part of a scanned code.
    ''' </summary>
    Function CadenaSinCeros(ByVal sEntrada As String) As String
        Dim lLongitud As Integer
        Dim ii As Integer
        Dim sVuelta As String

        lLongitud = Len(sEntrada)

        For ii = 1 To lLongitud Step 1
            If Mid(sEntrada, ii, 1) <> "0" Then
                ' Mid without a length takes everything from position ii to the end, so inner and
                ' trailing zeros are kept.
                sVuelta = Mid(sEntrada, ii)
                Exit For
            End If
        Next
        CadenaSinCeros = sVuelta
    End Function

    Private Sub btnQuitarProducto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnQuitarProducto.Click

        ' RowCount only gates the action on the grid having rows. The row actually removed is the
        ' grid's CurrentRow.
        Dim indice As Integer = dgProductos.RowCount

        If indice > 0 Then
            ' Nothing is deleted or refreshed unless the user answers OK.
            Dim result As DialogResult = MessageBox.Show("Está seguro de QUITAR este producto?", "Baja verficación", MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
            If result = DialogResult.OK Then
                Dim conexcionSQL As OdbcConnection = BaseDatos.conexion()
                Dim sqlcmd As OdbcCommand
                Dim lector As OdbcDataReader

                ' ODBC binds the ? markers by position and ignores the parameter names. The three
                ' AddWithValue calls below must stay in the same order as the markers: code from
                ' the current grid row, description from txtDescripcion, then the current user's
                ' ID.
                sqlcmd = New OdbcCommand("DELETE FROM Inventarios_Computadores WHERE Codigo_Producto=? AND Descrip_Producto=? AND ID=?", conexcionSQL)
                sqlcmd.Parameters.AddWithValue("@Codigo_Producto", Convert.ToString(dgProductos.CurrentRow.Cells(0).Value))
                sqlcmd.Parameters.AddWithValue("@Descrip_Producto", txtDescripcion.Text)
                sqlcmd.Parameters.AddWithValue("@ID", "" & Usuario)
                sqlcmd.ExecuteNonQuery()

                'Actualización de la tabla principal
                sqlcmd = New OdbcCommand("SELECT Codigo_Producto,Descrip_Producto,Cantidad,Existencia_Verificado,Diferencia FROM Inventarios_Computadores WHERE Codigo_Producto=? AND ID=?", conexcionSQL)
                ' The grid is reloaded by the code typed in txtCodigoProducto, not by the code of
                ' the deleted row, so it shows what remains for that code and this user.
                sqlcmd.Parameters.AddWithValue("@Codigo_Producto", txtCodigoProducto.Text)
                sqlcmd.Parameters.AddWithValue("@ID", "" & Usuario)

                lector = sqlcmd.ExecuteReader()

                Dim dtTable As DataTable

                dtTable = New DataTable()
                ' Load reads the whole reader into the table, and binding the new table replaces
                ' the grid contents.
                dtTable.Load(lector)
                dgProductos.DataSource = dtTable
                Dim dtTable2 As DataTable
                Dim dato As Integer
                'Tabla tempora


                sqlcmd = New OdbcCommand("SELECT SUM(Diferencia) FROM Inventarios_Computadores WHERE Codigo_Producto=? AND ID=?", conexcionSQL)
                ' The sum uses the same code and user filter as the grid query, again with
                ' parameters in marker order.
                sqlcmd.Parameters.AddWithValue("@Codigo_Producto", txtCodigoProducto.Text)
                sqlcmd.Parameters.AddWithValue("@ID", "" & Usuario)

                lector = sqlcmd.ExecuteReader()

                dtTable2 = New DataTable()
                dtTable2.Load(lector)
                ' dato is the length of the sum's text, not the sum itself. When no rows remain,
                ' SUM yields DBNull, its text has length 0 and dato is 0, so the else branch below
                ' resets the labels.
                dato = Len(dtTable2.Rows(0)(0).ToString())


                'Fin de la tabla temporal
                If dtTable.Rows.Count > 0 And dato > 0 Then
                    txtExistenciaFisica.Text = Format(dtTable.Rows(0)(3), Trim(txtCantidad.Text) & "" & ModGlobal.Formato)
                    lblCantidadDiferencia.Text = "Cantidad: " & Format(dtTable.Rows(0)(2), Trim(txtCantidad.Text) & "" & ModGlobal.Formato)
                    ' The "00" format pads to at least two digits, so 5 shows as 05 and 123 stays
                    ' 123.
                    lblDiferencia.Text = Format(dtTable.Rows(0)(4), "00")
                Else
                    ' With nothing left, both quantity displays fall back to the trimmed
                    ' txtCantidad text followed by a period, and the difference shows 0.
                    lblCantidadDiferencia.Text = "Cantidad: " & Trim(txtCantidad.Text) & "."
                    lblDiferencia.Text = "0"
                    txtExistenciaFisica.Text = Trim(txtCantidad.Text) & "."
                End If

                lblObservaciones.Text = "El producto ha sido QUITADO del listado."
                lblObservaciones.Visible = True
                ' Esperar keeps the notice visible for about one second while still pumping window
                ' messages, then the notice is hidden again.
                Esperar(1)
                lblObservaciones.Visible = False

                txtCodigoProducto.Focus()
            End If
        Else
            ' With an empty grid the click only returns focus to the code box.
            txtCodigoProducto.Focus()
        End If

    End Sub

    Private Sub BuscarProductoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BuscarProductoToolStripMenuItem.Click

        Dim result As DialogResult
        ' ShowDialog blocks this handler until the dialog closes. The result is not used.
        result = frmInventarioMostrarProducto.ShowDialog()

    End Sub

    Private Sub btnActualizarRegistro_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnActualizarRegistro.Click
        ' The Using block disposes the connection even when the statement throws, in which case
        ' the message box after it is never shown.
        Using conexcionSQL As OdbcConnection = BaseDatos.conexion()
            Dim sqlcmd As OdbcCommand

            sqlcmd = New OdbcCommand("" & Trim(txtActualizar1.Text) & "" & txtActualizar2.Text & "" & txtActualizar3.Text & "" & txtActualizar4.Text & "" & txtActualizar5.Text & "" & txtActualizar6.Text & "'", conexcionSQL)
            sqlcmd.ExecuteNonQuery()
        End Using
        MessageBox.Show("", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub btnModificarDatos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnModificarDatos.Click
        ' Here the message box is shown inside the Using block, so it appears before the
        ' connection is disposed.
        Using conexcionSQL As OdbcConnection = BaseDatos.conexion()
            Dim sqlcmd As OdbcCommand
            Dim consulta As String

            consulta = "" & Trim(txtModificar1.Text) & "" & Trim(txtModificar2.Text) & "" & Trim(txtModificar3.Text) & "" & Trim(txtModificar4.Text) & "'"
            sqlcmd = New OdbcCommand(consulta, conexcionSQL)
            sqlcmd.ExecuteNonQuery()
            MessageBox.Show("", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Using
    End Sub

    Private Sub inventario_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles inventario.DoubleClick
        ' The report dialog opens only when the inventario grid has at least one row.
        If inventario.RowCount > 0 Then
            Dim result1 As DialogResult
            result1 = frmReporteInventario.ShowDialog()
        End If
    End Sub

    Private Sub btnAplicarAjusteInventario_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAplicarAjusteInventario.Click
        Dim result As DialogResult
        result = frmBuscarAjuste.ShowDialog()
    End Sub

    Private Sub btnBuscarDiferenciaFecha_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarDiferenciaFecha.Click
        Using conexcionSQL As OdbcConnection = BaseDatos.conexion()

            Dim sqlcmd As OdbcCommand
            Dim lector As OdbcDataReader

            ' Assigning the text to a Date converts it with the current culture. Text that is not
            ' a date throws an InvalidCastException before any query runs.
            Dim fechaInicio As Date = txtFechaInicio.Text
            ' The custom format writes the month first, with two-digit month and day and a
            ' four-digit year. The slash is replaced by the current culture's date separator.
            Dim inicio As String = fechaInicio.ToString("MM/dd/yyyy")
            Dim fechaFin As Date = txtFechaFin.Text
            Dim fin As String = fechaFin.ToString("MM/dd/yyyy")

            ' BETWEEN includes both end dates. The same two strings are reused by both total
            ' queries below, so all three queries cover the same range.
            sqlcmd = New OdbcCommand("SELECT Registros.* FROM Registros WHERE Fecha BETWEEN '" & inicio & "' AND '" & fin & "'", conexcionSQL)

            lector = sqlcmd.ExecuteReader()
            Dim dtTable As DataTable

            dtTable = New DataTable()
            dtTable.Load(lector)
            dtgRegistro.DataSource = dtTable
            ' Column index 5 of the result gets the same numeric format used for the labels. The
            ' index depends on the column order of Registros.
            dtgRegistro.Columns(5).DefaultCellStyle.Format = Trim(txtCantidad.Text) & "" & ModGlobal.Formato
            ' The totals are only recalculated when the range has rows. An empty range leaves both
            ' labels with their previous text.
            If dtTable.Rows.Count > 0 Then
                Dim sqlcmd2 As OdbcCommand
                Dim lector3 As OdbcDataReader
                Dim lector4 As OdbcDataReader
                Dim dtTable3 As DataTable
                Dim dtTable4 As DataTable

                sqlcmd2 = New OdbcCommand("SELECT SUM(Existencia_Verificado) FROM Registros WHERE Fecha BETWEEN '" & inicio & "' AND '" & fin & "'", conexcionSQL)
                lector3 = sqlcmd2.ExecuteReader()
                dtTable3 = New DataTable()
                dtTable3.Load(lector3)
                ' SUM yields DBNull when there are no non-null values. In that case the label
                ' shows the trimmed txtCantidad text and a period instead of a formatted number.
                If Not IsDBNull(dtTable3.Rows(0)(0)) Then
                    lblExistenciaFisicaVerificado.Text = "Existencia física verificado: " & Format(dtTable3.Rows(0)(0), Trim(txtCantidad.Text) & "" & ModGlobal.Formato)
                Else
                    lblExistenciaFisicaVerificado.Text = "Existencia física verificado: " & Trim(txtCantidad.Text) & "."
                End If

                ' sqlcmd is reused for the second total, since the first command's rows are
                ' already held in dtTable3.
                sqlcmd = New OdbcCommand("SELECT SUM(Diferencia) FROM Registros WHERE Fecha BETWEEN '" & inicio & "' AND '" & fin & "'", conexcionSQL)
                lector4 = sqlcmd.ExecuteReader()
                dtTable4 = New DataTable()
                dtTable4.Load(lector4)
                If Not IsDBNull(dtTable4.Rows(0)(0)) Then
                    lblDiferenciaGeneral2.Text = "Diferencia: " & Format(dtTable4.Rows(0)(0), Trim(txtCantidad.Text) & "" & ModGlobal.Formato)
                Else
                    lblDiferenciaGeneral2.Text = "Diferencia: " & Trim(txtCantidad.Text) & "."
                End If
            End If
        End Using
        'Fin sumar diferencia física
    End Sub

    Private Sub btnDevolucionesCliente_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDevolucionesCliente.Click
        ' The returns dialog opens only when the sale type label differs from NotaCredito.
        If lblTipoNotaVenta.Text <> NotaCredito Then
            Dim result As DialogResult
            result = frmVerNotaVentaDevolucionesRealizados.ShowDialog()
        End If
    End Sub

    Private Sub btnImprimirComprasClientes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImprimirComprasClientes.Click
        Dim result As DialogResult
        result = frmCompraClienteReporte.ShowDialog()
    End Sub


    Private Sub btnListaPrecioVentaImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnListaPrecioVentaImprimir.Click
        Dim result As DialogResult
        result = frmBuscarListaCliente.ShowDialog()
    End Sub



    Private Sub btnImprimirRequisicion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImprimirRequisicion.Click
        Using conexcionSQL As OdbcConnection = BaseDatos.conexion()
            Dim sqlcmd As OdbcCommand
            Dim miFecha2 As Date
            Dim lector As OdbcDataReader

            ' Both requisition dates are converted and formatted the same way as in
            ' btnBuscarDiferenciaFecha_Click, and BETWEEN includes both ends.
            Dim miFecha As Date = txtFechaRequision.Text

            Dim fechaDesde As String = miFecha.ToString("MM/dd/yyyy")

            miFecha2 = txtFechaRequisionFin.Text
            Dim fechaHasta As String = miFecha2.ToString("MM/dd/yyyy")

            sqlcmd = New OdbcCommand("SELECT Requision.* FROM Requision WHERE Fecha_Requisicion BETWEEN '" & fechaDesde & "' AND '" & fechaHasta & "'", conexcionSQL)

            lector = sqlcmd.ExecuteReader()

            Dim dtTable As DataTable

            dtTable = New DataTable()
            dtTable.Load(lector)

            dtgReporteRequisicion.DataSource = dtTable
            ' Unlike the registro grid, column 6 here is formatted with ModGlobal.Formato alone,
            ' without the txtCantidad prefix.
            dtgReporteRequisicion.Columns(6).DefaultCellStyle.Format = ModGlobal.Formato
            dtgReporteRequisicion.Focus()

        'Fin SQL
        End Using
    End Sub

    Private Sub ImprimirCodigoBarra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The port is COM4 at 9600 baud, no parity, 8 data bits and one stop bit. The Using block
        ' disposes the port even when a write throws.
        Using ObjetoSerial As New SerialPort("Com4", 9600, Parity.None, 8, StopBits.One)

            ObjetoSerial.Open()

            ObjetoSerial.WriteLine(Chr(&H1B) & "* 01234567890") 'Imprimir código de barra
            ObjetoSerial.WriteLine(Chr(&H1B) & "* 01234567890") 'Imprimir código de barra

            ObjetoSerial.Write(New Byte() {&HA, &HE2, &HFF}, 0, 3)
            ObjetoSerial.Write(New Byte() {&H1B, &H70, &H0, &H3C, &H78}, 0, 5)
            ObjetoSerial.Write(New Byte() {&H1B, &H6D, &H0}, 0, 3)

            ObjetoSerial.Close()
        End Using
    End Sub

    Private Sub dtgProductosFaltantes_DoubleClick_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtgProductosFaltantes.DoubleClick
        ' The delete dialog opens only when ReportesPendientesMas is enabled and a row is current.
        ' When ReportesPendientesMas is disabled, the credential message is shown instead.
        If ReportesPendientesMas.Enabled Then
            If dtgProductosFaltantes.CurrentRow IsNot Nothing Then
                Dim result As DialogResult
                result = frmEliminarPendiente.ShowDialog()
            End If
        Else
            Dim result As DialogResult
            result = MessageBox.Show("Verificar ID Usuario y Contraseña!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End If
    End Sub

    Private Sub dgProductos_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgProductos.GotFocus
        ' Whenever the grid receives focus it hands it straight back to txtCodigoProducto, so
        ' typed or scanned input keeps going to the code box.
        txtCodigoProducto.Focus()
    End Sub

    Private Sub dtgProductosFaltantes_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dtgProductosFaltantes.KeyPress, inventario.KeyPress
        ' The KeyChar comparison is case-sensitive, so only lower-case t opens the search, in
        ' either of the two grids this handler serves.
        If e.KeyChar = "t"c Then
            frmBuscarProductoPendiente.ShowDialog()
        End If
    End Sub

    Private Sub dtgProductosFaltantes_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtgProductosFaltantes.KeyUp
        ' Only F6, F7 and F9 to F12 do anything. F9 to F11 show panels without a dialog, and the
        ' others open modal forms.
        Select Case e.KeyCode
            Case Keys.F6
                frmAgregarPendiente.ShowDialog()
            Case Keys.F7
                frmEliminarPendiente.ShowDialog()
            Case Keys.F9
                pnlPendientes.Show()
            Case Keys.F10
                pnlUbicacion.Show()
            Case Keys.F11
                pnlEnvios.Show()
            Case Keys.F12
                frmVerNotaVentaDevolucionesRealizados.ShowDialog()
        End Select
    End Sub

End Class
