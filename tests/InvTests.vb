Imports PelbeTia

''' <summary>
''' Inventory, departments, taxes, offers, clients and sales charts (issue 7): each job run on its
''' form, with the rows it needs laid in the test database.
''' </summary>
Public Class InvTests

    ''' <summary>Closes each message box the job shows and keeps its caption and text.</summary>
    Private Shared Avisos As New List(Of String)
    Private Shared WithEvents Reloj As New System.Windows.Forms.Timer With {.Interval = 100, .Enabled = True}

    Private Shared Sub Reloj_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Reloj.Tick
        For Each m In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = "MessageBoxForm").ToList()
            Dim texto = m.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Where(Function(c) c.FieldType Is GetType(String)).Select(Function(c) "" & c.GetValue(m))
            Avisos.Add(m.Text & ": " & String.Join("|", texto))
            m.Close()
        Next
    End Sub

    Private Shared ReadOnly Property F As PelbeTia.My.MyProject.MyForms
        Get
            Return PelbeTia.My.MyProject.Forms
        End Get
    End Property

    <Fact>
    Public Sub AgregarDepartamento()
        Vaciar("departamento")
        Ejecutar("INSERT INTO departamento (nombre) VALUES ('LACTEOS')")
        F.departamentos.Show()
        F.departamento_agregar.Show()
        F.departamento_agregar.departamento.Text = "FRUTAS"
        F.departamento_agregar.ok.PerformClick()
        Assert.Equal("FRUTAS", Valor("SELECT nombre FROM departamento WHERE nombre<>'LACTEOS'"))
        Assert.Equal("FRUTAS", F.departamentos.TableDepartamento.Rows(0).Cells(0).Value)
        F.departamentos.Close()
    End Sub

    <Fact>
    Public Sub AgregarImpuesto()
        Vaciar("impuesto")
        F.impuesto_2.Show()
        F.imuesto_agregar.Show()
        F.imuesto_agregar.impuesto.Text = "IVA"
        F.imuesto_agregar.porcentaje.Value = 16
        F.imuesto_agregar.ok.PerformClick()
        Assert.Equal(0.16D, CDec(Valor("SELECT imp_porciento FROM impuesto WHERE imp_nombre='IVA'")))
        Assert.Equal("IVA", F.impuesto_2.impuesto.Rows(0).Cells(1).Value)
        F.impuesto_2.Close()
    End Sub

    <Fact>
    Public Sub AjustarExistenciaYCosto()
        Vaciar("pos_transaction_XY", "POSCR_TRANSACTION_XCR", "POSCR_FECHAK_XCR")
        Ejecutar("INSERT INTO pos_transaction_XY (tran_unidad, tran_lista, tran_prod_codigo, tran_cantidad, tran_valor) VALUES ('PZA', 'GENERAL', 'A1', 10, 5)")
        F.orden_venta.Show()
        F.orden_venta.referencia.Text = "R-7"
        F.inv_ajustar.Show()
        F.inv_ajustar.cantidad.Value = 5
        F.inv_ajustar.costo.Value = 8
        F.inv_ajustar.ok.PerformClick()
        ' 10 at 5.00 plus 5 at 8.00: 15 at 6.00.
        Assert.Equal(6D, CDec(Valor("SELECT TRAN_VALOR FROM POSCR_TRANSACTION_XCR WHERE TRAN_PROD_CODIGO='A1'")))
        Assert.Equal(15D, CDec(Valor("SELECT TRAN_UNITARIO FROM POSCR_TRANSACTION_XCR WHERE TRAN_PROD_CODIGO='A1'")))
        Assert.Equal("ADJUST +", Valor("SELECT TRAN_TIPO FROM POSCR_FECHAK_XCR WHERE TRAN_PROD_CODIGO='A1' AND TRAN_NUMERO_DOCUMENT='R-7' AND TRAN_CANTIDAD=5"))
        Assert.Equal("Valor: $ 5.00", F.orden_venta.valor.Text)
        F.orden_venta.Close()
    End Sub

    <Fact>
    Public Sub BuscarProductoYTomarSuPrecio()
        Vaciar("tb_producto", "tb_unidad")
        Ejecutar("INSERT INTO tb_unidad (id_unidad) VALUES (1)")
        Ejecutar("INSERT INTO tb_producto (cod_producto, pro_descripcion, id_unidad, uni_descripcion, pro_control, pro_valor) VALUES ('P1', 'ARROZ', 1, 'KG', 'n', 23.5), ('P9', 'SAL', 1, 'KG', 'n', 9)")
        F.inv_buscar.Show()
        F.inv_buscar.producto.Text = "arr"
        Assert.Equal(1, F.inv_buscar.Grid.Rows.Count)
        F.inv_buscar.ok.PerformClick()
        Assert.Equal("ARROZ", F.item_precio.Text)
        Assert.Equal("KG", F.item_precio.lbl_unidad.Text)
        Assert.Equal(23.5D, F.item_precio.precio_p.Value)
        F.item_precio.Close()
    End Sub

    <Fact>
    Public Sub BuscarProductoDeSucursalSubeSuExistencia()
        Vaciar("tb_producto", "tb_unidad")
        ModGlobal.Usuario = "1"
        Ejecutar("INSERT INTO tb_unidad (id_unidad) VALUES (1)")
        Ejecutar("INSERT INTO tb_producto (cod_producto, pro_descripcion, id_unidad, uni_descripcion, pro_control, alm_id, id_empresa, pro_nstock, pro_valor, pro_codigobarra, cat_producto1, pro_tentrada) VALUES ('P2', 'FRIJOL', 1, 'KG', 'm', 'CENTRO', 1, 4, 2.5, 0.25, 'NO', 10)")
        F.sucursal1.Show()
        F.inv_buscar.Show()
        F.inv_buscar.ok.PerformClick()
        ' Stock 4 + 1 = 5 at 2.50 is 12.50, which is 10 before the 25 % of pro_codigobarra.
        Assert.Equal(10D, CDec(Valor("SELECT pro_nstock FROM tb_producto WHERE cod_producto='P2'")))
        Assert.Equal(12.5D, CDec(Valor("SELECT pro_precio FROM tb_producto WHERE cod_producto='P2'")))
        Assert.Equal("10.00", F.sucursal1.stock_producto.Text)
        Assert.Equal("UNIDAD MEDIDA :KG", F.sucursal1.cboUnidad.Text)
        Assert.Equal(Date.Today.ToString("dd/MM/yyyy"), F.sucursal1.lbl_tinv.Text)
        Assert.Equal(10D, CDec(F.sucursal1.Grid.Rows(0).Cells("pro_nstock").Value))
        F.sucursal1.Close()
    End Sub

    <Fact>
    Public Sub AgregarYEliminarOferta()
        Vaciar("productos")
        F.ofertas.Show()
        F.ofertas.clave.Text = "OF1"
        F.ofertas.Descripcion.Text = "CAJA CON 12"
        F.ofertas.apartir.Value = 12
        F.ofertas.precio.Value = 90
        F.ofertas.Agregar.PerformClick()
        Assert.Equal(90D, CDec(Valor("SELECT precio FROM productos WHERE clave='OF1' AND producto='CAJA CON 12' AND contenido=12")))
        Assert.Equal("Presentaciones  :1", F.ofertas.eltotal.Text)
        ' The same code again is refused.
        F.ofertas.clave.Text = "OF1"
        F.ofertas.Agregar.PerformClick()
        Assert.Equal(1, CInt(Valor("SELECT count(*) FROM productos")))
        Assert.Contains(Avisos, Function(a) a.Contains("La clave Ya Existe"))
        F.ofertas.Eliminar.PerformClick()
        Assert.Equal(0, CInt(Valor("SELECT count(*) FROM productos")))
        Assert.Equal(0, F.ofertas.grid.Rows.Count)
        F.ofertas.Close()
    End Sub

    <Fact>
    Public Sub ModificarCliente()
        Vaciar("Tclientes")
        Ejecutar("UPDATE re_impresion SET nombrec='TIENDA'")
        Ejecutar("INSERT INTO Tclientes VALUES ('ANA RUIZ', 'CENTRO 1', 'RUAA800101', '555', 5000, 3000, 'MORELIA')")
        F.Principal.Show()
        F.Principal.FICHAS.SelectedTab = F.Principal.TabPage4
        F.clie_modificar.Show()
        Assert.Equal("CENTRO 1", F.clie_modificar.domicilio.Text)
        F.clie_modificar.telefono.Text = "444"
        F.clie_modificar.maximo.Value = 8000
        F.clie_modificar.ok.PerformClick()
        ' The debt (5000 - 3000) stays: 8000 - 2000 available.
        Assert.Equal(6000D, CDec(Valor("SELECT disponible FROM Tclientes WHERE telefono='444' AND maximo_credito=8000")))
        Assert.Equal("MORELIA", Valor("SELECT ciudad FROM Tclientes"))
        Assert.Equal(6000D, CDec(F.Principal.cliGrid.Rows(0).Cells("disponible").Value))
        ' A limit not above the available credit is refused and nothing changes.
        F.clie_modificar.Show()
        F.clie_modificar.maximo.Value = 6000
        F.clie_modificar.ok.PerformClick()
        Assert.Contains(Avisos, Function(a) a.Contains("El maximo de credito no puede ser menor"))
        Assert.Equal(8000D, CDec(Valor("SELECT maximo_credito FROM Tclientes")))
        F.clie_modificar.Close()
        F.Principal.Close()
    End Sub
End Class
