''' <summary>
''' Builds a daily cash-register closing for one cashier and one date. On load it fills the cashier
''' list from active users. The ok button then runs a series of parameterized ODBC queries over a
''' single connection that sum cash entries, exits, starting cash, credit payments, cash sales and
''' cancellations, and shows each with the currency symbol taken from General.tot. The closing total
''' is computed from those sums, and the utilidad_corte procedure is called before the profit row is
''' read from resulta_util. The print button sends the sales, total and profit labels, as left by
''' the last ok click, to the ticket printer named in General.
''' </summary>
Public Class corte_caja

    Private Sub corte_caja_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Hands focus back to General.cliente whenever this form is disposed.
        General.cliente.Focus()
    End Sub

    Private Sub corte_caja_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Grid1.DataSource = Nothing
        Grid2.DataSource = Nothing
        detalle.DataSource = Nothing
        ' Each label starts as its caption plus the trimmed currency symbol plus "0", the same
        ' placeholder ok_Click uses when a sum is null; for example, with "$" entradas shows
        ' "Entradas a Caja $0".
        Me.entradas.Text = "Entradas a Caja " + Trim(General.tot.Text) + "0"
        Me.salidas.Text = "Salidas de Caja " + Trim(General.tot.Text) + "0"
        Me.dinero_inicial.Text = "Dinero Inicial " + Trim(General.tot.Text) + "0"
        Me.abonos.Text = "Abonos a Crédito " + Trim(General.tot.Text) + "0"
        Me.ventas.Text = "Ventas Menudeo " + Trim(General.tot.Text) + "0"
        Me.utilidad.Text = "Utilidad " + Trim(General.tot.Text) + "0"
        Me.total.Text = "Corte de Caja " + Trim(General.tot.Text) + "0"
        Using conex As Odbc.OdbcConnection = BaseDatos.conexion()
            'cajero
            Grid1.Font = New Font("Tahoma", 10, FontStyle.Regular)
            Grid2.Font = New Font("Tahoma", 10, FontStyle.Regular)
            detalle.Font = New Font("Tahoma", 10, FontStyle.Regular)
            ' Only users with estado ACTIVO are listed, with full names joined by single spaces.
            ' That display text, trimmed and upper-cased, is what every ok_Click query compares to
            ' the cajero column.
            Dim cmd As New Odbc.OdbcCommand("SELECT CONCAT(nombre,' ',apaterno,' ',amaterno)as cajero FROM usuarios where estado='ACTIVO'", conex)
            Dim dr As Odbc.OdbcDataReader = cmd.ExecuteReader
            Dim dt As New DataTable
            dt.Load(dr)
            cajero.DataSource = dt
            cajero.DisplayMember = "cajero"
        End Using
    End Sub

    Private Sub ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click
        Grid1.DataSource = Nothing
        Grid2.DataSource = Nothing
        ' Clearing the grids first matters because detalle is only reloaded when sales exist, so
        ' without this reset a day with no sales would keep the previous run's detail.
        detalle.DataSource = Nothing
        Me.entradas.Text = "Entradas a Caja " + Trim(General.tot.Text) + "0"
        Me.salidas.Text = "Salidas de Caja " + Trim(General.tot.Text) + "0"
        Me.dinero_inicial.Text = "Dinero Inicial " + Trim(General.tot.Text) + "0"
        Me.abonos.Text = "Abonos a Crédito " + Trim(General.tot.Text) + "0"
        Me.ventas.Text = "Ventas Menudeo " + Trim(General.tot.Text) + "0"
        Me.utilidad.Text = "Utilidad " + Trim(General.tot.Text) + "0"
        Me.total.Text = "Corte de Caja " + Trim(General.tot.Text) + "0"
        Me.Label7.Visible = True
        Me.Label8.Visible = True
        Me.Grid1.Visible = True
        Me.Grid2.Visible = True

        ' Declared As Object so each can hold either the driver's sum value or the literal 0; the
        ' closing total is computed from them with late binding.
        Dim abono, inicial, entrada, salida, venta, cancelaciones As Object
        Using conex As Odbc.OdbcConnection = BaseDatos.conexion()
            ' CDate throws if ffecha does not parse as a date, ending the click before any query
            ' runs. frm is formatted as yyyy-MM-dd.
            Dim fecha As Date = CDate(ffecha.Text)
            Dim frm As String = fecha.ToString("yyyy-MM-dd")
            'entradas
            Dim cmd As New Odbc.OdbcCommand("SELECT SUM(monto) as entradas FROM abono_salida_caja where fecha LIKE ? and cajero=? and tipo='Entrada'", conex)
            ' ODBC binds ? markers by position, so parameter names are ignored and the
            ' AddWithValue order must match the SQL: date first, then cashier. The % on both sides
            ' lets LIKE match any fecha value that contains the day, such as one followed by a
            ' time.
            cmd.Parameters.AddWithValue("@fecha", "%" + frm + "%")
            cmd.Parameters.AddWithValue("@cajero", Trim(cajero.Text.ToUpper()))
            Dim dr1 As Odbc.OdbcDataReader = cmd.ExecuteReader
            Dim dtt As New DataTable
            dtt.Load(dr1)
            ' SUM over no matching rows still returns one row holding NULL, so Rows(0) exists and
            ' the DBNull check alone decides between formatting the sum and falling back to 0.
            If Not DBNull.Value.Equals(dtt.Rows(0).Item(0)) Then
                ' The currency symbol is prefixed to the pattern, so 1234.5 with "$" becomes
                ' "$1,234.50".
                entradas.Text = "Entradas a Caja " + Format(dtt.Rows(0).Item(0), Trim(General.tot.Text) + "#,##0.00")
                entrada = dtt.Rows(0).Item(0)
            Else
                entradas.Text = "Entradas a Caja " + Trim(General.tot.Text) + "0"
                entrada = 0
            End If

            'salidas
            Dim cmd1 As New Odbc.OdbcCommand("SELECT SUM(monto) as salida FROM abono_salida_caja where fecha LIKE ? and cajero=? and tipo='Salida'", conex)
            cmd1.Parameters.AddWithValue("@fecha", "%" + frm + "%")
            cmd1.Parameters.AddWithValue("@cajero", Trim(cajero.Text.ToUpper()))
            Dim dr2 As Odbc.OdbcDataReader = cmd1.ExecuteReader
            Dim dt1 As New DataTable
            dt1.Load(dr2)
            If Not DBNull.Value.Equals(dt1.Rows(0).Item(0)) Then
                salidas.Text = "Salidas de Caja " + Format(dt1.Rows(0).Item(0), Trim(General.tot.Text) + "#,##0.00")
                salida = dt1.Rows(0).Item(0)
            Else
                salidas.Text = "Salidas de Caja " + Trim(General.tot.Text) + "0"
                salida = 0
            End If

            'dinero inicial
            Dim cmd2 As New Odbc.OdbcCommand("SELECT SUM(dinero_inicial) as dinero FROM cierre where fecha LIKE ? and cajero=?", conex)
            cmd2.Parameters.AddWithValue("@fecha", "%" + frm + "%")
            cmd2.Parameters.AddWithValue("@cajero", Trim(cajero.Text.ToUpper()))
            Dim dr3 As Odbc.OdbcDataReader = cmd2.ExecuteReader
            Dim dt2 As New DataTable
            dt2.Load(dr3)
            ' Starting cash is summed over every cierre row for this cashier on that day, so
            ' several openings add together.
            Dim inicial_d As Object = dt2.Rows(0).Item(0)
            If Not DBNull.Value.Equals(inicial_d) Then
                dinero_inicial.Text = "Dinero Inicial " + Format(dt2.Rows(0).Item(0), Trim(General.tot.Text) + "#,##0.00")
                inicial = dt2.Rows(0).Item(0)
            Else
                dinero_inicial.Text = "Dinero Inicial " + Trim(General.tot.Text) + "0"
                inicial = 0
            End If

            'abonos
            Dim cmd3 As New Odbc.OdbcCommand("SELECT SUM(abono) as abonos FROM abono_salida_caja where fecha LIKE ? and cajero=? and tipo='Entrada'", conex)
            cmd3.Parameters.AddWithValue("@fecha", "%" + frm + "%")
            cmd3.Parameters.AddWithValue("@cajero", Trim(cajero.Text.ToUpper()))
            Dim dr4 As Odbc.OdbcDataReader = cmd3.ExecuteReader
            Dim dt3 As New DataTable
            dt3.Load(dr4)
            If Not DBNull.Value.Equals(dt3.Rows(0).Item(0)) Then
                abonos.Text = "Abonos a Crédito " + Format(dt3.Rows(0).Item(0), Trim(General.tot.Text) + "#,##0.00")
                abono = dt3.Rows(0).Item(0)
                ' Grid1 lists the hour and amount of each Entrada row only when the abono sum is
                ' non-null; otherwise it is cleared.
                Dim cmd4 As New Odbc.OdbcCommand("SELECT hora, abono FROM abono_salida_caja where fecha LIKE ? and cajero=? and tipo='Entrada'", conex)
                cmd4.Parameters.AddWithValue("@fecha", "%" + frm + "%")
                cmd4.Parameters.AddWithValue("@cajero", Trim(cajero.Text.ToUpper()))
                Dim dr67 As Odbc.OdbcDataReader = cmd4.ExecuteReader
                Dim dt46 As New DataTable
                dt46.Load(dr67)
                Grid1.DataSource = dt46
            Else
                abonos.Text = "Abonos a Crédito " + Trim(General.tot.Text) + "0"
                abono = 0
                Grid1.DataSource = Nothing
            End If

            'venta menudeo
            Dim cmd5 As New Odbc.OdbcCommand("SELECT SUM(if(t_venta='Contado',total,0)) as save_totales FROM save where estado='ok' and fecha LIKE ? and cajero=?", conex)
            cmd5.Parameters.AddWithValue("@fecha", "%" + frm + "%")
            cmd5.Parameters.AddWithValue("@cajero", Trim(cajero.Text.ToUpper()))
            Dim dr5 As Odbc.OdbcDataReader = cmd5.ExecuteReader
            Dim dt5 As New DataTable
            dt5.Load(dr5)
            If Not DBNull.Value.Equals(dt5.Rows(0).Item(0)) Then
                ventas.Text = "Ventas Menudeo " + Format(dt5.Rows(0).Item(0), Trim(General.tot.Text) + "#,##0.00")
                venta = dt5.Rows(0).Item(0)
                ' Grid2 lists the day's credit sales, but only when the cash-sales sum is
                ' non-null.
                Dim cmd40 As New Odbc.OdbcCommand("SELECT folio, hora, total FROM save where estado='ok' and fecha LIKE ? and cajero=? and t_venta='Credito'", conex)
                cmd40.Parameters.AddWithValue("@fecha", "%" + frm + "%")
                cmd40.Parameters.AddWithValue("@cajero", Trim(cajero.Text.ToUpper()))
                Dim dr671 As Odbc.OdbcDataReader = cmd40.ExecuteReader
                Dim dt461 As New DataTable
                dt461.Load(dr671)
                Grid2.DataSource = dt461
                'detallado
                Dim cmd47 As New Odbc.OdbcCommand("SELECT folio,hora,if(t_venta='Contado','CONTADO','CREDITO') as t_venta,total FROM save where estado='ok' and fecha LIKE ? and cajero=? and folio is not null ORDER BY hora asc", conex)
                cmd47.Parameters.AddWithValue("@fecha", "%" + frm + "%")
                cmd47.Parameters.AddWithValue("@cajero", Trim(cajero.Text.ToUpper()))
                Dim dr671f As Odbc.OdbcDataReader = cmd47.ExecuteReader
                Dim dt461f As New DataTable
                dt461f.Load(dr671f)
                detalle.DataSource = dt461f
            Else
                ventas.Text = "Ventas Menudeo " + Trim(General.tot.Text) + "0"
                venta = 0
                Grid2.DataSource = Nothing
            End If

            'utilidad del corte
            Dim cmd51 As New Odbc.OdbcCommand("CALL utilidad_corte(?, ?)", conex)
            cmd51.Parameters.AddWithValue("@fecha", "%" + frm + "%")
            cmd51.Parameters.AddWithValue("@cajero", Trim(cajero.Text.ToUpper()))
            cmd51.ExecuteNonQuery()

            'cancelacion de ventas
            Dim cmd52 As New Odbc.OdbcCommand("SELECT SUM((C_u + iva) * save_ticket.Cantidad)AS cancelaciones FROM save_ticket WHERE save_ticket.estado = 'cancelado' AND save_ticket.cantidad_original >0 AND fecha LIKE ? AND cajero=? and save_ticket.cancel_dev = 'SI'", conex)
            cmd52.Parameters.AddWithValue("@fecha", "%" + frm + "%")
            cmd52.Parameters.AddWithValue("@cajero", Trim(cajero.Text.ToUpper()))
            Dim dr52 As Odbc.OdbcDataReader = cmd52.ExecuteReader
            Dim dt52 As New DataTable
            dt52.Load(dr52)
            If Not DBNull.Value.Equals(dt52.Rows(0).Item(0)) Then
                cancelaciones = dt52.Rows(0).Item(0)
            Else
                cancelaciones = 0
            End If
            ' Closing = entradas − salidas + inicial + abonos + ventas − cancelaciones. For
            ' example, 100 − 30 + 500 + 50 + 1000 − 20 = 1600. Cancellations reduce the total but
            ' are not shown in a label of their own.
            total.Text = "Corte de Caja " + Format(entrada - salida + inicial + abono + venta - cancelaciones, Trim(General.tot.Text) + "#,##0.00")
            ' The print button is only made visible after the total label has been computed.
            imprimir.Visible = True

            Dim op As New Odbc.OdbcCommand("select * from resulta_util where fecha LIKE ? and cajero=?", conex)
            op.Parameters.AddWithValue("@fecha", "%" + frm + "%")
            op.Parameters.AddWithValue("@cajero", Trim(cajero.Text.ToUpper()))
            Dim dr6 As Odbc.OdbcDataReader = op.ExecuteReader
            Dim dt4 As New DataTable
            dt4.Load(dr6)
            ' Only the first matching row is used, and its second column is taken as the profit;
            ' with no rows the placeholder 0 is shown.
            If dt4.Rows.Count > 0 Then
                utilidad.Text = "Utilidad " + Format(dt4.Rows(0).Item(1), Trim(General.tot.Text) + "#,##0.00")
            Else
                utilidad.Text = "Utilidad " + Trim(General.tot.Text) + "0"
            End If
        End Using
    End Sub

    Private Sub imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imprimir.Click
        ' An empty printer name and "NINGUNA" are both treated as having no printer.
        If Len(General.c0_impre.Text) > 0 Then
            If General.c0_impre.Text <> "NINGUNA" Then
                ' The header is built from company fields on General, with the logo added only
                ' when C0_imagen is checked.
                Dim tk As New ticket
                If General.C0_imagen.Checked Then
                    tk.HeaderImage = General.C0_LOGO.Image
                End If
                tk.AnadirLineaCabeza(Trim(General.lblrazon.Text))
                tk.AnadirLineaCabeza(Trim(General.C0_direccion.Text))
                tk.AnadirLineaCabeza(Trim(General.C0_RFC.Text))
                tk.AnadirLineaCabeza(Trim(General.C0_telefono.Text))
                tk.AnadirLineaSubcabeza("CORTE DE CAJA")
                tk.AnadirLineaSubcabeza("Cajero: " + cajero.Text)
                ' The printed timestamp is the moment of printing, not the closing date chosen in
                ' ffecha.
                tk.AnadirLineaSubcabeza(DateTime.Now.ToShortDateString() + " " + DateTime.Now.ToShortTimeString())
                ' The footer copies the label text exactly as displayed, so it reflects the last
                ' ok click rather than being recomputed.
                tk.AnadeLineaAlPie(ventas.Text)
                tk.AnadeLineaAlPie(total.Text)
                tk.AnadeLineaAlPie(utilidad.Text)
                ' The configured printer name is passed straight to ImprimeTicket.
                tk.ImprimeTicket(General.c0_impre.Text)
            Else
                MessageBox.Show("No hay impresora configurada", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If
        Else
            MessageBox.Show("No hay impresora configurada", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End If
    End Sub

    Private Sub abrir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Shows the configuracion form modally, so this form waits until that dialog is closed.
        configuracion.ShowDialog()
    End Sub
End Class
