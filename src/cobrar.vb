Imports System.Data.Odbc
Imports System.IO

''' <summary>
''' Payment dialog for the sale currently loaded on General. It shows the methods that apply, checks
''' the amount typed in pago against the sale total, and enables OK/ok2 once payment is enough. On
''' confirmation it writes one TICKET_CONCEPTOS row per sale line, lowers stock, books credit when
''' that method was chosen, deletes the sale's VENTAS_DETALLE rows and resets General.
''' </summary>
Public Class cobrar
    ''' <summary>
    ''' Amount tendered, as parsed by Val in pago_TextChanged for cash and USD. The vales, tarjeta
    ''' and credito handlers set it to 0. It is written to TICKET_PAGO.
    ''' </summary>
    Private recibido As Decimal
    ''' <summary>
    ''' Despite being paired with recibido, this holds the change owed: tendered minus total, in
    ''' local currency. It is written to TICKET_CAMBIO and printed as CAMBIO. The vales, tarjeta and
    ''' credito handlers zero it.
    ''' </summary>
    Private pagado As Decimal
    ''' <summary>
    ''' Text stored in TICKET_REFERENCIA. Cash, USD and credit set it to the method name; vales and
    ''' tarjeta set it to whatever is typed in pago. It stays Nothing until set, and the inserts
    ''' turn Nothing into an empty string.
    ''' </summary>
    Private referencia As Object
    ''' <summary>
    ''' Payment method label stored in TICKET_TIPO: "EFECTIVO", "VALES", "TARJETA", "USD" or
    ''' "CRÉDITO". The OK handlers compare it with "CRÉDITO" to decide whether to book a credit.
    ''' </summary>
    Private moneda As Object
    ''' <summary>
    ''' Evaluated once, when the form object is constructed. It drops the first character of
    ''' General.total.Text and parses the rest with Val, so "$125.50" gives 125.5. Load compares it
    ''' with the customer's EMP_SUELDODIARIO.
    ''' </summary>
    Private entero As Object = Val(General.total.Text.Substring(1, Len(General.total.Text) - 1))
    Private hoy As Date = Date.Today
    ''' <summary>
    ''' Today's date as yyyy-MM-dd, fixed at construction. It is used to match TABLA_MONEDAS.FECHA
    ''' in Load and pago_TextChanged.
    ''' </summary>
    Private fecha As Object = hoy.ToString("yyyy-MM-dd")

    ''' <summary>
    ''' Leaves without touching the database; the sale stays in VENTAS_DETALLE.
    ''' </summary>
    Private Sub CANCELAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CANCELAR.Click
        Me.Close()
        General.cliente.Focus()
    End Sub

    ''' <summary>
    ''' Opens pedido modally; nothing here reads a result from it.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        pedido.ShowDialog()
    End Sub

    ''' <summary>
    ''' Decides which optional methods appear (quote button, dollars, credit) and copies the sale
    ''' figures from General into this dialog.
    ''' </summary>
    Private Sub cobrar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With no printer configured a quote cannot be printed, so its button is hidden.
        If General.c0_impre.Text = "NINGUNA" Then
            cotizacion.Visible = False
        End If
        pago.Text = ""
        pago.Focus()
        Using con As OdbcConnection = BaseDatos.conexion()
            ' Dollars are offered only when a USA exchange-rate row exists for the date in fecha.
            ' pago_TextChanged and dolares_GotFocus both rely on that row.
            Dim cmd4 As New OdbcCommand("SELECT * FROM TABLA_MONEDAS WHERE MONEDA='USA' AND FECHA='" & fecha & "'", con)
            Dim dr4 As OdbcDataReader = cmd4.ExecuteReader
            Dim dt4 As New DataTable
            dt4.Load(dr4)
            If dt4.Rows.Count > 0 Then
                dolares.Visible = True
            Else
                dolares.Visible = False
            End If

            ' After each sale General.USD.Text is set back to "DOLARES", so any other value is
            ' treated as an EMP_ID in EMPLEADOS.
            If General.USD.Text <> "DOLARES" Then
                Dim cmd2 As New OdbcCommand("SELECT EMP_SUELDODIARIO FROM EMPLEADOS WHERE EMP_ID=?", con)
                cmd2.Parameters.AddWithValue("?", General.USD.Text)
                Dim dr2 As OdbcDataReader = cmd2.ExecuteReader
                Dim dt2 As New DataTable
                dt2.Load(dr2)
                ' Credit is offered only when the sale total is strictly below the available
                ' EMP_SUELDODIARIO. With 150 available, a 120 sale shows credit and a 150 sale
                ' hides it. If no employee row matches, Rows(0) raises an exception.
                If entero < dt2.Rows(0).Item("EMP_SUELDODIARIO") Then
                    credito.Visible = True
                Else
                    credito.Visible = False
                End If
            Else
                credito.Visible = False
            End If
        End Using
        ' total.Text is parsed again by the credit branch of pago_TextChanged, which assumes it
        ' begins with a one-character currency sign.
        total.Text = General.total.Text
        cliente.Text = General.USD.Text
        subtot.Text = General.gran_TOTAL.Text
        Cantidad.Text = "CANTIDAD " + General.CANT.Text
    End Sub

    ''' <summary>
    ''' Switches the form to vouchers: pago becomes a reference field, the change display is hidden,
    ''' and OK stays disabled until text is typed. pagado and recibido are zeroed so amounts from an
    ''' earlier cash or USD entry do not reach the ticket rows.
    ''' </summary>
    Private Sub vales_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles VALES.GotFocus
        Label1.Text = "REFERENCIA:"
        pago.Text = ""
        pago.Focus()
        ' Clearing pago fires pago_TextChanged, which queries VENTAS again.
        cambio.Visible = False
        Label2.Visible = False
        USD.Visible = False
        TIPO_CAMBIO.Visible = False
        moneda = "VALES"
        cambio.Text = ""
        OK.Enabled = False
        ok2.Enabled = False
        total.Text = General.total.Text
        subtot.Text = General.gran_TOTAL.Text
        pagado = 0
        recibido = 0
    End Sub

    ''' <summary>
    ''' Switches to cash. OK stays disabled until pago_TextChanged finds the typed amount covers the
    ''' sale total; that handler also fills pagado and recibido.
    ''' </summary>
    Private Sub efectivo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles efectivo.GotFocus
        Label1.Text = "PAGA CON:"
        Label2.Text = "RECIBE"
        pago.Text = ""
        pago.Focus()
        cambio.Visible = True
        Label2.Visible = True
        USD.Visible = False
        TIPO_CAMBIO.Visible = False
        moneda = "EFECTIVO"
        cambio.Text = ""
        OK.Enabled = False
        ok2.Enabled = False
        ' The reference for cash is the method name itself; nothing is typed for it.
        referencia = "EFECTIVO"
        subtot.Text = General.gran_TOTAL.Text
        total.Text = General.total.Text
    End Sub

    ''' <summary>
    ''' Switches to card, with the same flow as vouchers: any typed text enables OK and becomes the
    ''' reference.
    ''' </summary>
    Private Sub tarjeta_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tarjeta.GotFocus
        Label1.Text = "REFERENCIA:"
        pago.Text = ""
        pago.Focus()
        cambio.Visible = False
        Label2.Visible = False
        USD.Visible = False
        TIPO_CAMBIO.Visible = False
        moneda = "TARJETA"
        cambio.Text = ""
        OK.Enabled = False
        ok2.Enabled = False
        pagado = 0
        recibido = 0
        subtot.Text = General.gran_TOTAL.Text
        total.Text = General.total.Text
    End Sub

    ''' <summary>
    ''' Switches to US dollars. It rereads today's rate, computed here rather than taken from fecha,
    ''' and shows the sale amounts converted to dollars.
    ''' </summary>
    Private Sub dolares_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dolares.GotFocus
        Using con2 As OdbcConnection = BaseDatos.conexion()
            Dim fecha2 As String = Date.Today.ToString("yyyy-MM-dd")
            Dim cmd As New OdbcCommand("SELECT * FROM TABLA_MONEDAS WHERE MONEDA='USA' AND FECHA='" + fecha2 + "'", con2)
            Dim dr As OdbcDataReader = cmd.ExecuteReader
            Dim dt As New DataTable
            dt.Load(dr)
            Label1.Text = "PAGA CON:"
            Label2.Text = "RECIBE"
            pago.Text = ""
            pago.Focus()
            cambio.Visible = True
            Label2.Visible = True
            USD.Visible = True
            moneda = "USD"
            cambio.Text = ""
            OK.Enabled = False
            ok2.Enabled = False
            referencia = "USD"
            TIPO_CAMBIO.Visible = True
            ' Without a rate row TIPO_CAMBIO keeps whatever text it had before. The format string
            ' puts the General.tot prefix in front of the rate.
            If dt.Rows.Count > 0 Then TIPO_CAMBIO.Text = "DOLARES A ENTREGAR " + Format(dt.Rows(0).Item("cambio"), Trim(General.tot.Text) + "0.00")
            ' Reads the sale header for the current ticket number and caja_id; Rows(0) below
            ' assumes it exists.
            Dim cmd2 As New OdbcCommand("SELECT * FROM VENTAS WHERE VEN_ID=? AND CAJA=?", con2)
            cmd2.Parameters.AddWithValue("?", General.lbl_number.Text)
            cmd2.Parameters.AddWithValue("?", caja_id)
            Dim dr2 As OdbcDataReader = cmd2.ExecuteReader
            Dim dt2 As New DataTable
            dt2.Load(dr2)
            ' Both figures are divided by the rate. A total of 1800 at a rate of 18 shows $100.00;
            ' EMP_SINDOLAR is converted the same way for subtot.
            If dt.Rows.Count > 0 Then
                Dim totusd As Object
                totusd = dt2.Rows(0)("total") / dt.Rows(0).Item("cambio")
                total.Text = FormatCurrency(totusd, 2)
                Dim totusdefectivo As Object
                totusdefectivo = dt2.Rows(0)("EMP_SINDOLAR") / dt.Rows(0).Item("cambio")
                subtot.Text = "TOTAL " + FormatCurrency(totusdefectivo, 2)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Switches to credit. No amount is needed, so OK and ok2 are enabled at once. The placeholder
    ''' in pago parses to 0 with Val, so the credit check in pago_TextChanged still passes.
    ''' </summary>
    Private Sub credito_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles credito.GotFocus
        Label1.Text = "CLAVE PARA LIBERAR VENTA:"
        Label2.Text = "LIBERA"
        pago.Text = "#****#"
        pago.Focus()
        cambio.Visible = True
        Label2.Visible = True
        USD.Visible = False
        moneda = "CRÉDITO"
        ' The copy is taken before total.Text is refreshed from General at the end of this
        ' handler, so cambio shows whatever total held when focus arrived.
        cambio.Text = total.Text
        OK.Enabled = True
        ok2.Enabled = True
        referencia = "CRÉDITO"
        pagado = 0
        recibido = 0
        subtot.Text = General.gran_TOTAL.Text
        total.Text = General.total.Text
    End Sub

    ''' <summary>
    ''' Arrow keys typed in pago cycle focus through the methods. Focusing one runs its GotFocus
    ''' handler, which resets the entry for that method.
    ''' </summary>
    Private Sub pago_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles pago.KeyUp
        If e.KeyCode = Keys.Right Then

            ' Select Case True takes the first branch whose radio button is checked. Going right
            ' the order is efectivo, VALES, tarjeta, dolares, credito and back to efectivo; hidden
            ' dolares or credito are skipped.
            Select Case True
                Case efectivo.Checked
                    VALES.Focus()
                Case VALES.Checked
                    tarjeta.Focus()
                Case tarjeta.Checked
                    If dolares.Visible = True Then
                        dolares.Focus()
                    ElseIf credito.Visible = True Then
                        credito.Focus()
                    Else
                        efectivo.Focus()
                    End If
                Case dolares.Checked
                    If credito.Visible = True Then
                        credito.Focus()
                    Else
                        efectivo.Focus()
                    End If
                Case credito.Checked
                    efectivo.Focus()
            End Select

        End If
        ' Going left follows the same cycle in reverse and skips hidden methods in the same way.
        If e.KeyCode = Keys.Left Then
            Select Case True
                Case efectivo.Checked
                    If credito.Visible = True Then
                        credito.Focus()
                    ElseIf dolares.Visible = True Then
                        dolares.Focus()
                    Else
                        tarjeta.Focus()
                    End If
                Case VALES.Checked
                    efectivo.Focus()
                Case tarjeta.Checked
                    VALES.Focus()
                Case dolares.Checked
                    tarjeta.Focus()
                Case credito.Checked
                    If dolares.Visible = True Then
                        dolares.Focus()
                    Else
                        tarjeta.Focus()
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Completes the sale: it records every line, adjusts stock and credit, clears the sale, then
    ''' prints the receipt. ok2_Click does the same without printing.
    ''' </summary>
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim vcambio, subtotal, vtotal, folio As Object
        Dim gaveta As String
        Dim cve, cant, costo, nota, depto, descripcion, precio, iva, importe As Object
        Dim prefijo, existencia As Object
        Dim clave As String
        ' Runs two external programs hidden when c0_vend is checked. Only FileNotFoundException is
        ' swallowed; any other exception stops the sale before the database is touched.
        If General.c0_vend.Checked Then
            Try
                gaveta = "C:\print\USB_PULSE.exe " + My.Computer.Name + " " + Trim(General.c0_impre.Text) + " 10 "
                Shell("C:\print\HOT.EXE", AppWinStyle.Hide)
                Shell(gaveta, AppWinStyle.Hide)
            Catch ex As FileNotFoundException
            End Try
        End If
        Using con As OdbcConnection = BaseDatos.conexion()
            Dim cmd As New OdbcCommand("SELECT * FROM VENTAS WHERE VEN_ID=? AND CAJA=?", con)
            cmd.Parameters.AddWithValue("?", General.lbl_number.Text)
            cmd.Parameters.AddWithValue("?", caja_id)
            Dim dr As OdbcDataReader = cmd.ExecuteReader
            Dim dt As New DataTable
            dt.Load(dr)
            ' The first two columns of the VENTAS row, by position. They are used only on the
            ' printed receipt: as TOTAL, SUBTOTAL and their difference.
            vtotal = dt.Rows(0)(0)
            subtotal = dt.Rows(0)(1)
            ' Change owed, formatted with thousands separators for the receipt.
            vcambio = Format(pagado, "#,##0.00")
            ' Every row inserted for this sale shares one folio: the current maximum plus one, or
            ' 1 when the table is empty and MAX returns NULL. If the maximum is 57, this sale gets
            ' 58.
            Dim cmd2 As New OdbcCommand("SELECT MAX(TICKET_FOLIO) AS FOLIO FROM TICKET_CONCEPTOS", con)
            Dim dr2 As OdbcDataReader = cmd2.ExecuteReader
            Dim dt2 As New DataTable
            dt2.Load(dr2)
            If IsDBNull(dt2.Rows(0)("FOLIO")) Then
                folio = 1
            Else
                folio = dt2.Rows(0)("FOLIO") + 1
            End If
            Dim cmd3 As New OdbcCommand("SELECT * FROM VENTAS_DETALLE WHERE VEN_ID=? AND CAJA=?", con)
            cmd3.Parameters.AddWithValue("?", Trim(General.lbl_number.Text))
            cmd3.Parameters.AddWithValue("?", caja_id)
            Dim dr3 As OdbcDataReader = cmd3.ExecuteReader
            Dim dt3 As New DataTable
            dt3.Load(dr3)
            Dim fechaventa As String = Now.ToString("yyyy-MM-dd")
            ' Walks the detail rows from last to first; with 3 rows the indexes are 2, 1, 0. With
            ' no rows nothing is inserted.
            For i As Integer = 1 To dt3.Rows.Count
                ' Keys shorter than four characters get "----", which avoids a Substring exception
                ' and never equals "VARI".
                clave = Trim(dt3.Rows(dt3.Rows.Count - i)("ART_ID").ToString())
                If Len(clave) >= 4 Then
                    prefijo = clave.Substring(0, 4)
                Else
                    prefijo = "----"
                End If
                ' Catalogue items take name, department and cost from ARTICULOS. Keys starting
                ' with "VARI" are free-form lines that use the detail row's own description and
                ' price.
                If prefijo <> "VARI" Then
                    Dim cmd4 As New OdbcCommand("SELECT * FROM ARTICULOS WHERE ART_ID=?", con)
                    cmd4.Parameters.AddWithValue("?", clave)
                    Dim dr4 As OdbcDataReader = cmd4.ExecuteReader
                    Dim dt4 As New DataTable
                    dt4.Load(dr4)
                    ' Price comes from the first detail row of this sale with the same article
                    ' key, so repeated keys all use that first row's price.
                    Dim cmd5 As New OdbcCommand("SELECT * FROM VENTAS_DETALLE WHERE VEN_ID=? AND CAJA=? AND ART_ID=?", con)
                    cmd5.Parameters.AddWithValue("?", Trim(General.lbl_number.Text))
                    cmd5.Parameters.AddWithValue("?", caja_id)
                    cmd5.Parameters.AddWithValue("?", clave)
                    Dim dr5 As OdbcDataReader = cmd5.ExecuteReader
                    Dim dt5 As New DataTable
                    dt5.Load(dr5)
                    cve = clave
                    descripcion = dt4.Rows(0)("ART_NOMBRE").ToString()
                    precio = dt5.Rows(0)("VEN_PRECIOPRODUCTO").ToString()
                    importe = dt3.Rows(dt3.Rows.Count - i)("total").ToString()
                    cant = dt3.Rows(dt3.Rows.Count - i)("VEN_CANTIDADPRODUCTO").ToString()
                    ' The comment is always taken from detail row 0, so every ticket row of the
                    ' sale gets the same note.
                    nota = dt3.Rows(0)("VEN_COMENTARIO").ToString()
                    iva = dt3.Rows(dt3.Rows.Count - i)("VEN_IVA").ToString()
                    depto = dt4.Rows(0)("ART_DEPARTAMENTO").ToString()
                    costo = dt4.Rows(0)("ART_COSTO").ToString()
                    ' Stock is lowered only for articles marked "SI" in ART_INVENTARIO. Existence
                    ' 10 minus quantity 3 stores 7.
                    If Trim(dt4.Rows(0)("ART_INVENTARIO").ToString()) = "SI" Then
                        existencia = dt4.Rows(0)("ART_EXISTENCIA") - dt3.Rows(dt3.Rows.Count - i)("VEN_CANTIDADPRODUCTO")
                        Dim cmd6 As New OdbcCommand("UPDATE ARTICULOS SET ART_EXISTENCIA='" & Val(existencia) & "' WHERE ART_ID=?", con)
                        cmd6.Parameters.AddWithValue("?", clave)
                        cmd6.ExecuteNonQuery()
                    End If
                Else
                    ' Free-form lines have no catalogue cost, so the sale price is stored as cost
                    ' and the department is fixed to "VARIOS".
                    cve = "VARI"
                    descripcion = dt3.Rows(dt3.Rows.Count - i)("ART_DESCRIPCION").ToString()
                    precio = dt3.Rows(dt3.Rows.Count - i)("VEN_PRECIOPRODUCTO").ToString()
                    importe = dt3.Rows(dt3.Rows.Count - i)("total").ToString()
                    cant = dt3.Rows(dt3.Rows.Count - i)("VEN_CANTIDADPRODUCTO").ToString()
                    nota = dt3.Rows(0)("VEN_COMENTARIO").ToString()
                    iva = dt3.Rows(dt3.Rows.Count - i)("VEN_IVA").ToString()
                    depto = "VARIOS"
                    costo = dt3.Rows(dt3.Rows.Count - i)("VEN_PRECIOPRODUCTO").ToString()
                End If
                ' Numeric values are spliced into the SQL text; the rest are bound positionally.
                ' ODBC binds "?" by order, so the AddWithValue calls must follow the placeholder
                ' order: vendedor, fecha, cliente, CV2, CV, descripcion, departamento, tipo,
                ' referencia, nota, caja.
                Dim cmd7 As New OdbcCommand("INSERT INTO TICKET_CONCEPTOS (TICKET_CAMBIO,TICKET_PAGO,TICKET_VENDEDOR,TICKET_FECHA,TICKET_CLIENTE,TICKET_FOLIO,TICKET_CHECHADO,TICKET_CV2,TICKET_CV,TICKET_DESCRIPCION,TICKET_DEPARTAMENTO,TICKET_PRECIO,TICKET_TOTAL,TICKET_COSTO,TICKET_CANTIDAD,TICKET_TIPO,TICKET_REFERENCIA,TICKET_NOTA,TICKET_IVA,TICKET_CAJA) VALUES (" & pagado & "," & recibido & ",?,?,?," & folio & ",'NO',?,?,?,?," & precio & "," & importe & "," & costo & "," & cant & ",?,?,?," & iva & ",?)", con)
                cmd7.Parameters.AddWithValue("?", General.NOM.Text)
                cmd7.Parameters.AddWithValue("?", fechaventa)
                cmd7.Parameters.AddWithValue("?", General.C0_CLIENTE.Text)
                cmd7.Parameters.AddWithValue("?", General.USD.Text)
                cmd7.Parameters.AddWithValue("?", cve)
                cmd7.Parameters.AddWithValue("?", Trim(descripcion))
                cmd7.Parameters.AddWithValue("?", Trim(depto))
                cmd7.Parameters.AddWithValue("?", If(moneda, ""))
                cmd7.Parameters.AddWithValue("?", If(referencia, ""))
                cmd7.Parameters.AddWithValue("?", Trim(nota))
                cmd7.Parameters.AddWithValue("?", caja_id)
                cmd7.ExecuteNonQuery()
            Next
            ' On credit, the sale total (column 0 of VENTAS) moves from the employee's available
            ' amount into their debt, and a CREDITOS row is added.
            If moneda = "CRÉDITO" Then
                Dim cmd8 As New OdbcCommand("SELECT * FROM VENTAS WHERE VEN_ID=? AND CAJA=?", con)
                cmd8.Parameters.AddWithValue("?", General.lbl_number.Text)
                cmd8.Parameters.AddWithValue("?", caja_id)
                Dim dr8 As OdbcDataReader = cmd8.ExecuteReader
                Dim dt8 As New DataTable
                dt8.Load(dr8)
                Dim cmd9 As New OdbcCommand("SELECT * FROM EMPLEADOS WHERE EMP_ID=?", con)
                cmd9.Parameters.AddWithValue("?", Trim(cliente.Text))
                Dim dr9 As OdbcDataReader = cmd9.ExecuteReader
                Dim dt9 As New DataTable
                dt9.Load(dr9)
                Dim disponible, adeudo As Object
                ' With 500 available, 200 owed and a 120 sale, the stored values become 380 and
                ' 320.
                disponible = dt9.Rows(0)("EMP_SUELDODIARIO") - dt8.Rows(0)(0)
                adeudo = dt9.Rows(0)("EMP_ADEUDO") + dt8.Rows(0)(0)
                Dim cmd10 As New OdbcCommand("UPDATE EMPLEADOS SET EMP_SUELDODIARIO='" & disponible & "',EMP_ADEUDO='" & adeudo & "' WHERE EMP_ID=?", con)
                cmd10.Parameters.AddWithValue("?", cliente.Text)
                cmd10.ExecuteNonQuery()
                Dim fechacredito As String = Now.ToString("yyyy-MM-dd")
                Dim horacredito As String = TimeOfDay.ToShortTimeString()
                Dim cmd11 As New OdbcCommand("INSERT INTO CREDITOS (CRE_CLIENTE,CRE_NOMBRE,CRE_FECHA,CRE_HORA,CRE_IMPORTE) VALUES (?,?,?,?,?)", con)
                cmd11.Parameters.AddWithValue("?", Trim(cliente.Text))
                cmd11.Parameters.AddWithValue("?", General.C0_CLIENTE.Text)
                cmd11.Parameters.AddWithValue("?", fechacredito)
                cmd11.Parameters.AddWithValue("?", horacredito)
                cmd11.Parameters.AddWithValue("?", dt8.Rows(0)(0))
                cmd11.ExecuteNonQuery()
            End If
            ' The DELETE is run through ExecuteReader and Load; it returns no rows, and its only
            ' effect is clearing this sale's detail.
            Dim cmd12 As New OdbcCommand("DELETE FROM VENTAS_DETALLE WHERE VEN_ID=? AND CAJA=?", con)
            cmd12.Parameters.AddWithValue("?", General.lbl_number.Text)
            cmd12.Parameters.AddWithValue("?", caja_id)
            Dim dr12 As OdbcDataReader = cmd12.ExecuteReader
            Dim dt12 As New DataTable
            dt12.Load(dr12)
            ' Refreshes the main grid with whatever detail rows remain for this caja.
            Dim cmd13 As New OdbcCommand("SELECT * FROM VENTAS_DETALLE WHERE CAJA=?", con)
            cmd13.Parameters.AddWithValue("?", caja_id)
            Dim dr13 As OdbcDataReader = cmd13.ExecuteReader
            Dim dt13 As New DataTable
            dt13.Load(dr13)
            General.c0_inf.DataSource = dt13
            ' Resets General for the next sale. "DOLARES" in USD.Text is the no-customer value
            ' that Load checks.
            General.total.Text = "$0"
            General.gran_TOTAL.Text = "$0.00"
            General.CANT.Text = "0"
            General.USD.Text = "DOLARES"
            ' The dialog closes before printing; the receipt is built from dt3, folio, vtotal and
            ' subtotal, which are already in memory.
            Me.Close()
            General.cliente.Focus()

            ' Prints only when a printer name is set and it is not "NINGUNA".
            If Len(General.c0_impre.Text) > 0 Then
                If General.c0_impre.Text <> "NINGUNA" Then

                    Dim t As New ticket

                    If General.C0_imagen.Checked Then
                        t.HeaderImage = General.C0_LOGO.Image
                    End If
                    t.AnadirLineaCabeza(Trim(General.lblrazon.Text))
                    t.AnadirLineaCabeza(Trim(General.C0_direccion.Text))
                    t.AnadirLineaCabeza(Trim(General.C0_RFC.Text))
                    t.AnadirLineaCabeza(Trim(General.C0_telefono.Text))

                    t.AnadirLineaSubcabeza("FOLIO: " & folio)
                    t.AnadirLineaSubcabeza("CLIENTE: " + General.C0_CLIENTE.Text)
                    t.AnadirLineaSubcabeza(DateTime.Now.ToShortDateString() & "  -  " & DateTime.Now.ToShortTimeString)

                    ' Lines print in the same last-to-first order used for the inserts. The
                    ' description always comes from the detail row's ART_DESCRIPCION.
                    For j As Integer = 1 To dt3.Rows.Count

                        Dim campo1 As String = Format(dt3.Rows(dt3.Rows.Count - j)("VEN_CANTIDADPRODUCTO"), "0000.00")
                        Dim campo2 As String = dt3.Rows(dt3.Rows.Count - j)("ART_DESCRIPCION").ToString
                        Dim campo3 As String = Format(dt3.Rows(dt3.Rows.Count - j)("total"), "0000.00")

                        Dim lontexto As Object
                        ' When truncar is checked, descriptions longer than numcar are cut to that
                        ' length: with numcar 20, a 35-character text keeps its first 20. Shorter
                        ' text is kept whole.
                        If Len(campo2) > General.numcar.Value Then
                            lontexto = General.numcar.Value
                        Else
                            lontexto = Len(campo2)
                        End If

                        If General.truncar.Checked Then
                            t.AnadirElemento(campo1, campo2.Substring(0, CInt(lontexto)), campo3)
                        Else
                            t.AnadirElemento(campo1, Trim(campo2), campo3)
                        End If

                    Next

                    Dim envio As String
                    ' The difference between the two VENTAS columns is printed as home delivery:
                    ' 230 minus 200 gives "30.00".
                    envio = Format(vtotal - subtotal, "#,##0.00")

                    If General.c0_subto.Checked Then
                        t.AnadirTotal("SUBTOTAL: ", Trim(General.tot.Text) + Format(subtotal, "#,##0.00"))
                        t.AnadirTotal("ENVIO A DOMICILIO: ", "$" + envio)
                    End If
                    t.AnadirTotal("TOTAL: ", Trim(General.tot.Text) + Format(vtotal, "0000.00"))
                    t.AnadirTotal("", "")
                    ' The tendered amount is printed exactly as typed, without reformatting.
                    t.AnadirTotal("¿CUANTO RECIBE?: ", Trim(General.tot.Text) + pago.Text)
                    t.AnadirTotal("CAMBIO: ", Trim(General.tot.Text) & vcambio)
                    t.AnadirTotal("", "")

                    t.AnadeLineaAlPie(Trim(General.C0_MES1.Text))
                    t.AnadeLineaAlPie(Trim(General.C0_MES2.Text))
                    t.AnadeLineaAlPie(Trim(General.C0_MES3.Text))
                    ' Reads detail row 0, so a sale with no detail rows raises an exception here.
                    ' The value 1 appends the sale comment to the footer.
                    If dt3.Rows(0)("VEN_INSTRUCCIONES") = 1 Then
                        t.AnadeLineaAlPie("  -  ")
                        t.AnadeLineaAlPie(Trim(dt3.Rows(0)("VEN_COMENTARIO").ToString()))
                    End If

                    t.ImprimeTicket(General.c0_impre.Text)

                End If
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Runs on every change to pago, including the clears made by the GotFocus handlers. Each run
    ''' opens a connection and sums VENTAS.total for this sale. It then validates according to the
    ''' checked method and enables or disables OK and ok2 together.
    ''' </summary>
    Private Sub pago_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pago.TextChanged
        Using con As OdbcConnection = BaseDatos.conexion()

            Dim cmd3 As New OdbcCommand("SELECT SUM(total) AS total FROM VENTAS WHERE VEN_ID=? AND CAJA=?", con)
            cmd3.Parameters.AddWithValue("?", Trim(General.lbl_number.Text))
            cmd3.Parameters.AddWithValue("?", caja_id)
            Dim dr3 As OdbcDataReader = cmd3.ExecuteReader
            Dim dt3 As New DataTable
            dt3.Load(dr3)
            ' Cash is enough when the total is at most the typed amount. A total of 185 with 200
            ' typed shows 15.00 change, stores pagado 15 and recibido 200. Non-numeric text parses
            ' to 0 with Val.
            If efectivo.Checked = True Then
                If dt3.Rows(0).Item("total") <= Val(pago.Text) Then
                    cambio.Text = Format(Val(pago.Text) - dt3.Rows(0).Item("total"), Trim(General.tot.Text) + "0.00")
                    OK.Enabled = True
                    ok2.Enabled = True
                    pagado = Val(pago.Text) - dt3.Rows(0).Item("total")
                    recibido = Val(pago.Text)
                Else
                    ' When the amount falls short, the controls are cleared but pagado and
                    ' recibido keep their last values.
                    cambio.Text = ""
                    OK.Enabled = False
                    ok2.Enabled = False
                End If
            End If
            ' USD is compared in dollars and the change is given in local currency. Total 1800 at
            ' rate 18 needs 100 dollars; typing 120 gives 120×18−1800 = 360. A missing rate row
            ' raises an exception at Rows(0).
            If dolares.Checked = True Then
                Dim cmd As New OdbcCommand("SELECT * FROM TABLA_MONEDAS WHERE MONEDA='USA' AND FECHA='" & fecha & "'", con)
                Dim dr As OdbcDataReader = cmd.ExecuteReader
                Dim dt As New DataTable
                dt.Load(dr)
                Dim totusd As Object
                totusd = dt3.Rows(0).Item("total") / dt.Rows(0).Item("cambio")
                If totusd <= Val(pago.Text) Then
                    Dim CAMBOS_USD As Object
                    CAMBOS_USD = (Val(pago.Text) * dt.Rows(0).Item("cambio")) - dt3.Rows(0).Item("total")
                    cambio.Text = Format(CAMBOS_USD, Trim(General.tot.Text) + "0.00")
                    OK.Enabled = True
                    ok2.Enabled = True
                    pagado = CAMBOS_USD
                    recibido = Val(pago.Text)
                Else
                    cambio.Text = ""
                    OK.Enabled = False
                    ok2.Enabled = False
                End If
            End If
            ' Vouchers and card need only a non-empty reference, which is stored in referencia as
            ' typed.
            If VALES.Checked = True Then
                If pago.Text.Length > 0 Then
                    OK.Enabled = True
                    ok2.Enabled = True
                    referencia = pago.Text
                Else
                    OK.Enabled = False
                    ok2.Enabled = False
                End If
            End If

            If tarjeta.Checked = True Then
                If pago.Text.Length > 0 Then
                    OK.Enabled = True
                    ok2.Enabled = True
                    referencia = pago.Text
                Else
                    OK.Enabled = False
                    ok2.Enabled = False
                End If
            End If

            ' SALDO is the dialog's total with its first character removed. Any typed value up to
            ' SALDO is accepted: "$150.00" with 50 typed shows "$100". The "#****#" placeholder
            ' parses to 0 and is always accepted.
            If credito.Checked = True Then
                Dim SALDO As Double
                SALDO = Val(total.Text.Substring(1, total.Text.Length - 1))
                If SALDO >= Val(pago.Text) Then
                    cambio.Text = "$" & SALDO - Val(pago.Text)
                    OK.Enabled = True
                    ok2.Enabled = True
                Else
                    cambio.Text = Trim(General.tot.Text) + "0.00"
                    OK.Enabled = False
                    ok2.Enabled = False
                End If
            End If

        End Using
    End Sub

    ''' <summary>
    ''' Prints a quote for the current sale and then removes the sale's detail rows. Nothing is
    ''' written to TICKET_CONCEPTOS, stock or credit.
    ''' </summary>
    Private Sub cotizacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cotizacion.Click
        Dim totalcot As Object
        Using con As OdbcConnection = BaseDatos.conexion()
            ' An empty printer name closes the dialog and sends focus to the printer setting.
            ' "NINGUNA" only shows the warning and leaves the dialog open.
            If Len(General.c0_impre.Text) > 0 Then
                If General.c0_impre.Text <> "NINGUNA" Then
                    Dim cmd As New OdbcCommand("SELECT SUM(total) FROM VENTAS_DETALLE WHERE VEN_ID=? AND CAJA=?", con)
                    cmd.Parameters.AddWithValue("?", General.lbl_number.Text)
                    cmd.Parameters.AddWithValue("?", caja_id)
                    Dim dr As OdbcDataReader = cmd.ExecuteReader
                    Dim dt As New DataTable
                    dt.Load(dr)
                    ' The quoted total is the sum of the detail line totals, formatted with
                    ' thousands separators.
                    totalcot = Format(dt.Rows(0)(0), "#,##0.00")
                    Dim cmd2 As New OdbcCommand("SELECT * FROM VENTAS_DETALLE WHERE VEN_ID=? AND CAJA=?", con)
                    cmd2.Parameters.AddWithValue("?", General.lbl_number.Text)
                    cmd2.Parameters.AddWithValue("?", caja_id)
                    Dim dr2 As OdbcDataReader = cmd2.ExecuteReader
                    Dim dt2 As New DataTable
                    dt2.Load(dr2)
                    ' Rows are deleted before printing; dt2 keeps them in memory for the printout.
                    Dim cmd3 As New OdbcCommand("DELETE FROM VENTAS_DETALLE WHERE VEN_ID=? AND CAJA=?", con)
                    cmd3.Parameters.AddWithValue("?", General.lbl_number.Text)
                    cmd3.Parameters.AddWithValue("?", caja_id)
                    cmd3.ExecuteNonQuery()
                    Dim cmd4 As New OdbcCommand("SELECT ART_ID,ART_DESCRIPCION FROM VENTAS_DETALLE WHERE CAJA=?", con)
                    cmd4.Parameters.AddWithValue("?", caja_id)
                    Dim dr4 As OdbcDataReader = cmd4.ExecuteReader
                    Dim dt4 As New DataTable
                    dt4.Load(dr4)
                    ' The refreshed grid gets only ART_ID and ART_DESCRIPCION.
                    General.c0_inf.DataSource = dt4
                    Me.Close()
                    General.cliente.Focus()
                    General.total.Text = Trim(General.tot.Text) + "0.00"
                    General.gran_TOTAL.Text = "SUBTOTAL " + Trim(General.tot.Text) + "0.00"
                    General.USD.Text = "DOLARES"

                    Dim t As New ticket
                    If General.C0_imagen.Checked Then
                        t.HeaderImage = General.C0_LOGO.Image
                    End If
                    t.AnadirLineaCabeza(Trim(General.lblrazon.Text))
                    t.AnadirLineaCabeza(Trim(General.C0_direccion.Text))
                    t.AnadirLineaCabeza(Trim(General.C0_RFC.Text))
                    t.AnadirLineaCabeza(Trim(General.C0_telefono.Text))

                    t.AnadirLineaSubcabeza("COTIZACIÓN")
                    t.AnadirLineaSubcabeza("CLIENTE: " + General.C0_CLIENTE.Text)
                    t.AnadirLineaSubcabeza(DateTime.Now.ToShortDateString() & "  -  " & DateTime.Now.ToShortTimeString)

                    For i As Integer = 1 To dt2.Rows.Count

                        Dim campo1 As String = Format(dt2.Rows(dt2.Rows.Count - i)("VEN_CANTIDADPRODUCTO"), "0000.00")
                        Dim campo2 As String = Trim(dt2.Rows(dt2.Rows.Count - i)("ART_DESCRIPCION"))
                        ' Unlike the sale receipt, the third column shows the unit price, not the
                        ' line total.
                        Dim campo3 As String = Format(dt2.Rows(dt2.Rows.Count - i)("VEN_PRECIOPRODUCTO"), "0000.00")

                        Dim lontexto As Object
                        If Len(campo2) > General.numcar.Value Then
                            lontexto = General.numcar.Value
                        Else
                            lontexto = Len(campo2)
                        End If

                        If General.truncar.Checked Then
                            t.AnadirElemento(campo1, campo2.Substring(0, CInt(lontexto)), campo3)
                        Else
                            t.AnadirElemento(campo1, Trim(campo2), campo3)
                        End If

                    Next

                    t.AnadirTotal("TOTAL COTIZADO: ", CStr(totalcot))
                    t.AnadeLineaAlPie(Trim(General.C0_MES1.Text))
                    t.AnadeLineaAlPie(Trim(General.C0_MES2.Text))
                    t.AnadeLineaAlPie(Trim(General.C0_MES3.Text))
                    ' Reads detail row 0, so a sale with no detail rows raises an exception here.
                    If dt2.Rows(0)("VEN_INSTRUCCIONES") = 1 Then
                        t.AnadeLineaAlPie("  -  ")
                        t.AnadeLineaAlPie(Trim(dt2.Rows(0)("VEN_COMENTARIO").ToString()))
                    End If

                    t.ImprimeTicket(General.c0_impre.Text)
                    ' Returning inside Using still disposes the connection.
                    Return
                Else
                    MessageBox.Show("NO HAY IMPRESORA CONFIGURADA", "AVISO", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    Return
                End If
            Else
                MessageBox.Show("NO HAY IMPRESORA CONFIGURADA", "AVISO", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                General.c0_impre.Focus()
                Me.Close()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Completes the sale like OK_Click, with the same folio, ticket rows, stock and credit
    ''' updates, but prints nothing and does not read the VENTAS totals. It closes the dialog after
    ''' the connection is disposed.
    ''' </summary>
    Private Sub ok2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok2.Click
        Dim gaveta As String
        Dim folio As Object
        Dim cve, cant, costo, nota, depto, descripcion, precio, iva, importe As Object
        Dim prefijo, existencia As Object
        Dim clave As String
        ' Same external launch as in OK_Click; only FileNotFoundException is ignored.
        If General.c0_vend.Checked Then
            Try
                gaveta = "C:\print\USB_PULSE.exe " + My.Computer.Name + " " + Trim(General.c0_impre.Text) + " 10 "
                Shell("C:\print\HOT.EXE", AppWinStyle.Hide)
                Shell(gaveta, AppWinStyle.Hide)
            Catch ex As FileNotFoundException
            End Try
        End If
        Using con As OdbcConnection = BaseDatos.conexion()
            ' Folio is MAX(TICKET_FOLIO)+1, or 1 on an empty table, and is shared by all rows of
            ' this sale.
            Dim cmd2 As New OdbcCommand("SELECT MAX(TICKET_FOLIO) AS FOLIO FROM TICKET_CONCEPTOS", con)
            Dim dr2 As OdbcDataReader = cmd2.ExecuteReader
            Dim dt2 As New DataTable
            dt2.Load(dr2)
            If IsDBNull(dt2.Rows(0)("FOLIO")) Then
                folio = 1
            Else
                folio = dt2.Rows(0)("FOLIO") + 1
            End If
            ' Here the ticket number is bound untrimmed, while the detail query in OK_Click trims
            ' it.
            Dim cmd3 As New OdbcCommand("SELECT * FROM VENTAS_DETALLE WHERE VEN_ID=? AND CAJA=?", con)
            cmd3.Parameters.AddWithValue("?", General.lbl_number.Text)
            cmd3.Parameters.AddWithValue("?", caja_id)
            Dim dr3 As OdbcDataReader = cmd3.ExecuteReader
            Dim dt3 As New DataTable
            dt3.Load(dr3)
            Dim fechaventa As String = Now.ToString("yyyy-MM-dd")
            ' Same last-to-first walk and "VARI" split as OK_Click, but the key is not trimmed
            ' before taking its prefix.
            For i As Integer = 1 To dt3.Rows.Count
                clave = dt3.Rows(dt3.Rows.Count - i)("ART_ID").ToString()
                If Len(clave) >= 4 Then
                    prefijo = clave.Substring(0, 4)
                Else
                    prefijo = "----"
                End If
                If prefijo <> "VARI" Then
                    Dim cmd4 As New OdbcCommand("SELECT * FROM ARTICULOS WHERE ART_ID=?", con)
                    cmd4.Parameters.AddWithValue("?", clave)
                    Dim dr4 As OdbcDataReader = cmd4.ExecuteReader
                    Dim dt4 As New DataTable
                    dt4.Load(dr4)
                    Dim cmd5 As New OdbcCommand("SELECT * FROM VENTAS_DETALLE WHERE VEN_ID=? AND CAJA=? AND ART_ID=?", con)
                    cmd5.Parameters.AddWithValue("?", General.lbl_number.Text)
                    cmd5.Parameters.AddWithValue("?", caja_id)
                    cmd5.Parameters.AddWithValue("?", clave)
                    Dim dr5 As OdbcDataReader = cmd5.ExecuteReader
                    Dim dt5 As New DataTable
                    dt5.Load(dr5)
                    cve = clave
                    descripcion = dt4.Rows(0)("ART_NOMBRE").ToString()
                    precio = dt5.Rows(0)("VEN_PRECIOPRODUCTO").ToString()
                    importe = dt3.Rows(dt3.Rows.Count - i)("total").ToString()
                    cant = dt3.Rows(dt3.Rows.Count - i)("VEN_CANTIDADPRODUCTO").ToString()
                    nota = dt3.Rows(0)("VEN_COMENTARIO").ToString()
                    iva = dt3.Rows(dt3.Rows.Count - i)("VEN_IVA").ToString()
                    depto = dt4.Rows(0)("ART_DEPARTAMENTO").ToString()
                    costo = dt4.Rows(0)("ART_COSTO").ToString()
                    ' Stock drops by the line quantity only for articles whose ART_INVENTARIO is
                    ' "SI".
                    If Trim(dt4.Rows(0)("ART_INVENTARIO").ToString()) = "SI" Then
                        existencia = dt4.Rows(0)("ART_EXISTENCIA") - dt3.Rows(dt3.Rows.Count - i)("VEN_CANTIDADPRODUCTO")
                        Dim cmd6 As New OdbcCommand("UPDATE ARTICULOS SET ART_EXISTENCIA='" & Val(existencia) & "' WHERE ART_ID=?", con)
                        cmd6.Parameters.AddWithValue("?", clave)
                        cmd6.ExecuteNonQuery()
                    End If
                Else
                    cve = "VARI"
                    descripcion = dt3.Rows(dt3.Rows.Count - i)("ART_DESCRIPCION").ToString()
                    precio = dt3.Rows(dt3.Rows.Count - i)("VEN_PRECIOPRODUCTO").ToString()
                    importe = dt3.Rows(dt3.Rows.Count - i)("total").ToString()
                    cant = dt3.Rows(dt3.Rows.Count - i)("VEN_CANTIDADPRODUCTO").ToString()
                    nota = dt3.Rows(0)("VEN_COMENTARIO").ToString()
                    iva = dt3.Rows(dt3.Rows.Count - i)("VEN_IVA").ToString()
                    depto = "VARIOS"
                    costo = dt3.Rows(dt3.Rows.Count - i)("VEN_PRECIOPRODUCTO").ToString()
                End If
                ' Same positional binding as OK_Click: the AddWithValue order must match the "?"
                ' order. Here cliente and USD text are trimmed.
                Dim cmd7 As New OdbcCommand("INSERT INTO TICKET_CONCEPTOS (TICKET_CAMBIO,TICKET_PAGO,TICKET_VENDEDOR,TICKET_FECHA,TICKET_CLIENTE,TICKET_FOLIO,TICKET_CHECHADO,TICKET_CV2,TICKET_CV,TICKET_DESCRIPCION,TICKET_DEPARTAMENTO,TICKET_PRECIO,TICKET_TOTAL,TICKET_COSTO,TICKET_CANTIDAD,TICKET_TIPO,TICKET_REFERENCIA,TICKET_NOTA,TICKET_IVA,TICKET_CAJA) VALUES (" & pagado & "," & recibido & ",?,?,?," & folio & ",'NO',?,?,?,?," & precio & "," & importe & "," & costo & "," & cant & ",?,?,?," & iva & ",?)", con)
                cmd7.Parameters.AddWithValue("?", General.NOM.Text)
                cmd7.Parameters.AddWithValue("?", fechaventa)
                cmd7.Parameters.AddWithValue("?", Trim(General.C0_CLIENTE.Text))
                cmd7.Parameters.AddWithValue("?", Trim(General.USD.Text))
                cmd7.Parameters.AddWithValue("?", cve)
                cmd7.Parameters.AddWithValue("?", Trim(descripcion))
                cmd7.Parameters.AddWithValue("?", Trim(depto))
                cmd7.Parameters.AddWithValue("?", If(moneda, ""))
                cmd7.Parameters.AddWithValue("?", If(referencia, ""))
                cmd7.Parameters.AddWithValue("?", Trim(nota))
                cmd7.Parameters.AddWithValue("?", caja_id)
                cmd7.ExecuteNonQuery()
            Next
            ' Credit moves the VENTAS total from EMP_SUELDODIARIO to EMP_ADEUDO and logs a
            ' CREDITOS row, exactly as in OK_Click.
            If moneda = "CRÉDITO" Then
                Dim cmd8 As New OdbcCommand("SELECT * FROM VENTAS WHERE VEN_ID=? AND CAJA=?", con)
                cmd8.Parameters.AddWithValue("?", General.lbl_number.Text)
                cmd8.Parameters.AddWithValue("?", caja_id)
                Dim dr8 As OdbcDataReader = cmd8.ExecuteReader
                Dim dt8 As New DataTable
                dt8.Load(dr8)
                Dim cmd9 As New OdbcCommand("SELECT * FROM EMPLEADOS WHERE EMP_ID=?", con)
                cmd9.Parameters.AddWithValue("?", Trim(cliente.Text))
                Dim dr9 As OdbcDataReader = cmd9.ExecuteReader
                Dim dt9 As New DataTable
                dt9.Load(dr9)
                Dim disponible, adeudo As Object
                disponible = dt9.Rows(0)("EMP_SUELDODIARIO") - dt8.Rows(0)(0)
                adeudo = dt9.Rows(0)("EMP_ADEUDO") + dt8.Rows(0)(0)
                Dim cmd10 As New OdbcCommand("UPDATE EMPLEADOS SET EMP_SUELDODIARIO='" & disponible & "',EMP_ADEUDO='" & adeudo & "' WHERE EMP_ID=?", con)
                cmd10.Parameters.AddWithValue("?", cliente.Text)
                cmd10.ExecuteNonQuery()
                Dim fechacredito As String = Now.ToString("yyyy-MM-dd")
                Dim horacredito As String = TimeOfDay.ToShortTimeString()
                Dim cmd11 As New OdbcCommand("INSERT INTO CREDITOS (CRE_CLIENTE,CRE_NOMBRE,CRE_FECHA,CRE_HORA,CRE_IMPORTE) VALUES (?,?,?,?,?)", con)
                cmd11.Parameters.AddWithValue("?", Trim(cliente.Text))
                cmd11.Parameters.AddWithValue("?", General.C0_CLIENTE.Text)
                cmd11.Parameters.AddWithValue("?", fechacredito)
                cmd11.Parameters.AddWithValue("?", horacredito)
                cmd11.Parameters.AddWithValue("?", dt8.Rows(0)(0))
                cmd11.ExecuteNonQuery()
            End If
            ' The delete runs through ExecuteReader; its only effect is removing this sale's
            ' detail rows.
            Dim cmd12 As New OdbcCommand("DELETE FROM VENTAS_DETALLE WHERE VEN_ID=? AND CAJA=?", con)
            cmd12.Parameters.AddWithValue("?", General.lbl_number.Text)
            cmd12.Parameters.AddWithValue("?", caja_id)
            Dim dr12 As OdbcDataReader = cmd12.ExecuteReader
            Dim dt12 As New DataTable
            dt12.Load(dr12)
            ' This grid refresh also returns the quantity column, which OK_Click's refresh leaves
            ' out of its column list.
            Dim cmd13 As New OdbcCommand("SELECT ART_ID,VEN_CANTIDADPRODUCTO,ART_DESCRIPCION FROM VENTAS_DETALLE WHERE CAJA=?", con)
            cmd13.Parameters.AddWithValue("?", caja_id)
            Dim dr13 As OdbcDataReader = cmd13.ExecuteReader
            Dim dt13 As New DataTable
            dt13.Load(dr13)
            General.c0_inf.DataSource = dt13
            ' Totals are reset with the General.tot prefix and "DOLARES" restores the no-customer
            ' marker read by Load.
            General.total.Text = Trim(General.tot.Text) + "0.00"
            General.gran_TOTAL.Text = "TOTAL " + Trim(General.tot.Text) + "0.00"
            General.CANT.Text = "0"
            General.USD.Text = "DOLARES"
        End Using
        Me.Close()
        General.cliente.Focus()
    End Sub
End Class
