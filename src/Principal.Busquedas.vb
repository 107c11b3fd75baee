Imports System.Data.Odbc
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Microsoft.Office.Interop
Partial Public Class Principal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The connection opens on every click, but the lookup runs only when vticket holds text; Val
    ''' keeps just the leading number, so 0015 and 15x both search ticket 15, and the number is
    ''' concatenated into the SQL.
    ''' </summary>
    Private Sub BtnBuscarNumero_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnBuscarNumero.Click
        Using Conexion As OdbcConnection = BaseDatos.conexion()

            If Len(vticket.Text) > 0 Then
                Dim cm As New OdbcCommand(Cadenas.Texto(76409) & Val(vticket.Text), Conexion)
                Dim dr As OdbcDataReader
                Dim dt As New DataTable
                dr = cm.ExecuteReader()
                dt.Load(dr)
                tventa.DataSource = dt
                ' Columns are styled by position, so the query must return at least 13 columns in
                ' this order; column 9 keeps the plain number format, while 8 and 10 to 12 get the
                ' currency symbol in front.
                tventa.Columns(8).DefaultCellStyle.Format = Trim(moneda.Text) & Cadenas.Texto(14672) & ModGlobal.Formato
                tventa.Columns(9).DefaultCellStyle.Format = ModGlobal.Formato
                tventa.Columns(10).DefaultCellStyle.Format = Trim(moneda.Text) & Cadenas.Texto(14672) & ModGlobal.Formato

                tventa.Columns(11).DefaultCellStyle.Format = Trim(moneda.Text) & Cadenas.Texto(14672) & ModGlobal.Formato

                tventa.Columns(12).DefaultCellStyle.Format = Trim(moneda.Text) & Cadenas.Texto(14672) & ModGlobal.Formato

                If dt.Rows.Count > 0 Then
                    ' The summary query runs only when the ticket has lines, and the code requires
                    ' its first row to exist.
                    Dim cm5 As New OdbcCommand(Cadenas.Texto(76773) & Val(vticket.Text), Conexion)
                    Dim dr5 As OdbcDataReader
                    Dim dt5 As New DataTable
                    Dim total As Object
                    dr5 = cm5.ExecuteReader()
                    dt5.Load(dr5)
                    ' uttotal shows the difference of the two summary columns (for example, 1500
                    ' and 1200 give 300), while vttotal shows the first column alone.
                    total = (dt5.Rows(0)(Cadenas.Texto(75898)) - dt5.Rows(0)(Cadenas.Texto(75903)))
                    vttotal.Text = Cadenas.Texto(76167) & Format(dt5.Rows(0)(Cadenas.Texto(75898)), Trim(moneda.Text) & Cadenas.Texto(14672) & ModGlobal.Formato)
                    uttotal.Text = Cadenas.Texto(76194) & Format(total, Trim(moneda.Text) & Cadenas.Texto(14672) & ModGlobal.Formato)
                Else
                    ' With no lines, both labels fall back to the currency symbol and a fixed text
                    ' instead of a computed amount.
                    vttotal.Text = Cadenas.Texto(76167) & Trim(moneda.Text) & Cadenas.Texto(24401)
                    uttotal.Text = Cadenas.Texto(76194) & Trim(moneda.Text) & Cadenas.Texto(24401)
                End If
            End If
        End Using
    End Sub

    Private Sub BtnBuscarFechas_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnBuscarFechas.Click
        Using Conexion As OdbcConnection = BaseDatos.conexion()
            Dim tr, ta As Date
            ' CDate parses with the current culture and throws InvalidCastException on text that
            ' is not a date; both dates are then re-formatted with one format from Cadenas.
            tr = CDate(fperiodo1.Text)

            Dim rr As String = tr.ToString(Cadenas.Texto(16765))

            ta = CDate(fperiodo2.Text)

            Dim ra As String = ta.ToString(Cadenas.Texto(16765))
            ' The dates are concatenated between string fragments, not passed as parameters, and
            ' the same rr and ra feed both this list and the summary below.
            Dim cm1 As New OdbcCommand(Cadenas.Texto(76927) & rr & Cadenas.Texto(73173) & ra & Cadenas.Texto(3110), Conexion)
            Dim dr1 As OdbcDataReader
            Dim dt1 As New DataTable
            dr1 = cm1.ExecuteReader()
            dt1.Load(dr1)
            vperiodo.DataSource = dt1

            ' Here the positional styling reaches column 14, so the period query needs at least 15
            ' columns.
            vperiodo.Columns(8).DefaultCellStyle.Format = Trim(moneda.Text) & Cadenas.Texto(14672) & ModGlobal.Formato
            vperiodo.Columns(9).DefaultCellStyle.Format = ModGlobal.Formato
            vperiodo.Columns(10).DefaultCellStyle.Format = Trim(moneda.Text) & Cadenas.Texto(14672) & ModGlobal.Formato
            vperiodo.Columns(11).DefaultCellStyle.Format = Trim(moneda.Text) & Cadenas.Texto(14672) & ModGlobal.Formato
            vperiodo.Columns(12).DefaultCellStyle.Format = Trim(moneda.Text) & Cadenas.Texto(14672) & ModGlobal.Formato

            vperiodo.Columns(13).DefaultCellStyle.Format = Trim(moneda.Text) & Cadenas.Texto(14672) & ModGlobal.Formato

            vperiodo.Columns(14).DefaultCellStyle.Format = Trim(moneda.Text) & Cadenas.Texto(14672) & ModGlobal.Formato

            If dt1.Rows.Count > 0 Then
                Dim cm5 As New OdbcCommand(Cadenas.Texto(77309) & rr & Cadenas.Texto(73173) & ra & Cadenas.Texto(3110), Conexion)
                Dim dr5 As OdbcDataReader
                Dim dt5 As New DataTable
                Dim total As Object
                dr5 = cm5.ExecuteReader()
                dt5.Load(dr5)
                total = (dt5.Rows(0)(Cadenas.Texto(75898)) - dt5.Rows(0)(Cadenas.Texto(75903)))

                ' vpptotal shows the first summary column formatted as currency.
                vpptotal.Text = Cadenas.Texto(77529) & Format(dt5.Rows(0)(Cadenas.Texto(75898)), Trim(moneda.Text) & Cadenas.Texto(14672) & ModGlobal.Formato)

            End If
        End Using
    End Sub

    ''' <summary>
    ''' Each tick flips both notices together, so they blink in step at the timer's interval.
    ''' </summary>
    Private Sub TmrParpadeo_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TmrParpadeo.Tick
        If Not LblAviso1.Visible Then
            LblAviso1.Visible = True
            LblAviso2.Visible = True
        Else
            LblAviso1.Visible = False
            LblAviso2.Visible = False
        End If
    End Sub

    Private Sub BtnEliminarRegistro_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnEliminarRegistro.Click
        Using Conexion As OdbcConnection = BaseDatos.conexion()
            If DgvRegistros.CurrentRow IsNot Nothing Then
                ' The row whose trimmed first cell equals one reserved value is refused with a
                ' message; any other row is deleted by that value after OK, and the grid then
                ' reloads from a fixed query.
                If Trim(DgvRegistros.CurrentRow.Cells(0).Value) <> Cadenas.Texto(13617) Then
                    Dim respuesta As DialogResult = MessageBox.Show(Cadenas.Texto(70802) & Trim(DgvRegistros.CurrentRow.Cells(0).Value) & Cadenas.Texto(70837), Cadenas.Texto(6085), MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
                    If respuesta = DialogResult.OK Then
                        Dim cm2 As New OdbcCommand(Cadenas.Texto(77558) & "?" & Cadenas.Texto(3110), Conexion)
                        ' The key goes in as a parameter, and the reload runs on the same
                        ' connection, so the grid reflects the deletion.
                        cm2.Parameters.AddWithValue("?", DgvRegistros.CurrentRow.Cells(0).Value)
                        cm2.ExecuteNonQuery()
                        Dim cm As New OdbcCommand(Cadenas.Texto(15598), Conexion)
                        Dim dr As OdbcDataReader
                        Dim dt As New DataTable
                        dr = cm.ExecuteReader()
                        dt.Load(dr)
                        DgvRegistros.DataSource = dt
                    End If
                Else
                    Dim respuesta As DialogResult = MessageBox.Show(Cadenas.Texto(77627), Cadenas.Texto(2224), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End Using
    End Sub

    Private Sub BtnAbrirSecundario_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnAbrirSecundario.Click
        ' ShowDialog on the My.Forms default instance hides the form on close instead of disposing
        ' it, so the next opening reuses the same instance.
        My.Forms.FrmSecundario.ShowDialog()
    End Sub

    Private Sub CmbSeleccion_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CmbSeleccion.SelectedIndexChanged
        Using Conexion As OdbcConnection = BaseDatos.conexion()
            ' Each change of selection runs a statement with the selected item concatenated into
            ' it; nothing is read back.
            Dim cm2 As New OdbcCommand(Cadenas.Texto(77702) & CmbSeleccion.SelectedItem & Cadenas.Texto(3110), Conexion)
            cm2.ExecuteNonQuery()
        End Using
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox4.CheckedChanged
        ' The scale label and the port list are visible only while the box is checked.
        If CheckBox4.Checked Then
            Label2bascula.Visible = True
            puertos.Visible = True
        Else
            Label2bascula.Visible = False
            puertos.Visible = False
        End If
    End Sub
    Private Sub BtnAbrirAuxiliar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnAbrirAuxiliar.Click
        My.Forms.FrmAuxiliar.ShowDialog()
    End Sub

    Private Sub cli_eliminar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cli_eliminar.Click
        If cliGrid.RowCount > 0 Then
            ' Confirmation comes before the connection opens; on OK the client is deleted by its
            ' first cell, the full list reloads without the bcliente filter, columns 4 to 6 get
            ' currency formatting, and a second query supplies the count in TCLIENTES.
            Dim respuesta As DialogResult = MessageBox.Show(Cadenas.Texto(70802) & Trim(cliGrid.CurrentRow.Cells(0).Value) & Cadenas.Texto(70837), Cadenas.Texto(6085), MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
            Using Conexion As OdbcConnection = BaseDatos.conexion()
                If respuesta = DialogResult.OK Then
                    Dim cm2 As New OdbcCommand(Cadenas.Texto(70866) & "?" & Cadenas.Texto(3110), Conexion)
                    cm2.Parameters.AddWithValue("?", cliGrid.CurrentRow.Cells(0).Value)
                    cm2.ExecuteNonQuery()
                    Dim cm As New OdbcCommand(Cadenas.Texto(17258), Conexion)
                    Dim dr As OdbcDataReader
                    Dim dt As New DataTable
                    dr = cm.ExecuteReader()
                    dt.Load(dr)
                    cliGrid.DataSource = dt

                    cliGrid.Columns(6).DefaultCellStyle.Format = Trim(moneda.Text) & Cadenas.Texto(14672) & ModGlobal.Formato
                    cliGrid.Columns(5).DefaultCellStyle.Format = Trim(moneda.Text) & Cadenas.Texto(14672) & ModGlobal.Formato
                    cliGrid.Columns(4).DefaultCellStyle.Format = Trim(moneda.Text) & Cadenas.Texto(14672) & ModGlobal.Formato

                    Dim cm1 As New OdbcCommand(Cadenas.Texto(18988), Conexion)
                    Dim dr1 As OdbcDataReader
                    Dim dt1 As New DataTable
                    dr1 = cm1.ExecuteReader()
                    dt1.Load(dr1)

                    TCLIENTES.Text = Cadenas.Texto(19057) & Format(dt1.Rows(0)(Cadenas.Texto(19090)), Cadenas.Texto(4301))
                End If
            End Using
        End If
        ' Focus returns to the search box whether or not anything was deleted.
        bcliente.Focus()
    End Sub

    Private Sub bproducto_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bproducto.Click
    End Sub

    Private Sub bproducto_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles bproducto.GotFocus
        ' Clearing the box fires TextChanged when it held text, so entering the box relists with
        ' an empty filter.
        bproducto.Text = ""
    End Sub

    ''' <summary>
    ''' Runs on every keystroke with a fresh connection; por_nombre picks one of two queries,
    ''' otherwise the search is by code.
    ''' </summary>
    Private Sub bproducto_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles bproducto.TextChanged
        Using Conexion As OdbcConnection = BaseDatos.conexion()
            ' The typed text plus a fixed suffix from Cadenas is bound as the single parameter, so
            ' the text itself is not concatenated into the SQL.
            Dim filtro As String = bproducto.Text & Cadenas.Texto(30785)
            Dim sql As String
            If por_nombre.Checked Then
                sql = Cadenas.Texto(77763) & "?" & Cadenas.Texto(3110)
            Else
                sql = Cadenas.Texto(78059) & "?" & Cadenas.Texto(3110)
            End If
            Dim cm As New OdbcCommand(sql, Conexion)
            cm.Parameters.AddWithValue("?", filtro)
            Dim dr As OdbcDataReader
            Dim dt As New DataTable
            dr = cm.ExecuteReader()
            dt.Load(dr)
            inventario.DataSource = dt
        End Using
    End Sub

    Private Sub por_clave_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles por_clave.CheckedChanged
        ' Switching the search mode sends focus to bproducto; when it did not already have focus,
        ' its GotFocus clears it and so refreshes the list.
        bproducto.Focus()
    End Sub

    Private Sub inventario_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles inventario.GotFocus

    End Sub

    Private Sub cliGrid_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles cliGrid.GotFocus
        ' The grid passes focus straight to the search box, so typing always goes to the filter.
        bcliente.Focus()
    End Sub

End Class
