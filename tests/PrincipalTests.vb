Imports System.Reflection

''' <summary>
''' The main window: the start that leads to it, and its jobs that rest on no hidden string, on rows the tests lay
''' into the test database.
''' </summary>
Public Class PrincipalTests
    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so NegocioAbierto runs before every
    ''' test in this file.
    ''' </summary>
    Public Sub New()
        NegocioAbierto()
    End Sub

    ''' <summary>
    ''' Runs accion and returns the first open form of type T seen while it ran, or Nothing if none
    ''' appeared. That form is closed as soon as it is seen, so a dialog shown modally inside accion
    ''' returns and accion can finish.
    ''' </summary>
    Private Shared Function Abierta(Of T As Form)(ByVal accion As Action) As T
        Dim vista As T = Nothing
        ' A Windows Forms Timer ticks on the UI thread only while messages are pumped. A modal
        ' dialog's message loop is what lets it fire while accion is still blocked.
        Dim reloj As New Timer With {.Interval = 200}
        AddHandler reloj.Tick, Sub()
                                   Dim hallada = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                   ' Only the first form found is kept. Any later tick that finds
                                   ' another T also overwrites vista and closes that form, until
                                   ' the timer is disposed.
                                   If hallada IsNot Nothing Then vista = hallada : hallada.Close()
                               End Sub
        reloj.Start()
        accion()
        ' Disposing stops the polling, so forms of type T opened by later code are left alone.
        reloj.Dispose()
        Return vista
    End Function

    ''' <summary>Brings forward the pages that hold the control, as a user does before using it.</summary>
    Private Shared Sub Mostrar(ByVal control As Control)
        ' Walks from the control up to the form, selecting each enclosing TabPage in its
        ' TabControl, innermost first. A control on a page nested two tab levels deep therefore
        ' ends up with both its inner and outer pages selected.
        Dim c = control
        While c IsNot Nothing
            If TypeOf c Is TabPage Then CType(c.Parent, TabControl).SelectedTab = c
            c = c.Parent
        End While
    End Sub

    <Fact>
    Public Sub ElArranqueAbreValidarYDespuesLaVentanaPrincipalConTodasSusFichas()
        Dim app As New Global.PelbeTia.My.MyApplication()
        Dim tipo = app.GetType()
        ' OnCreateMainForm is protected. It is invoked through reflection, as the application
        ' framework does on start-up, without running a message loop.
        tipo.GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        ' The form the application starts with must be Validar, not the main window.
        Assert.IsType(Of Validar)(tipo.GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app))
        ' Cargaentrar and Cargaactualizar must both hand back the default My.Forms instance of
        ' Principal, so code using either reaches the same window.
        Dim principal As Principal = GUIPrincipal.Cargaentrar
        Assert.Same(Global.PelbeTia.My.MyProject.Forms.Principal, principal)
        Assert.Same(principal, GUIPrincipal.Cargaactualizar)
        principal.Show()
        ' The tab captions are compared in order, so adding or reordering a tab breaks this check.
        Assert.Equal({"CAJA", "INVENTARIO", "VENTAS", "CLIENTES", "CONFIGURACIÓN", "ESTADÍSTICAS", "DEVOLUCIONES"},
                     principal.FICHAS.TabPages.Cast(Of TabPage).Select(Function(p) p.Text).ToArray())
        principal.Close()
    End Sub

    <Fact>
    Public Sub AlCargarseLlenaLosAjustesConLasFilasGuardadas()
        Vaciar("re_impresion", "bancos", "make_models")
        Ejecutar("INSERT INTO re_impresion (id, numero_incremento, cantidad_copias, numero_actual, nombrec, rfc) VALUES (7, 3, 2, 41, 'Tienda Sol', 'sol010101aaa')")
        Ejecutar("INSERT INTO bancos (nombre) VALUES ('Banco Norte')")
        ' The row's Id is the current month, so the NumericUpDown12 check further down (value 9)
        ' only passes because the month matches.
        Ejecutar("INSERT INTO make_models (Id, Model) VALUES (?, 9)", Date.Now.Month)
        Vaciar("meses")
        Ejecutar("INSERT INTO meses (Id, Mes, Ventas, Compras, Saldo) VALUES (1, 'ENERO', 50, 20, 30)")
        ' Takes the last installed font family so the name exists on the machine running the test
        ' and the label can keep it.
        Dim fuente = Drawing.FontFamily.Families.Last().Name
        Ejecutar("UPDATE re_impresion SET fuente=?", fuente)
        ' Each odd-named column feeds a settings control, paired in the same order as the string
        ' checked below. For example, tamletra_ticket 9 goes to the ticket font size and
        ' product_fullname '32' to the ticket width.
        Ejecutar("UPDATE Configuracion SET tamletra_ticket=9, product_fullname='32', exempl_ivainclient_pctdiscount='Hidalgo 12', Tienda='Morelia', Provincia='Vuelva pronto', Nombre_Propietario='/tmp/logo.png'")
        Using f As New Principal()
            f.Show()
            Assert.Equal(fuente, clave.mifuente)
            Assert.Equal(fuente, f.Label85.Font.Name)
            Assert.Equal("9|32|Hidalgo 12|Morelia|Vuelva pronto|/tmp/logo.png", String.Join("|", f.nmupTamLetraTicket.Value, f.nmupAnchoTicket.Value,
                         f.txtCalleEmpresa.Text, f.txtProvinciaEmpresa.Text, f.txtUltimaLineaPie.Text, f.txtRutaLogo.Text))
            ' numero_incremento 3 sets Numero1 to 3 and the decimal format to C3, that is,
            ' currency with three decimals.
            Assert.Equal(3D, f.Numero1.Value)
            Assert.Equal("C3", clave.DigitoDescimal)
            ' The month row's Ventas, Compras and Saldo (50, 20, 30) sit in grid columns 2 to 4
            ' and must show in the C3 format.
            Assert.Equal({50D, 20D, 30D}.Select(Function(v) v.ToString("C3")), {2, 3, 4}.Select(Function(c) CStr(f.DataGridView2.Rows(0).Cells(c).FormattedValue)))
            Assert.Equal("2", f.TextBox8.Text)
            Assert.Equal(41D, f.numero1_aqui.Value)
            Assert.Equal(9D, f.NumericUpDown12.Value)
            Assert.Equal("Banco Norte", CType(f.ComboBox18.DataSource, DataTable).Rows(0)("nombre"))
            ' nombrec and rfc are stored in lower case and must show in upper case.
            Assert.Equal("TIENDA SOL", f.TextBox73.Text)
            Assert.Equal("SOL010101AAA", f.TextBox74.Text)
        End Using
    End Sub

    <Fact>
    Public Sub F4LlevaALosClientesQueSeListanYSeBuscanPorNombre()
        Vaciar("Tclientes")
        Ejecutar("INSERT INTO Tclientes (nombre_cliente, domicilio) VALUES ('ANA RUIZ', 'Centro 1'), ('LUIS PEREZ', 'Norte 2')")
        Using f As New Principal()
            f.Show()
            ' OnKeyUp is protected, so the F4 key is delivered straight to the form's handler
            ' through reflection.
            GetType(Control).GetMethod("OnKeyUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {New KeyEventArgs(Keys.F4)})
            Assert.Same(f.TabPage4, f.FICHAS.SelectedTab)
            Assert.Equal(2, f.cliGrid.Rows.Count)
            ' Typing in the search box must refilter the grid right away: only ANA RUIZ contains
            ' RUIZ, so 2 rows become 1.
            f.bcliente.Text = "RUIZ"
            Assert.Equal(1, f.cliGrid.Rows.Count)
            Assert.Equal("ANA RUIZ", f.cliGrid.Rows(0).Cells("nombre_cliente").Value)
        End Using
    End Sub

    <Fact>
    Public Sub LasTeclasDeLaCajaNoFallanConElTicketVacio()
        Using f As New Principal()
            f.Show()
            ' An exception in any key handler would come out of Invoke and fail the test, so
            ' reaching the assert means all four keys ran on an empty ticket.
            For Each tecla In {Keys.Add, Keys.Subtract, Keys.Up, Keys.Down}
                GetType(Control).GetMethod("OnKeyUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {New KeyEventArgs(tecla)})
            Next
            Assert.Equal(0, f.Gridcaja.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub EliminarDelInventarioSinProductosNoPreguntaNiFalla()
        Using f As New Principal()
            f.Show()
            f.FICHAS.SelectedTab = f.F2INVENTARIO
            ' An empty list back from Responder means the click raised no message box.
            Assert.Empty(Responder(Sub() f.e_inventario.PerformClick()))
        End Using
    End Sub

    <Fact>
    Public Sub LasEstadisticasOrdenanLoVendidoEntreLasFechas()
        Vaciar("TICKET_CONCEPTOS")
        ' ARROZ sums 5+1=6 units and 50+10=60 in March, and FRIJOL sums 2 units and 80. The May
        ' FRIJOL row (9 units, 360) lies outside the pickers' range.
        Ejecutar("INSERT INTO TICKET_CONCEPTOS (TICKET_FECHA, TICKET_CV, TICKET_DESCRIPCION, TICKET_CANTIDAD, TICKET_TOTAL) VALUES " &
                 "('2026-03-02', 'A1', 'ARROZ', 5, 50), ('2026-03-03', 'B2', 'FRIJOL', 2, 80), ('2026-03-04', 'A1', 'ARROZ', 1, 10), ('2026-05-01', 'B2', 'FRIJOL', 9, 360)")
        Using f As New Principal()
            f.Show()
            f.FICHAS.SelectedTab = f.estadisticas
            For Each d In {f.fecha1, f.fecha111, f.FECHA11}
                d.Value = #3/1/2026#
            Next
            For Each d In {f.fecha2, f.fecha222, f.FECHA22}
                d.Value = #3/31/2026#
            Next
            f.mas_vendidos.PerformClick()
            f.Button6.PerformClick()
            f.Button4.PerformClick()
            ' By quantity ARROZ leads, 6 against 2.
            Assert.Equal("ARROZ", f.inv_mas_vendidos.Rows(0).Cells("Descripcion").Value)
            Assert.Equal(6D, CDec(f.inv_mas_vendidos.Rows(0).Cells("Cantidad").Value))
            ' By amount FRIJOL leads, 80 against 60, so the most productive list is ranked by
            ' total, not by units.
            Assert.Equal("FRIJOL", f.inv_mas_productivos.Rows(0).Cells("Descripcion").Value)
            ' The least-sold list starts from FRIJOL's 2 units and holds just the two products
            ' sold in the range.
            Assert.Equal("FRIJOL", f.inv_menos_vendidos.Rows(0).Cells("Descripcion").Value)
            Assert.Equal(2, f.inv_menos_vendidos.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub LaRequisicionListaLasDelPeriodo()
        Vaciar("Requision")
        ' The dates are text in month/day/year form. Only the first row falls in the chosen range.
        Ejecutar("INSERT INTO Requision (Fecha_Requisicion, Codigo_Producto, Cantidad) VALUES ('03/05/2026', 'A1', 4), ('04/20/2026', 'B2', 7)")
        Using f As New Principal()
            f.Show()
            f.FICHAS.SelectedTab = f.F2INVENTARIO
            f.pag_inventario.SelectedTab = f.r_inv_bajo1
            f.txtFechaRequision.Value = #3/1/2026#
            f.txtFechaRequisionFin.Value = #3/31/2026#
            f.btnImprimirRequisicion.PerformClick()
            Assert.Equal(1, f.dtgReporteRequisicion.Rows.Count)
            Assert.Equal("A1", f.dtgReporteRequisicion.Rows(0).Cells("Codigo_Producto").Value)
        End Using
    End Sub

    <Fact>
    Public Sub LasDiferenciasDelConteoSeSumanEnElPeriodo()
        Vaciar("Registros")
        ' The two rows inside the range give 4+6=10 counted units and -1+2=1 net difference. The
        ' C3 row is outside the range and left out.
        Ejecutar("INSERT INTO Registros (Codigo_Producto, Fecha, Existencia_Verificado, Diferencia) VALUES ('A1', '03/05/2026', 4, -1), ('B2', '03/09/2026', 6, 2), ('C3', '04/01/2026', 9, 9)")
        Using f As New Principal()
            f.Show()
            Mostrar(f.btnBuscarDiferenciaFecha)
            f.txtFechaInicio.Value = #3/1/2026#
            f.txtFechaFin.Value = #3/31/2026#
            f.btnBuscarDiferenciaFecha.PerformClick()
            Assert.Equal(2, f.dtgRegistro.Rows.Count)
            Assert.EndsWith(" 10.00", f.lblExistenciaFisicaVerificado.Text)
            Assert.EndsWith(" 1.00", f.lblDiferenciaGeneral2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub QuitarUnProductoDelConteoRecargaLasFilasDeSuCodigoConSusCifras()
        Vaciar("Inventarios_Computadores")
        ' Both rows share code A1 and carry ModGlobal.Usuario as ID, tying them to the current
        ' user.
        Ejecutar("INSERT INTO Inventarios_Computadores (Codigo_Producto, Descrip_Producto, Cantidad, Existencia_Verificado, Diferencia, ID) VALUES " &
                 "('A1', 'ARROZ', 5, 4, -1, ?), ('A1', 'ARROZ BLANCO', 7, 9, 2, ?)", ModGlobal.Usuario, ModGlobal.Usuario)
        Using f As New Principal()
            f.Show()
            Mostrar(f.btnQuitarProducto)
            f.txtCodigoProducto.Text = "A1"
            f.txtDescripcion.Text = "ARROZ"
            Dim filas As New DataTable()
            filas.Columns.Add("Codigo_Producto")
            filas.Rows.Add("A1")
            f.dgProductos.DataSource = filas
            ' The grid is seeded with one A1 row so a current row exists when the button is
            ' clicked.
            Responder(Sub() f.btnQuitarProducto.PerformClick())
            Assert.Equal("ARROZ BLANCO", f.dgProductos.Rows.Cast(Of DataGridViewRow).Single().Cells("Descrip_Producto").Value)
            ' After ARROZ is removed, the figures shown are those of the remaining A1 row: 9
            ' counted, quantity 7, difference 2.
            Assert.Equal("9.00|Cantidad: 7.00|02", String.Join("|", f.txtExistenciaFisica.Text, f.lblCantidadDiferencia.Text, f.lblDiferencia.Text))
            ' A row that can't be removed (none is current) is not reported as removed.
            f.lblObservaciones.Text = ""
            ' With no current cell, the click is expected to throw. The label was cleared so the
            ' check sees only this click's text.
            f.dgProductos.CurrentCell = Nothing
            Assert.ThrowsAny(Of Exception)(Sub() Responder(Sub() f.btnQuitarProducto.PerformClick()))
            Assert.DoesNotContain("QUITADO", f.lblObservaciones.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LasConsultasPorCodigoListanLasDefuncionesAunqueSuOtraTablaNoTengaFilas()
        ' matrimonio and tcomodin are emptied, so the defunciones listing must not rely on rows
        ' from them.
        Vaciar("defunciones", "matrimonio", "tcomodin")
        Ejecutar("INSERT INTO defunciones (COD_CENEMP, FECHBS, SALARIO, DD_QTAXP) VALUES ('A1', '2026-03-05', 100, 10)")
        Using f As New Principal()
            f.Show()
            Mostrar(f.CmdConsultaxCedulaBuscarTcomodin)
            For Each d In {f.DtpConsultaxCedulaTcomodinHasta, f.DtpConsultaxCedulaFechadeDefuncionDesde}
                d.Value = #3/1/2026#
            Next
            For Each d In {f.DtpConsultaxCedulaFechadeTcomodin, f.DtpConsultaxCedulaFechadeDefuncionHasta}
                d.Value = #3/31/2026#
            Next
            f.CmbConsultaxCedulaTcomodin.Text = "A1"
            f.CmbConsultaxCedulaDefuncionAccidente.Text = "A1"
            ' Label29's click handler is reached through the protected OnClick.
            GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.Label29, {EventArgs.Empty})
            f.CmdConsultaxCedulaBuscarTcomodin.PerformClick()
            Assert.Equal(1, f.DgvDefuncionConsultaxCedula.Rows.Count)
            Assert.Equal(1, f.DgvMatrimoniosConsultaxCedula.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ElLibroDeVentasDaLoDelTipoYLaUltimaCompraDelPeriodo()
        Vaciar("Caja")
        ' In range, the only VENTA row has importe 20 and importe_tpv 5, and the only COMPRA row
        ' has importe 30. The April SAL row is out of range.
        Ejecutar("INSERT INTO Caja (Codigo_contador, codigo_ticket, Producto, Fecha, id_fecha, Cantidad, Precio, Tipo, importe, importe_tpv) VALUES " &
                 "(1, 1, 'ARROZ', '2026-03-05', '2026-03-05', 2, 10, 'VENTA', 20, 5), (2, 2, 'FRIJOL', '2026-03-06', '2026-03-06', 3, 10, 'COMPRA', 30, 0), " &
                 "(3, 3, 'SAL', '2026-04-06', '2026-04-06', 1, 10, 'VENTA', 99, 0)")
        Using f As New Principal()
            f.Show()
            Mostrar(f.btnBuscaLibVenta)
            f.dpkDesdeFechaGrid.Value = #3/1/2026#
            f.dpkHastaFechaGrid.Value = #3/31/2026#
            ' Typed in lower case while the rows hold VENTA: the search is expected to find the
            ' row regardless of case.
            f.cboTipoVentaGrid.Text = "venta"
            f.btnBuscaLibVenta.PerformClick()
            Assert.Equal("ARROZ", f.gridLibVentas.Rows(0).Cells("Producto").Value)
            ' 20+5=25, the sale's amount plus its terminal amount.
            Assert.EndsWith(" 25.00", f.lbImporteVentas.Text)
            ' The balance line shows the period's purchase, 30.
            Assert.EndsWith(" 30.00", f.lblBalanceGrid.Text)
            ' A period with no sale and no purchase shows zero on both lines.
            f.dpkHastaFechaGrid.Value = #3/1/2026#
            f.btnBuscaLibVenta.PerformClick()
            Assert.EndsWith(" 0.00", f.lbImporteVentas.Text)
            Assert.EndsWith(" 0.00", f.lblBalanceGrid.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LaBasculaMuestraSuPuertoSoloSiSeUsa()
        Using f As New Principal()
            f.Show()
            ' The tab and sub-tab are selected first because a control reports Visible false while
            ' any parent is hidden.
            f.FICHAS.SelectedTab = f.configuracion
            f.paginas_configuracion.SelectedTab = f.otros
            f.CheckBox4.Checked = True
            Assert.True(f.puertos.Visible And f.Label2bascula.Visible)
            f.CheckBox4.Checked = False
            Assert.False(f.puertos.Visible Or f.Label2bascula.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub MarcarGlompsesManualesYCancelarPreguntaUnaSolaVezYLaDejaSinMarcar()
        Using f As New Principal()
            f.Show()
            Mostrar(f.CheckBoxGlompsesManuales)
            ' The prompt is answered with Cancel. Exactly one box may appear, so undoing the tick
            ' must not prompt again.
            Assert.Single(Responder(Sub() f.CheckBoxGlompsesManuales.Checked = True, "Cancel"))
            Assert.False(f.CheckBoxGlompsesManuales.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub ElBotonAgregarDelInventarioAbreElAltaDeProducto()
        Using f As New Principal()
            f.Show()
            f.FICHAS.SelectedTab = f.F2INVENTARIO
            ' Abierta catches and closes the product form the button opens, even if it is shown
            ' modally.
            Assert.NotNull(Abierta(Of frmVentaNC)(Sub() f.a_inventario.PerformClick()))
        End Using
    End Sub
End Class
