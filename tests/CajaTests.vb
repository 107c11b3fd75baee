Imports System.Reflection
Imports PelbeTia

''' <summary>
''' The till's dialogs, run through their forms on rows laid out here. Message boxes are answered
''' with their first button (OK / Sí) and their texts kept in mensajes.
''' </summary>
Public Class CajaTests
    Implements IDisposable

    ''' <summary>
    ''' Texts of the boxes the timer answered, in the order they appeared. Several tests compare the
    ''' whole list, so any extra box fails them.
    ''' </summary>
    Private ReadOnly mensajes As New List(Of String)
    ''' <summary>
    ''' Enabled from construction, so the timer already runs when a test starts. Its ticks are
    ''' handled in the modal loop of a message box, which lets a blocking box opened inside
    ''' PerformClick return.
    ''' </summary>
    Private WithEvents reloj As New Windows.Forms.Timer With {.Interval = 50, .Enabled = True}
    ''' <summary>
    ''' ISO form passed as a parameter for date columns; the efectivo table is instead compared as
    ''' dd/MM/yyyy text (see Salida_de_efectivo_se_guarda).
    ''' </summary>
    Private ReadOnly hoy As String = Date.Today.ToString("yyyy-MM-dd")

    Public Sub New()
        ' Till 1 matches CAJA=1 in UnaVenta's rows, and the login label ANA is the cashier the
        ' tickets are stored under (TICKET_VENDEDOR='ANA').
        Globales.caja_id = 1
        Global.PelbeTia.My.MyProject.Forms.Login.LabelLogin.Text = "ANA"
    End Sub

    ''' <summary>Closes what the test opened and empties the settings it laid out (the test database is set by now).</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Stopped first, so it cannot click a box while the forms below are being disposed.
        reloj.Dispose()
        ' Some tests set pais to 'PDF' so the till prints; resetting it keeps later tests from
        ' printing.
        Ejecutar("UPDATE re_impresion SET pais=''")
        ModGlobal.Usuario = ""
        ' The forms are copied to a list first, because disposing one removes it from OpenForms
        ' during the loop.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        Dim formas = Global.PelbeTia.My.MyProject.Forms
        ' Setting a My.Forms default instance to Nothing disposes it, so the next access in
        ' another test builds a fresh form instead of reusing this test's state.
        formas.General = Nothing : formas.titulos = Nothing : formas.inventario = Nothing
        formas.registro_produccion = Nothing : formas.frmTicketAbono = Nothing : formas.caja = Nothing
        formas.caja_fuerte_entradas = Nothing : formas.TimbradoLote = Nothing : formas.Login = Nothing
    End Sub

    Private Sub reloj_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles reloj.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            ' The message box form is found by its type name and read through its private fields:
            ' msgbox_text holds the text, and buttons(0) is the first button (OK or Sí). An answer
            ' other than the first button can't be chosen here.
            If f.GetType().Name = "MessageBoxForm" Then
                Dim campo = Function(n As String) f.GetType().GetField(n, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
                mensajes.Add(CStr(campo("msgbox_text")))
                DirectCast(campo("buttons"), Button())(0).PerformClick()
            End If
        Next
    End Sub

    ''' <summary>A sale of 3 × 25.00 (stocked article A1) and 1 × 12.50 (miscellaneous) on till 1; the first
    ''' one of the day empties the tickets and the stock.</summary>
    Private Sub UnaVenta(Optional ByVal primera As Boolean = True, Optional ByVal varios As Boolean = True)
        ' Emptying the ticket tables restarts folios, so the next charge is expected to get folio
        ' 1 (see TICKET_FOLIO=1), and clears leftover stock and returns.
        If primera Then
            Vaciar("VENTAS_DETALLE", "TICKET_CONCEPTOS", "ARTICULOS", "TABLA_MONEDAS", "devoluciones")
            ' A1 starts with 50 in stock; the Corte test's summary puts its cost at 10.
            Ejecutar("INSERT INTO ARTICULOS VALUES ('A1','CAFE','BEBIDAS',10,'SI',50)")
        End If
        ' Both lines belong to sale 7: 75 + 12.50 = 87.50, the total the tests charge. For
        ' example, paying 100 gives 12.50 in change.
        Ejecutar("INSERT INTO VENTAS_DETALLE (VEN_ID,CAJA,ART_ID,ART_DESCRIPCION,VEN_PRECIOPRODUCTO,VEN_CANTIDADPRODUCTO,total,VEN_IVA) VALUES (7,1,'A1','CAFE',25,3,75,0)")
        ' VARI1 has no ARTICULOS row, so a charge moves the stock of A1 only.
        If varios Then Ejecutar("INSERT INTO VENTAS_DETALLE (VEN_ID,CAJA,ART_ID,ART_DESCRIPCION,VEN_PRECIOPRODUCTO,VEN_CANTIDADPRODUCTO,total,VEN_IVA) VALUES (7,1,'VARI1','BOLSA',12.5,1,12.5,0)")
    End Sub

    ''' <summary>The text of the ticket printed since desde that holds marca (CUPS' PDF queue "PDF" writes ~/PDF).</summary>
    Private Function Impreso(ByVal desde As Date, ByVal marca As String) As String
        ' Polls up to 40 × 500 ms = 20 s. Each PDF written since desde is converted by pdftotext
        ' to standard output, and the first text holding marca is returned. Otherwise the result
        ' is "", which makes the callers' Contains checks fail.
        Dim carpeta = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        For intento = 1 To 40
            Threading.Thread.Sleep(500)
            If Not IO.Directory.Exists(carpeta) Then Continue For
            For Each pdf In IO.Directory.GetFiles(carpeta, "*.pdf").Where(Function(a) IO.File.GetLastWriteTime(a) >= desde)
                Dim p = Process.Start(New ProcessStartInfo("pdftotext", """" & pdf & """ -") With {.RedirectStandardOutput = True, .UseShellExecute = False})
                Dim leido = p.StandardOutput.ReadToEnd()
                If leido.Contains(marca) Then Return leido
            Next
        Next
        Return ""
    End Function

    <Fact>
    Public Sub Cobrar_en_efectivo_guarda_el_ticket_y_da_el_cambio()
        UnaVenta()
        Dim f = Cobro()
        ' Cash is selected the way the Cobrar helper does it: focus first, then check.
        f.efectivo.Focus() : f.efectivo.Checked = True
        f.pago.Text = "100"
        ' 100 paid − 87.50 total = 12.50 change, shown before OK is pressed.
        Assert.Equal("$12.50", f.cambio.Text)
        f.OK.PerformClick()
        ' Two ticket rows, one per sale line, both with folio 1. The sale lines are then gone, and
        ' A1's stock drops from 50 by 3 to 47.
        Assert.Equal(2L, Valor("SELECT COUNT(*) FROM TICKET_CONCEPTOS WHERE TICKET_FOLIO=1 AND TICKET_TIPO='EFECTIVO' AND TICKET_PAGO=100 AND TICKET_CAMBIO=12.5 AND TICKET_VENDEDOR='ANA'"))
        Assert.Equal(0L, Valor("SELECT COUNT(*) FROM VENTAS_DETALLE"))
        Assert.Equal(47D, CDec(Valor("SELECT ART_EXISTENCIA FROM ARTICULOS WHERE ART_ID='A1'")))
    End Sub

    <Fact>
    Public Sub Lo_cobrado_tras_el_asistente_se_imprime_con_los_datos_del_negocio()
        Using w As New bienvenido
            w.Show()
            w.NEGOCIO.Text = "PAPELERIA SOL" : w.domicilio.Text = "HIDALGO 12" : w.Ticket5.Text = "GRACIAS"
            w.impresora.Checked = True : w.imp_instaladas.SelectedItem = "PDF"
            w.fichas.SelectedTab = w.listo
            w.siguiente.PerformClick()
        End Using
        UnaVenta()
        ' One second earlier, so a file timestamp rounded down still counts as new.
        Dim desde = Date.Now.AddSeconds(-1)
        Cobrar("100")
        Dim texto = Impreso(desde, "FOLIO: 1")
        Assert.Contains("PAPELERIA SOL", texto)
        Assert.Contains("HIDALGO 12", texto)
        Assert.Contains("GRACIAS", texto)
    End Sub

    <Fact>
    Public Sub Cobrar_menos_que_el_total_no_deja_cobrar()
        UnaVenta()
        Dim f = Cobro()
        f.efectivo.Focus() : f.efectivo.Checked = True
        ' 80 is less than the 87.50 total: both charge buttons stay disabled and no change is
        ' shown.
        f.pago.Text = "80"
        Assert.False(f.OK.Enabled)
        Assert.False(f.ok2.Enabled)
        Assert.Equal("", f.cambio.Text)
    End Sub

    <Fact>
    Public Sub Dolares_guarda_el_tipo_de_cambio_y_cobrar_lo_usa()
        UnaVenta()
        Dim d As New dolares
        d.Show()
        d.cambio.Value = 17.5D
        d.ok.PerformClick()
        ' The rate is stored as currency USA under today's date, which cobrar reads back.
        Assert.Equal(17.5D, CDec(Valor("SELECT cambio FROM TABLA_MONEDAS WHERE MONEDA='USA' AND FECHA=?", hoy)))
        Dim f = Cobro()
        Assert.True(f.dolares.Visible)
        f.dolares.Focus() : f.dolares.Checked = True
        ' In dollars the total is 87.50 / 17.5 = 5.00.
        Assert.Equal(FormatCurrency(5, 2), f.total.Text)
        f.pago.Text = "10"
        ' 10 dollars × 17.5 = 175 pesos; 175 − 87.50 = 87.50 change, given in pesos.
        Assert.Equal("$87.50", f.cambio.Text)
        f.ok2.PerformClick()
        ' The dollar charge is stored with type USD, the amount paid in dollars (10) and the
        ' change in pesos (87.5).
        Assert.Equal(2L, Valor("SELECT COUNT(*) FROM TICKET_CONCEPTOS WHERE TICKET_TIPO='USD' AND TICKET_PAGO=10 AND TICKET_CAMBIO=87.5"))
    End Sub

    ''' <summary>The employee E1 (500 of credit) takes the sale of 87.50 on credit; ANA's cut counts no cash for it.</summary>
    <Fact>
    Public Sub Cobrar_a_credito_lo_carga_al_empleado_y_no_al_efectivo_del_corte()
        ' With only ANA as cashier and no cash movements, the cut can count nothing but this sale.
        Vaciar("EMPLEADOS", "CREDITOS", "cajeros", "caja_report", "ingresos_efectivo", "efectivo")
        Ejecutar("INSERT INTO cajeros (apodo, clave) VALUES ('ANA', '1')")
        ' Per the summary, E1 has 500 of credit and owes nothing.
        Ejecutar("INSERT INTO EMPLEADOS VALUES ('E1', 500, 0)")
        UnaVenta()
        ' The credit charge goes to the employee typed in General's USD box.
        Global.PelbeTia.My.MyProject.Forms.General.USD.Text = "E1"
        Dim f = Cobro()
        f.credito.Focus() : f.credito.Checked = True
        f.pago.Text = "100"
        ' On credit a plain amount does not enable OK; the text #****# does, and the charge then
        ' goes through.
        Assert.False(f.OK.Enabled)
        f.pago.Text = "#****#"
        f.OK.PerformClick()
        ' E1 now owes 87.50, and a credit row of 87.50 is recorded for E1.
        Assert.Equal("87.50|87.50", Valor("SELECT CONCAT(EMP_ADEUDO, '|', (SELECT CRE_IMPORTE FROM CREDITOS WHERE CRE_CLIENTE='E1')) FROM EMPLEADOS"))
        Dim corte As New corte_caja
        corte.Show()
        corte.cajero.SelectedIndex = 0
        corte.ok.PerformClick()
        ' The credit sale adds no cash: the cut totals $0.00 and Grid2 holds one row.
        Assert.Equal("Corte de Caja $0.00|1", corte.total.Text & "|" & corte.Grid2.RowCount)
    End Sub

    ''' <summary>
    ''' ANA opens the till with 500, charges two sales of 87.50 (A1 costs 10: 45 profit each), takes 250 in
    ''' and 120.25 out; BETO takes 999 in. ANA's cut counts hers and prints them.
    ''' </summary>
    <Fact>
    Public Sub Corte_de_caja_cuenta_lo_que_hizo_la_caja_en_el_dia_el_cajero()
        Vaciar("cajeros", "caja_report", "ingresos_efectivo", "efectivo", "resulta_util")
        Ejecutar("INSERT INTO cajeros (nombre, apodo, clave) VALUES ('Ana Lopez', 'ANA', '1'), ('Beto Diaz', 'BETO', '2')")
        ' pais 'PDF' sends the cut's printout to the PDF queue that Impreso reads.
        Ejecutar("UPDATE re_impresion SET pais='PDF'")
        Dim inicial As New cambio_caja
        inicial.Show()
        inicial.cambio.Value = 500
        inicial.ok.PerformClick()
        UnaVenta()
        ' The first sale is paid with 100 (12.50 change) and the second with exactly 87.50.
        Cobrar("100")
        ' primera:=False keeps ticket 1 and A1's stock, so the second charge takes A1 down by 3
        ' more.
        UnaVenta(primera:=False)
        Cobrar("87.50")
        Dim entrada As New efectivo_ing
        entrada.Show()
        ' cantidad is reached by name through Control, while efectivo_salida exposes its cantidad
        ' as a member.
        Control(Of NumericUpDown)(entrada, "cantidad").Value = 250
        entrada.ok.PerformClick()
        Dim salida As New efectivo_salida
        salida.Show()
        salida.cantidad.Value = 120.25D
        salida.ok.PerformClick()
        ' From here the login label makes BETO the user of the next entry, and the 999 must not
        ' appear in ANA's cut.
        Global.PelbeTia.My.MyProject.Forms.Login.LabelLogin.Text = "BETO"
        entrada = New efectivo_ing
        entrada.Show()
        Control(Of NumericUpDown)(entrada, "cantidad").Value = 999
        entrada.ok.PerformClick()

        Dim f As New corte_caja
        f.Show()
        f.ffecha.Value = Date.Today
        ' Index 0 is the cashier whose cut is asserted as ANA's.
        f.cajero.SelectedIndex = 0
        f.ok.PerformClick()
        ' 250 in, 120.25 out, 500 opening, and two sales of 87.50 = 175. The profit is 2 × 45 =
        ' 90: 3 × (25 − 10) per sale, with nothing for the miscellaneous line.
        Assert.Equal("Entradas a Caja $250.00|Salidas de Caja $120.25|Dinero Inicial $500.00|Ventas Menudeo $175.00|Utilidad $90.00",
                     String.Join("|", f.entradas.Text, f.salidas.Text, f.dinero_inicial.Text, f.ventas.Text, f.utilidad.Text))
        ' 500 + 175 + 250 − 120.25 = 804.75; BETO's 999 is left out.
        Assert.Equal("Corte de Caja $804.75", f.total.Text)
        Dim desde = Date.Now.AddSeconds(-1)
        f.imprimir.PerformClick()
        Dim texto = Impreso(desde, "CORTE DE CAJA")
        Assert.Contains("Cajero: ANA", texto)
        Assert.Contains("Corte de Caja $804.75", texto)
    End Sub

    <Fact>
    Public Sub Cambio_de_caja_guarda_el_efectivo_inicial_y_entra()
        Vaciar("caja_report")
        Dim f As New cambio_caja
        f.Show()
        f.cambio.Value = 500
        f.ok.PerformClick()
        ' The opening cash is stored under today and the logged-in cashier, and the ingresar form
        ' is expected to be open afterwards.
        Assert.Equal(500D, CDec(Valor("SELECT cantidad_caja FROM caja_report WHERE fecha_caja=? AND usuario_caja='ANA'", hoy)))
        Assert.True(Application.OpenForms.OfType(Of ingresar).Any())
    End Sub

    ''' <summary>
    ''' Find with True searches nested containers too. No match throws on (0), and a control of
    ''' another type makes DirectCast throw.
    ''' </summary>
    Private Function Control(Of T As Windows.Forms.Control)(ByVal f As Form, ByVal nombre As String) As T
        Return DirectCast(f.Controls.Find(nombre, True)(0), T)
    End Function

    <Fact>
    Public Sub Entrada_de_efectivo_se_guarda_en_la_caja_fuerte()
        Vaciar("ingresos_efectivo")
        Dim f As New efectivo_ing
        f.Show()
        Control(Of NumericUpDown)(f, "cantidad").Value = 250
        f.comentario.Text = "Fondo"
        f.ok.PerformClick()
        ' sucursal '' and ubicacion 'En Tienda' are values the form stores without the test
        ' setting them.
        Assert.Equal(1L, Valor("SELECT COUNT(*) FROM ingresos_efectivo WHERE fecha=? AND sucursal='' AND comentario='Fondo' AND cantidad=250 AND ubicacion='En Tienda'", hoy))
    End Sub

    <Fact>
    Public Sub Salida_de_efectivo_se_guarda()
        Vaciar("efectivo")
        Dim f As New efectivo_salida
        f.Show()
        f.cantidad.Value = 120.5D
        f.comentario.Text = "Pago proveedor"
        f.ok.PerformClick()
        ' The efectivo date is compared as dd/MM/yyyy text, not as the ISO hoy.
        Assert.Equal(1L, Valor("SELECT COUNT(*) FROM efectivo WHERE fecha=? AND ingreso=120.5 AND moneda='$' AND comentario='Pago proveedor'", Date.Today.ToString("dd/MM/yyyy")))
    End Sub

    <Fact>
    Public Sub Salida_de_efectivo_en_cero_no_se_guarda()
        Vaciar("efectivo")
        Dim f As New efectivo_salida
        f.Show()
        f.ok.PerformClick()
        ' Zero stays the default amount: nothing is stored, and exactly one message appears.
        Assert.Equal(0L, Valor("SELECT COUNT(*) FROM efectivo"))
        Assert.Equal({"Debe ingresar un importe mayor a cero para continuar"}, mensajes)
    End Sub

    <Fact>
    Public Sub Notas_pendientes_se_listan_y_la_elegida_pasa_a_la_venta()
        Vaciar("ventadetalle", "TICKET_CONCEPTOS", "cajeros", "pedidos", "cliente", "forma_pago")
        ModGlobal.Usuario = "3"
        ' Only note 21 is both PENDIENTE and under the 3 that matches Usuario. Its two lines make
        ' a single entry, so the grid shows one row: note 22 carries 4 and note 23 is PAGADA.
        Ejecutar("INSERT INTO ventadetalle VALUES (21,21,?,'PENDIENTE',3,2,10.5),(21,21,?,'PENDIENTE',3,1,4),(22,22,?,'PENDIENTE',4,1,9),(23,23,?,'PAGADA',3,1,9)", hoy, hoy, hoy, hoy)
        ' The note's sale (venta) is ticket 21 that cashier 3 charged.
        Ejecutar("INSERT INTO cajeros (codigo, apodo) VALUES (3, 'ANA')")
        Ejecutar("INSERT INTO TICKET_CONCEPTOS (TICKET_FOLIO, TICKET_VENDEDOR, TICKET_TOTAL) VALUES (21, 'ANA', 25)")
        Ejecutar("INSERT INTO pedidos VALUES (21,21,9,1,?,?)", hoy, hoy)
        Ejecutar("INSERT INTO cliente VALUES (9,'ACME')")
        Ejecutar("INSERT INTO forma_pago VALUES (1,'EFECTIVO')")
        Dim f As New ticket_abiertos
        f.Show()
        Assert.Equal(1, f.Grid.RowCount)
        ' Typing 2 in the search box still leaves note 21 first.
        f.buscar.Text = "2"
        Assert.Equal(21, CInt(f.Grid.Rows(0).Cells(0).Value))
        f.ok.PerformClick()
        Dim inv = Global.PelbeTia.My.MyProject.Forms.inventario
        ' The chosen note fills inventario with the client from pedidos and cliente (9 → ACME),
        ' the ticket total 25, the payment form 1 (EFECTIVO) and the folio 21.
        Assert.Equal("ACME", inv.Grid.Rows(0).Cells("Cliente").Value)
        Assert.Equal("$25.00", inv.Grid_cantidad.Text)
        Assert.Equal("EFECTIVO", inv.lbl_forma_pago.Text)
        Assert.Equal("21", inv.facturaactiva.Text)
    End Sub

    <Fact>
    Public Sub Ticket_pendiente_se_autoriza_como_pagado()
        Vaciar("ticket")
        ' Both tickets are unpaid; only the one in num_ticket is confirmed on each round.
        Ejecutar("INSERT INTO ticket (num_ticket,pago) VALUES (5,'0'),(6,'0')")
        ' ticket_pendiente is opened from the frmTicketAbono list, so that list is shown first.
        Global.PelbeTia.My.MyProject.Forms.frmTicketAbono.Show()
        Globales.num_ticket = 5
        Dim f As New ticket_pendiente
        f.Show()
        f.nombre.Text = "1234"
        f.ok.PerformClick()
        Assert.Equal(1L, Valor("SELECT COUNT(*) FROM ticket WHERE num_ticket=5 AND pago='1' AND clave='1234' AND fecha_Ultimo_abono=?", hoy))
        ' Ticket 6 is still unpaid after the first round.
        Assert.Equal(1L, Valor("SELECT COUNT(*) FROM ticket WHERE pago='0'"))
        ' A second ticket confirmed from the same list is dated today as well.
        Globales.num_ticket = 6
        f = New ticket_pendiente
        f.Show()
        f.ok.PerformClick()
        Assert.Equal(1L, Valor("SELECT COUNT(*) FROM ticket WHERE num_ticket=6 AND pago='1' AND fecha_Ultimo_abono=?", hoy))
    End Sub

    ''' <summary>Ticket 1: ANA charges 3 CAFE (A1, 50 in stock) to the client JUAN, in cash or with vouchers; reimprimir shows it.</summary>
    Private Function Reimpresion(Optional ByVal vales As Boolean = False) As reimprimir
        ' Without the miscellaneous line the sale is 3 × 25 = 75.
        UnaVenta(varios:=False)
        Global.PelbeTia.My.MyProject.Forms.General.C0_CLIENTE.Text = "JUAN"
        ' Vouchers are charged under reference V-17; cash is charged with 100.
        Cobrar(If(vales, "V-17", "100"), vales)
        Dim f As New reimprimir
        f.Show()
        f.nticket.Text = "1"
        Return f
    End Function

    <Fact>
    Public Sub Devolver_un_ticket_lo_anota_regresa_el_stock_y_lo_descuenta_del_corte()
        Vaciar("cajeros", "caja_report", "ingresos_efectivo", "efectivo")
        Ejecutar("INSERT INTO cajeros (apodo, clave) VALUES ('ANA', '1')")
        Dim f = Reimpresion()
        ' One line of 3 pieces paid in cash by ANA: it can be returned (cancelar shown), and the
        ' returned legend is hidden.
        Assert.Equal("ANA|Pago :EFECTIVO|Nº PARTIDAS: 1.00|3.00|True|False", String.Join("|", f.cajero.Text, f.pago.Text, f.total.Text, f.cantidad.Text, f.cancelar.Visible, f.leyenda.Visible))
        ' Typed on to 12, a number with no ticket: nothing of ticket 1 is left shown, nor a button to return, invoice or print it.
        f.nticket.Text = "12"
        ' For a folio with no ticket, the date and payment labels are blanked, the quantity shows
        ' #, and the return, invoice and print buttons are hidden.
        Assert.Equal("Fecha : |Pago :|#|False|False|False", String.Join("|", f.fecha.Text, f.pago.Text, f.cantidad.Text, f.cancelar.Visible, f.factura.Visible, f.ok.Visible))
        f.nticket.Text = "1"
        f.cancelar.PerformClick()
        ' The return is recorded for today, and A1's 3 pieces go back, restoring 50.
        Assert.Equal(1L, Valor("SELECT COUNT(*) FROM devoluciones WHERE ticket=1 AND fecha=?", hoy))
        Assert.Equal(50D, CDec(Valor("SELECT ART_EXISTENCIA FROM ARTICULOS WHERE ART_ID='A1'")))
        Dim corte As New corte_caja
        corte.Show()
        corte.cajero.SelectedIndex = 0
        corte.ok.PerformClick()
        ' Sales still show the 75 sold, but the returned ticket is taken out of the cut total and
        ' profit, leaving both at 0.
        Assert.Equal("Ventas Menudeo $75.00|Corte de Caja $0.00|Utilidad $0.00", corte.ventas.Text & "|" & corte.total.Text & "|" & corte.utilidad.Text)
        ' Looked up again, even straight after a ticket not returned (2), the returned ticket is void and can't be returned, invoiced or printed a second time.
        UnaVenta(primera:=False, varios:=False)
        Ejecutar("INSERT INTO VENTAS_DETALLE (VEN_ID,CAJA,ART_ID,ART_DESCRIPCION,VEN_PRECIOPRODUCTO,VEN_CANTIDADPRODUCTO,total,VEN_IVA) VALUES (7,1,'A1','CAFE',25,2,50,0)")
        ' Ticket 2 sells A1 on two lines, 3 + 2 = 5 pieces (125), paid with 200; stock goes from
        ' 50 to 45.
        Cobrar("200")
        ' Ticket 2 sold A1 on two lines (3 and 2): the charge takes each line's pieces, and its return puts them back.
        Assert.Equal(45D, CDec(Valor("SELECT ART_EXISTENCIA FROM ARTICULOS WHERE ART_ID='A1'")))
        Dim otra As New reimprimir
        otra.Show()
        otra.nticket.Text = "2"
        ' Ticket 2, not returned: no legend, and cancelar is offered.
        Assert.Equal("False|True", otra.leyenda.Visible & "|" & otra.cancelar.Visible)
        otra.nticket.Text = "1"
        ' Ticket 1, already returned: the legend shows, and the return, invoice and print buttons
        ' are hidden.
        Assert.Equal("True|False|False|False", String.Join("|", otra.leyenda.Visible, otra.cancelar.Visible, otra.factura.Visible, otra.ok.Visible))
        otra.nticket.Text = "2"
        otra.cancelar.PerformClick()
        ' Returning ticket 2 restores both lines' 5 pieces, back to 50.
        Assert.Equal(50D, CDec(Valor("SELECT ART_EXISTENCIA FROM ARTICULOS WHERE ART_ID='A1'")))
    End Sub

    <Fact>
    Public Sub Devolver_un_ticket_pagado_con_vales_lo_abona_a_la_cuenta()
        Vaciar("caja")
        Ejecutar("INSERT INTO caja VALUES ('JUAN', 20, 50)")
        Reimpresion(vales:=True).cancelar.PerformClick()
        ' The settle question is answered with its first button (Sí) by the timer.
        Assert.Contains("¿ Dar por liquidado este ticket ?", mensajes)
        ' The voucher ticket's 75 is added to both of JUAN's figures: 20 + 75 = 95 and 50 + 75 =
        ' 125.
        Assert.Equal("95.00|125.00", Valor("SELECT CONCAT(num_2, '|', num_3) FROM caja WHERE id='JUAN'"))
        Assert.Equal(50D, CDec(Valor("SELECT ART_EXISTENCIA FROM ARTICULOS WHERE ART_ID='A1'")))
    End Sub

    <Fact>
    Public Sub Reimprimir_un_ticket_lo_imprime_con_la_cabecera_del_negocio()
        Ejecutar("UPDATE re_impresion SET nombrec='PAPELERIA SOL', pais='PDF'")
        ' codigo_unidades holds the closing line expected on the printed ticket.
        Ejecutar("UPDATE Configuracion SET codigo_unidades='GRACIAS'")
        Dim f = Reimpresion()
        Dim desde = Date.Now.AddSeconds(-1)
        f.ok.PerformClick()
        ' The mark is only the start of the heading, "TICKET N"; the full line is checked below.
        Dim texto = Impreso(desde, "TICKET N")
        Assert.Contains("PAPELERIA SOL", texto)
        Assert.Contains("TICKET Nº: 1", texto)
        Assert.Contains("ATENDIDO POR: ANA", texto)
        Assert.Matches("HECHA EL: .* A LAS: \d\d:\d\d", texto)
        Assert.Contains("Pago :EFECTIVO", texto)
        Assert.Contains("CAFE", texto)
        Assert.Contains("GRACIAS", texto)
    End Sub

    <Fact>
    Public Sub Varios_agrega_y_suma_un_articulo_a_la_venta()
        Vaciar("productos", "ventas")
        ' The product with key P9 is expected to sell at 116 with tax and 100 without.
        Ejecutar("INSERT INTO productos VALUES ('C1','P9',116,'JUGO','BEB',16,1,'PIEZAS',10,0.16)")
        For Each cantidad In {2, 1}
            Dim f As New varios
            f.Show()
            f.clav.Text = "P9"
            f.cantidad.Value = cantidad
            f.ok.PerformClick()
        Next
        ' Two additions of 2 and 1 merge into one row of 3 pieces: 3 × 116 = 348 with tax and 3 ×
        ' 100 = 300 subtotal.
        Assert.Equal(1L, Valor("SELECT COUNT(*) FROM ventas WHERE cod_b='P9' AND descripcion='JUGO' AND cantexis=3 AND tot_iva=348 AND subtotal=300 AND elide='1' AND fechav=?", hoy))
        Assert.Equal("348.00", Global.PelbeTia.My.MyProject.Forms.titulos.cantidad.Text)
    End Sub

    <Fact>
    Public Sub Varios_no_pasa_del_limite_por_articulo()
        Vaciar("productos", "ventas")
        Ejecutar("INSERT INTO productos VALUES ('C1','P9',116,'JUGO','BEB',16,1,'PIEZAS',10,0.16)")
        ' With por_cada1 checked, 12 pieces are refused: no ventas row is written and exactly one
        ' message appears.
        Global.PelbeTia.My.MyProject.Forms.titulos.por_cada1.Checked = True
        Dim f As New varios
        f.Show()
        f.clav.Text = "P9"
        f.cantidad.Value = 12
        f.ok.PerformClick()
        Assert.Equal(0L, Valor("SELECT COUNT(*) FROM ventas"))
        Assert.Equal({"Solo a habiertas"}, mensajes)
    End Sub

    <Fact>
    Public Sub Comentario_del_lote_se_guarda()
        Vaciar("inventario")
        ' Lot L1 has a row for today and an older one; L2 has one for today.
        Ejecutar("INSERT INTO inventario (serie,Fecha_entrega) VALUES ('L1',?),('L1','2001-01-01'),('L2',?)", hoy, hoy)
        Global.PelbeTia.My.MyProject.Forms.TimbradoLote.Show()
        Dim f As New comentarioss
        f.Show()
        f.TextBox1.Text = "Revisar"
        f.ok.PerformClick()
        Assert.Equal(1L, Valor("SELECT COUNT(*) FROM inventario WHERE prior='1' AND comentario='Revisar' AND serie='L1' AND Fecha_entrega=?", hoy))
        ' Only L1's row dated today is marked with prior '1' and the comment.
        Assert.Equal(1L, Valor("SELECT COUNT(*) FROM inventario WHERE prior='1'"))
    End Sub

    <Fact>
    Public Sub Producto_temporal_se_agrega_a_la_produccion()
        Vaciar("produccionproductos")
        Dim f As New producto_temporal
        f.Show()
        f.cantidad.Value = 3
        f.precio.Value = 12.5D
        f.ok.PerformClick()
        ' 3 × 12.5 = 37.5, stored as a delivery line of production 1.
        Assert.Equal(1L, Valor("SELECT COUNT(*) FROM produccionproductos WHERE producto='ENTREGA A DOMICILIO' AND cantidad=3 AND unitario=12.5 AND importe=37.5 AND idproduccion='1' AND adcddx=''"))
        Assert.Equal("$ 37.50", Global.PelbeTia.My.MyProject.Forms.registro_produccion.total.Text)
    End Sub

    <Fact>
    Public Sub Productos_temporales_tienen_cada_uno_su_clave_y_se_suman()
        Vaciar("produccionproductos")
        ' Each product keeps the default quantity and is priced 12.5. The check below expects 20
        ' pieces, 20 × 12.5 = 250 in total, and 20 distinct numeric keys.
        For i = 1 To 20
            Dim f As New producto_temporal
            f.Show()
            f.precio.Value = 12.5D
            f.ok.PerformClick()
        Next
        Assert.Equal(20L, Valor("SELECT COUNT(DISTINCT idproducto) FROM produccionproductos WHERE idproducto REGEXP '^[0-9]+$'"))
        Dim r = Global.PelbeTia.My.MyProject.Forms.registro_produccion
        Assert.Equal("$ 250.00|Cantidad :$ 20.00", r.total.Text & "|" & r.desglose.Text)
    End Sub

    <Fact>
    Public Sub Producto_temporal_sin_precio_no_se_agrega()
        Vaciar("produccionproductos")
        Dim f As New producto_temporal
        f.Show()
        f.ok.PerformClick()
        ' With the price left at zero, no row is added and exactly one message appears.
        Assert.Equal(0L, Valor("SELECT COUNT(*) FROM produccionproductos"))
        Assert.Equal({"El precio del producto no puede ser Cero"}, mensajes)
    End Sub

    <Fact>
    Public Sub Se_elige_un_cliente_para_la_caja()
        Vaciar("clientes")
        Ejecutar("INSERT INTO clientes VALUES ('ANA'),('BETO'),('CARLA')")
        Dim f As New clie_caja
        f.Show()
        f.ncliente.Text = "be"
        ' The filter be keeps BETO alone, so case is ignored and ANA and CARLA are left out.
        Assert.Equal(1, f.Grid.RowCount)
        f.ok.PerformClick()
        ' OK passes the chosen client to the caja screen's client box.
        Assert.Equal("BETO", Global.PelbeTia.My.MyProject.Forms.caja.cliente.cliente.Text)
    End Sub
End Class
