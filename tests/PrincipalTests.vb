Imports System.Reflection

''' <summary>
''' The main window: the start that leads to it, and its jobs that rest on no hidden string, on rows the tests lay
''' into the test database.
''' </summary>
Public Class PrincipalTests
    Private Shared Function Abierta(Of T As Form)(ByVal accion As Action) As T
        Dim vista As T = Nothing
        Dim reloj As New Timer With {.Interval = 200}
        AddHandler reloj.Tick, Sub()
                                   Dim hallada = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                   If hallada IsNot Nothing Then vista = hallada : hallada.Close()
                               End Sub
        reloj.Start()
        accion()
        reloj.Dispose()
        Return vista
    End Function

    <Fact>
    Public Sub ElArranqueAbreValidarYDespuesLaVentanaPrincipalConTodasSusFichas()
        Dim app As New Global.PelbeTia.My.MyApplication()
        Dim tipo = app.GetType()
        tipo.GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Assert.IsType(Of Validar)(tipo.GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app))
        Dim principal As Principal = GUIPrincipal.Cargaentrar
        Assert.Same(Global.PelbeTia.My.MyProject.Forms.Principal, principal)
        Assert.Same(principal, GUIPrincipal.Cargaactualizar)
        principal.Show()
        Assert.Equal({"CAJA", "INVENTARIO", "VENTAS", "CLIENTES", "CONFIGURACIÓN", "ESTADÍSTICAS", "DEVOLUCIONES"},
                     principal.FICHAS.TabPages.Cast(Of TabPage).Select(Function(p) p.Text).ToArray())
        principal.Close()
    End Sub

    <Fact>
    Public Sub AlCargarseLlenaLosAjustesConLasFilasGuardadas()
        Vaciar("re_impresion", "bancos", "make_models")
        Ejecutar("INSERT INTO re_impresion (id, numero_incremento, cantidad_copias, numero_actual, nombrec, rfc) VALUES (7, 3, 2, 41, 'Tienda Sol', 'sol010101aaa')")
        Ejecutar("INSERT INTO bancos (nombre) VALUES ('Banco Norte')")
        Ejecutar("INSERT INTO make_models (Id, Model) VALUES (?, 9)", Date.Now.Month)
        Using f As New Principal()
            f.Show()
            Assert.Equal(3D, f.Numero1.Value)
            Assert.Equal("C3", clave.DigitoDescimal)
            Assert.Equal("2", f.TextBox8.Text)
            Assert.Equal(41D, f.numero1_aqui.Value)
            Assert.Equal(9D, f.NumericUpDown12.Value)
            Assert.Equal("Banco Norte", CType(f.ComboBox18.DataSource, DataTable).Rows(0)("nombre"))
            Assert.Equal("TIENDA SOL", f.TextBox73.Text)
            Assert.Equal("SOL010101AAA", f.TextBox74.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LaFichaDeClientesListaLosClientesYLosBuscaPorNombre()
        Vaciar("Tclientes")
        Ejecutar("INSERT INTO Tclientes (nombre_cliente, domicilio) VALUES ('ANA RUIZ', 'Centro 1'), ('LUIS PEREZ', 'Norte 2')")
        Using f As New Principal()
            f.Show()
            f.FICHAS.SelectedIndex = 3
            Assert.Equal(2, f.cliGrid.Rows.Count)
            f.bcliente.Text = "RUIZ"
            Assert.Equal(1, f.cliGrid.Rows.Count)
            Assert.Equal("ANA RUIZ", f.cliGrid.Rows(0).Cells("nombre_cliente").Value)
        End Using
    End Sub

    <Fact>
    Public Sub LasEstadisticasOrdenanLoVendidoEntreLasFechas()
        Vaciar("TICKET_CONCEPTOS")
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
            Assert.Equal("ARROZ", f.inv_mas_vendidos.Rows(0).Cells("Descripcion").Value)
            Assert.Equal(6D, CDec(f.inv_mas_vendidos.Rows(0).Cells("Cantidad").Value))
            Assert.Equal("FRIJOL", f.inv_mas_productivos.Rows(0).Cells("Descripcion").Value)
            Assert.Equal("FRIJOL", f.inv_menos_vendidos.Rows(0).Cells("Descripcion").Value)
            Assert.Equal(2, f.inv_menos_vendidos.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub LaRequisicionListaLasDelPeriodo()
        Vaciar("Requision")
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
    Public Sub LaBasculaMuestraSuPuertoSoloSiSeUsa()
        Using f As New Principal()
            f.Show()
            f.FICHAS.SelectedTab = f.configuracion
            f.paginas_configuracion.SelectedTab = f.otros
            f.CheckBox4.Checked = True
            Assert.True(f.puertos.Visible And f.Label2bascula.Visible)
            f.CheckBox4.Checked = False
            Assert.False(f.puertos.Visible Or f.Label2bascula.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ElBotonAgregarDelInventarioAbreElAltaDeProducto()
        Using f As New Principal()
            f.Show()
            f.FICHAS.SelectedTab = f.F2INVENTARIO
            Assert.NotNull(Abierta(Of frmVentaNC)(Sub() f.a_inventario.PerformClick()))
        End Using
    End Sub
End Class
