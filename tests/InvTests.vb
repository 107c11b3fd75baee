Imports PelbeTia

''' <summary>
''' Inventory, departments, taxes, offers, clients and sales charts: each job run on its
''' form, with the rows it needs laid in the test database.
''' </summary>
Public Class InvTests
    Implements IDisposable

    ''' <summary>While a test runs: closes each message box the job shows and keeps its caption and text.</summary>
    Private Avisos As New List(Of String)
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread and only while a message loop is pumping.
    ''' When a job blocks in a modal dialog or a message box, that dialog's own loop keeps ticking
    ''' this timer every 100 ms. So Reloj_Tick can press the dialog's button from inside and let the
    ''' blocked PerformClick return.
    ''' </summary>
    Private WithEvents Reloj As New System.Windows.Forms.Timer With {.Interval = 100, .Enabled = True}

    ''' <summary>The file dialog the next job opens, and the file it is to give.</summary>
    Private Dialogo As FileDialog

    ''' <summary>
    ''' Each tick first answers a pending file dialog, then closes every message box open at that
    ''' moment, so a job showing several boxes in turn is handled over several ticks.
    ''' </summary>
    Private Sub Reloj_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Reloj.Tick
        ' Dialogo is armed by a test just before the click that opens the dialog. Until the
        ' dialog's form is visible, nothing is done and the next tick tries again.
        If Dialogo IsNot Nothing Then
            ' Mono shows the dialog as a form of its own; its Open button takes the preset file name.
            Dim vista = CType(GetType(FileDialog).GetField("form", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Dialogo), Form)
            ' Dialogo is cleared before the click, so the same dialog is never clicked twice. Its
            ' Open button then returns the FileName the test preset.
            If vista.Visible Then Dialogo = Nothing : CType(vista.AcceptButton, Button).PerformClick()
        End If
        ' The message box form is found by its type name rather than by a type reference. ToList
        ' copies the matches first, because closing a form removes it from Application.OpenForms
        ' while the loop would still be walking it.
        For Each m In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = "MessageBoxForm").ToList()
            ' Takes every non-public String field of the box. Concatenating with "" turns a field
            ' holding Nothing into an empty string, so Join never meets a null.
            Dim texto = m.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Where(Function(c) c.FieldType Is GetType(String)).Select(Function(c) "" & c.GetValue(m))
            ' Each entry is the caption, a colon, then the fields joined by "|". The tests search
            ' these entries with Contains, so the order of the fields does not matter.
            Avisos.Add(m.Text & ": " & String.Join("|", texto))
            ' Closing the box ends its modal loop, and the job goes on as if the user had
            ' dismissed it.
            m.Close()
        Next
    End Sub

    ''' <summary>
    ''' Stops and frees this instance's timer, so it cannot go on closing boxes or pressing dialogs
    ''' once the instance is disposed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Reloj.Stop()
        Reloj.Dispose()
    End Sub

    ''' <summary>
    ''' Short name for the program's default form instances. Each access to a form gives the same
    ''' instance until that form is closed and disposed; after that, the next access makes a fresh
    ''' one.
    ''' </summary>
    Private Shared ReadOnly Property F As PelbeTia.My.MyProject.MyForms
        Get
            Return PelbeTia.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Writes a one-sheet .xlsx (the sheet named hojaNombre) with these rows; Nothing leaves a cell empty.</summary>
    Private Shared Function Libro(ByVal hojaNombre As String, ByVal ParamArray filas()() As Object) As String
        ' Every call writes to the same file in the temp folder, so each workbook replaces the
        ' previous one. File.Delete does nothing when the file is absent.
        Dim ruta = IO.Path.Combine(IO.Path.GetTempPath(), "inv_prueba.xlsx")
        IO.File.Delete(ruta)
        ' Text cells are written as inline strings, so the package needs no shared-strings part.
        Dim hoja As New Text.StringBuilder("<worksheet xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main""><sheetData>")
        For n = 0 To filas.Length - 1
            ' Row numbers start at 1, so the first array passed, the titles, becomes row 1.
            hoja.Append("<row r=""" & (n + 1) & """>")
            For c = 0 To filas(n).Length - 1
                ' The column letter comes from 65 + c, which gives only single letters. Example: c
                ' = 3 in the second array is "D2"; the twelve titles run from A to L.
                Dim v = filas(n)(c), celda = ChrW(65 + c) & (n + 1)
                If TypeOf v Is String Then hoja.Append("<c r=""" & celda & """ t=""inlineStr""><is><t>" & v & "</t></is></c>")
                ' A Nothing value matches neither branch and leaves no cell. Any other non-string
                ' goes through CDbl and is written in the invariant culture, so 1.5 stays "1.5"
                ' even under a comma culture.
                If v IsNot Nothing AndAlso Not TypeOf v Is String Then hoja.Append("<c r=""" & celda & """><v>" & CDbl(v).ToString(Globalization.CultureInfo.InvariantCulture) & "</v></c>")
            Next
            hoja.Append("</row>")
        Next
        Const R = "http://schemas.openxmlformats.org/officeDocument/2006/relationships", P = "http://schemas.openxmlformats.org/package/2006/relationships"
        ' These are the five parts of a minimal package. The package rels point at the workbook;
        ' the workbook names its one sheet hojaNombre with r:id rId1; the workbook rels resolve
        ' rId1 to sheet1.xml; the content types cover the rest.
        Dim partes As New Dictionary(Of String, String) From {
            {"[Content_Types].xml", "<Types xmlns=""http://schemas.openxmlformats.org/package/2006/content-types""><Default Extension=""rels"" ContentType=""application/vnd.openxmlformats-package.relationships+xml""/><Default Extension=""xml"" ContentType=""application/xml""/><Override PartName=""/xl/workbook.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.sheet.main+xml""/><Override PartName=""/xl/worksheets/sheet1.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.worksheet+xml""/></Types>"},
            {"_rels/.rels", "<Relationships xmlns=""" & P & """><Relationship Id=""rId1"" Type=""" & R & "/officeDocument"" Target=""xl/workbook.xml""/></Relationships>"},
            {"xl/workbook.xml", "<workbook xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main"" xmlns:r=""" & R & """><sheets><sheet name=""" & hojaNombre & """ sheetId=""1"" r:id=""rId1""/></sheets></workbook>"},
            {"xl/_rels/workbook.xml.rels", "<Relationships xmlns=""" & P & """><Relationship Id=""rId1"" Type=""" & R & "/worksheet"" Target=""worksheets/sheet1.xml""/></Relationships>"},
            {"xl/worksheets/sheet1.xml", hoja.ToString() & "</sheetData></worksheet>"}}
        ' Create mode opens the path as a new file, which would fail if a previous workbook were
        ' still there; the Delete above prevents that.
        Using zip = IO.Compression.ZipFile.Open(ruta, IO.Compression.ZipArchiveMode.Create)
            For Each parte In partes
                ' In Create mode an archive allows only one open entry at a time. Disposing the
                ' writer closes this entry before the next CreateEntry.
                Using w As New IO.StreamWriter(zip.CreateEntry(parte.Key).Open())
                    w.Write(parte.Value)
                End Using
            Next
        End Using
        ' The path is what the tests put in OpenFD.FileName for the timer to accept.
        Return ruta
    End Function

    <Fact>
    Public Sub AgregarDepartamento()
        Vaciar("departamento")
        ' The existing LACTEOS row lets the query below find the added department by excluding the
        ' only other name.
        Ejecutar("INSERT INTO departamento (nombre) VALUES ('LACTEOS')")
        F.departamentos.Show()
        F.departamento_agregar.Show()
        F.departamento_agregar.departamento.Text = "FRUTAS"
        F.departamento_agregar.ok.PerformClick()
        Assert.Equal("FRUTAS", Valor("SELECT nombre FROM departamento WHERE nombre<>'LACTEOS'"))
        ' FRUTAS in the grid's first row, ahead of LACTEOS, shows the list was reloaded from the
        ' table after the add.
        Assert.Equal("FRUTAS", F.departamentos.TableDepartamento.Rows(0).Cells(0).Value)
        F.departamentos.Close()
    End Sub

    <Fact>
    Public Sub AgregarImpuesto()
        Vaciar("impuesto")
        F.impuesto_2.Show()
        F.imuesto_agregar.Show()
        F.imuesto_agregar.impuesto.Text = "IVA"
        ' The percentage is typed as 16 and stored as the fraction 0.16 (16 / 100), as the next
        ' query checks.
        F.imuesto_agregar.porcentaje.Value = 16
        F.imuesto_agregar.ok.PerformClick()
        Assert.Equal(0.16D, CDec(Valor("SELECT imp_porciento FROM impuesto WHERE imp_nombre='IVA'")))
        Assert.Equal("IVA", F.impuesto_2.impuesto.Rows(0).Cells(1).Value)
        F.impuesto_2.Close()
    End Sub

    <Fact>
    Public Sub AjustarExistenciaYCosto()
        Vaciar("pos_transaction_XY", "POSCR_TRANSACTION_XCR", "POSCR_FECHAK_XCR")
        ' The starting stock is 10 units at 5.00 each. The adjustment below is weighted against
        ' these figures.
        Ejecutar("INSERT INTO pos_transaction_XY (tran_unidad, tran_lista, tran_prod_codigo, tran_cantidad, tran_valor) VALUES ('PZA', 'GENERAL', 'A1', 10, 5)")
        F.orden_venta.Show()
        ' R-7 becomes TRAN_NUMERO_DOCUMENT of the kardex row checked below.
        F.orden_venta.referencia.Text = "R-7"
        F.inv_ajustar.Show()
        F.inv_ajustar.cantidad.Value = 5
        F.inv_ajustar.costo.Value = 8
        F.inv_ajustar.ok.PerformClick()
        ' 10 at 5.00 plus 5 at 8.00: 15 at 6.00.
        Assert.Equal(6D, CDec(Valor("SELECT TRAN_VALOR FROM POSCR_TRANSACTION_XCR WHERE TRAN_PROD_CODIGO='A1'")))
        ' TRAN_UNITARIO holds the quantity here: 10 + 5 = 15.
        Assert.Equal(15D, CDec(Valor("SELECT TRAN_UNITARIO FROM POSCR_TRANSACTION_XCR WHERE TRAN_PROD_CODIGO='A1'")))
        Assert.Equal("ADJUST +", Valor("SELECT TRAN_TIPO FROM POSCR_FECHAK_XCR WHERE TRAN_PROD_CODIGO='A1' AND TRAN_NUMERO_DOCUMENT='R-7' AND TRAN_CANTIDAD=5"))
        Assert.Equal("Valor: $ 5.00", F.orden_venta.valor.Text)
        ' The list shows the product with its adjusted stock and cost; taking 3 out keeps the cost.
        Assert.Equal("A1 15.000", F.orden_venta.productos.Rows(0).Cells(2).Value & " " & F.orden_venta.productos.Rows(0).Cells(3).Value)
        F.inv_ajustar.Show()
        F.inv_ajustar.cantidad.Value = -3
        F.inv_ajustar.ok.PerformClick()
        ' Removing 3 leaves 15 - 3 = 12 units at the same 6.00. The newest row is taken by the
        ' highest TRAN_ID.
        Assert.Equal("6.0000 12.000", Valor("SELECT concat(TRAN_VALOR, ' ', TRAN_UNITARIO) FROM POSCR_TRANSACTION_XCR ORDER BY TRAN_ID DESC LIMIT 1"))
        ' The negative quantity is logged as an "ADJUST -" row carrying -3.
        Assert.Equal(1, CInt(Valor("SELECT count(*) FROM POSCR_FECHAK_XCR WHERE TRAN_TIPO='ADJUST -' AND TRAN_CANTIDAD=-3")))
        F.orden_venta.Close()
    End Sub

    <Fact>
    Public Sub BuscarProductoYTomarSuPrecio()
        Vaciar("tb_producto", "tb_unidad")
        Ejecutar("INSERT INTO tb_unidad (id_unidad) VALUES (1)")
        Ejecutar("INSERT INTO tb_producto (cod_producto, pro_descripcion, id_unidad, uni_descripcion, pro_control, pro_valor) VALUES ('P1', 'ARROZ', 1, 'KG', 'n', 23.5), ('P9', 'SAL', 1, 'KG', 'n', 9)")
        F.inv_buscar.Show()
        ' The search is case-insensitive: "arr" matches ARROZ only, so SAL leaves the grid.
        F.inv_buscar.producto.Text = "arr"
        Assert.Equal(1, F.inv_buscar.Grid.Rows.Count)
        ' Accepting the single row opens item_precio with the description as its title, the unit
        ' and the pro_valor 23.5.
        F.inv_buscar.ok.PerformClick()
        Assert.Equal("ARROZ", F.item_precio.Text)
        Assert.Equal("KG", F.item_precio.lbl_unidad.Text)
        Assert.Equal(23.5D, F.item_precio.precio_p.Value)
        F.item_precio.Close()
    End Sub

    <Fact>
    Public Sub BuscarProductoDeSucursalSubeSuExistencia()
        Vaciar("tb_producto", "tb_unidad")
        ' The rows carry id_empresa 1, and the new SAL row is checked with id_empresa=1 further
        ' down.
        ModGlobal.Usuario = "1"
        Ejecutar("INSERT INTO tb_unidad (id_unidad) VALUES (1)")
        ' FRIJOL is also in NORTE, with another rate; ARROZ comes first in CENTRO; SAL is only in NORTE.
        Ejecutar("INSERT INTO tb_producto (cod_producto, pro_descripcion, id_unidad, uni_descripcion, pro_control, alm_id, id_empresa, pro_nstock, pro_valor, pro_codigobarra, cat_producto1, pro_tentrada) VALUES " &
                 "('P2', 'FRIJOL', 1, 'KG', 'm', 'NORTE', 1, 0, 2.5, 1.5, 'NO', 10), ('P1', 'ARROZ', 1, 'KG', 'm', 'CENTRO', 1, 7, 3, 0, 'NO', 10), " &
                 "('P2', 'FRIJOL', 1, 'KG', 'm', 'CENTRO', 1, 4, 2.5, 0.25, 'NO', 10), ('P3', 'SAL', 1, 'KG', 'm', 'NORTE', 1, 0, 9, 0, 'NO', 10)")
        ' sucursal1 is shown before the search, so the picked product goes to the branch window.
        F.sucursal1.Show()
        F.inv_buscar.Show()
        F.inv_buscar.producto.Text = "frijol"
        F.inv_buscar.ok.PerformClick()
        ' Stock 4 + 1 = 5 at 2.50 is 12.50, which is 10 before the 25 % of CENTRO's pro_codigobarra.
        Assert.Equal(10D, CDec(Valor("SELECT pro_nstock FROM tb_producto WHERE cod_producto='P2' AND alm_id='CENTRO'")))
        Assert.Equal(12.5D, CDec(Valor("SELECT pro_precio FROM tb_producto WHERE cod_producto='P2' AND alm_id='CENTRO'")))
        ' The labels show FRIJOL, not the branch's first product.
        Assert.Equal("10.00", F.sucursal1.stock_producto.Text)
        Assert.Equal("UNIDAD MEDIDA :KG", F.sucursal1.cboUnidad.Text)
        ' lbl_tinv shows today's date in dd/MM/yyyy after the pick.
        Assert.Equal(Date.Today.ToString("dd/MM/yyyy"), F.sucursal1.lbl_tinv.Text)
        ' Row 1 of the branch grid is FRIJOL, after ARROZ, and already shows the raised stock.
        Assert.Equal(10D, CDec(F.sucursal1.Grid.Rows(1).Cells("pro_nstock").Value))
        ' SAL has no row in CENTRO: picking it there gives it one, with 1 in stock.
        F.inv_buscar.Show()
        F.inv_buscar.producto.Text = "sal"
        F.inv_buscar.ok.PerformClick()
        Assert.Equal(1D, CDec(Valor("SELECT pro_nstock FROM tb_producto WHERE cod_producto='P3' AND alm_id='CENTRO' AND id_empresa=1")))
        Assert.Equal("1.00", F.sucursal1.stock_producto.Text)
        F.sucursal1.Close()
    End Sub

    ''' <summary>A double click with the price fixed, on a product whose category flag is not SI, on a machine writing 12,5 for 12.5.</summary>
    <Fact>
    Public Sub DobleClicConPrecioFijoSubeLaExistencia()
        Vaciar("tb_producto", "tb_unidad")
        ModGlobal.Usuario = "1"
        Ejecutar("INSERT INTO tb_unidad (id_unidad) VALUES (1)")
        Ejecutar("INSERT INTO tb_producto (cod_producto, pro_descripcion, id_unidad, uni_descripcion, pro_control, alm_id, id_empresa, pro_nstock, pro_valor, pro_codigobarra, cat_producto1, pro_tentrada) VALUES ('P2', 'FRIJOL', 1, 'KG', 'm', 'CENTRO', 1, 4, 2.5, 0.25, 'NO', 10)")
        Dim cultura = Threading.Thread.CurrentThread.CurrentCulture
        ' es-ES writes decimals with a comma, so any number turned into text under this culture
        ' reads 12,5.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES")
        Try
            F.sucursal1.Show()
            F.sucursal1.fijar_precio.Checked = True
            F.inv_buscar.Show()
            ' Grid_DoubleClick is private, so it is called through reflection with the grid as
            ' sender. An exception from the handler arrives wrapped by Invoke.
            GetType(inv_buscar).GetMethod("Grid_DoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.inv_buscar, {F.inv_buscar.Grid, EventArgs.Empty})
        Finally
            ' Restoring the culture in Finally keeps the comma culture from reaching later tests,
            ' even when the call throws.
            Threading.Thread.CurrentThread.CurrentCulture = cultura
        End Try
        ' As with Aceptar: no warning, and the update runs, with 12.5 whole.
        Assert.Empty(Avisos)
        Assert.Equal(10D, CDec(Valor("SELECT pro_nstock FROM tb_producto WHERE cod_producto='P2'")))
        Assert.Equal(12.5D, CDec(Valor("SELECT pro_precio FROM tb_producto WHERE cod_producto='P2'")))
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
        ' The label counts the offers listed after the add.
        Assert.Equal("Presentaciones  :1", F.ofertas.eltotal.Text)
        ' The same code again is refused.
        F.ofertas.clave.Text = "OF1"
        F.ofertas.Agregar.PerformClick()
        Assert.Equal(1, CInt(Valor("SELECT count(*) FROM productos")))
        ' The refusal comes as a message box, caught by Reloj_Tick in Avisos.
        Assert.Contains(Avisos, Function(a) a.Contains("La clave Ya Existe"))
        ' Eliminar removes the only offer, which empties both the table and the grid.
        F.ofertas.Eliminar.PerformClick()
        Assert.Equal(0, CInt(Valor("SELECT count(*) FROM productos")))
        Assert.Equal(0, F.ofertas.grid.Rows.Count)
        F.ofertas.Close()
    End Sub

    <Fact>
    Public Sub ModificarCliente()
        Vaciar("Tclientes")
        NegocioAbierto()
        ' The client owes 5000 - 3000 = 2000. Every limit below is judged against that debt.
        Ejecutar("INSERT INTO Tclientes (nombre_cliente, domicilio, rfc, telefono, maximo_credito, disponible, ciudad) VALUES ('ANA RUIZ', 'CENTRO 1', 'RUAA800101', '555', 5000, 3000, 'MORELIA')")
        F.Principal.Show()
        ' The client window is opened with the clients page selected, and it loads that client's
        ' data, as the domicilio check shows.
        F.Principal.FICHAS.SelectedTab = F.Principal.TabPage4
        F.clie_modificar.Show()
        Assert.Equal("CENTRO 1", F.clie_modificar.domicilio.Text)
        F.clie_modificar.telefono.Text = "444"
        F.clie_modificar.maximo.Value = 8000
        F.clie_modificar.ok.PerformClick()
        ' The debt (5000 - 3000) stays: 8000 - 2000 available.
        Assert.Equal(6000D, CDec(Valor("SELECT disponible FROM Tclientes WHERE telefono='444' AND maximo_credito=8000")))
        Assert.Equal("MORELIA", Valor("SELECT ciudad FROM Tclientes"))
        ' The clients grid is refreshed with the new available credit.
        Assert.Equal(6000D, CDec(F.Principal.cliGrid.Rows(0).Cells("disponible").Value))
        ' A limit down to the debt is taken even below the available credit: 6000 - 2000 available.
        F.clie_modificar.Show()
        F.clie_modificar.maximo.Value = 6000
        F.clie_modificar.ok.PerformClick()
        Assert.Equal(4000D, CDec(Valor("SELECT disponible FROM Tclientes WHERE maximo_credito=6000")))
        ' A limit below the debt is refused and nothing changes.
        F.clie_modificar.Show()
        F.clie_modificar.maximo.Value = 1500
        F.clie_modificar.ok.PerformClick()
        ' The refusal message quotes the debt, 2000.
        Assert.Contains(Avisos, Function(a) a.Contains("El maximo de credito no puede ser menor al saldo adeudado de la cuenta 2000"))
        ' The limit from the step before, 6000, is still stored.
        Assert.Equal(6000D, CDec(Valor("SELECT maximo_credito FROM Tclientes")))
        F.clie_modificar.Close()
        F.Principal.Close()
    End Sub
    <Fact>
    Public Sub ImportarInventarioInicialDeUnLibro()
        Vaciar("SIC_ARTIC", "SIC_ORGANI")
        Ejecutar("INSERT INTO SIC_ORGANI (ATN_NOMBRE_ORGA, ORG) VALUES ('MATRIZ', '01')")
        ' Twelve titles. A sheet with fewer columns is refused, as the next test shows.
        Dim titulos() As Object = {"CLAVE", "DESCRIPCION", "UNIDAD", "COSTO", "COMPRA", "TEMP", "SAC", "SACAC", "MIN", "MAX", "TAG", "PRECIO"}
        F.inv_inicial.Show()
        F.inv_importa.Show()
        ' The second row leaves description, unit, min, tag and flag empty. The import fills in
        ' "S/D" and "UNI", as checked below.
        F.inv_importa.OpenFD.FileName = Libro("Hoja1", titulos, {"A100", "TORNILLO", "PZA", 10, 3, 2, 1.5, 0, 1, "N", "S", 4}, {"A101", Nothing, Nothing, 5, 1, 0, 0, 0, 0, Nothing, Nothing, 2})
        ' Arms Reloj_Tick to press Open once the dialog from Button1 is visible.
        Dialogo = F.inv_importa.OpenFD
        F.inv_importa.Button1.PerformClick()
        ' Traced from the first row: TEMP_COMP takes the fourth column (10) and ULT_COS the
        ' seventh (1.5).
        Assert.Equal("TORNILLO", Valor("SELECT DES_ART FROM SIC_ARTIC WHERE CVE_ART='A100' AND UME_ART='PZA' AND TEMP_COMP=10 AND ULT_COS=1.5"))
        Assert.Equal("S/D UNI", Valor("SELECT concat(DES_ART, ' ', UME_ART) FROM SIC_ARTIC WHERE CVE_ART='A101'"))
        ' The label counts both imported rows.
        Assert.Equal("Registros en existencia 2", F.inv_inicial.Label5.Text)
        Assert.Equal("MATRIZ", F.inv_inicial.Grid1.Rows(0).Cells(0).Value)
        ' Importing the sheet again updates the articles instead of adding them twice.
        F.inv_importa.Show()
        ' Only A100 again, with 20 in the fourth column. A101 from the first import is left as it
        ' was.
        F.inv_importa.OpenFD.FileName = Libro("Hoja1", titulos, {"A100", "TORNILLO", "PZA", 20, 3, 2, 1.5, 0, 1, "N", "S", 4})
        Dialogo = F.inv_importa.OpenFD
        F.inv_importa.Button1.PerformClick()
        Assert.Equal(20D, CDec(Valor("SELECT TEMP_COMP FROM SIC_ARTIC WHERE CVE_ART='A100'")))
        ' Still 2 rows: the key A100 is updated, not inserted again.
        Assert.Equal(2, CInt(Valor("SELECT count(*) FROM SIC_ARTIC")))
        F.inv_inicial.Close()
    End Sub

    <Fact>
    Public Sub UnaHojaDeMenosDeDoceColumnasNoSeImporta()
        Vaciar("SIC_ARTIC")
        F.inv_importa.Show()
        F.inv_importa.OpenFD.FileName = Libro("Hoja1", {"CLAVE", "DESCRIPCION"}, {"A100", "TORNILLO"})
        Dialogo = F.inv_importa.OpenFD
        F.inv_importa.Button1.PerformClick()
        ' ESTAMAL is the window's sign that the sheet was refused, and no article is written.
        Assert.True(F.inv_importa.ESTAMAL.Visible)
        Assert.Equal(0, CInt(Valor("SELECT count(*) FROM SIC_ARTIC")))
        F.inv_importa.Close()
    End Sub

    ''' <summary>The clients window's Importar, and in the import window it opens, Importar on this workbook.</summary>
    Private Sub ImportarClientes(ByVal ruta As String)
        ' The click below does not return until the import window is done, so the work inside that
        ' window is driven from this timer's Tick.
        Dim abierta As New Timer With {.Interval = 100, .Enabled = True}
        AddHandler abierta.Tick, Sub()
                                     Dim f = Application.OpenForms.OfType(Of clie_importar)().FirstOrDefault(Function(x) x.Visible)
                                     If f Is Nothing Then Return
                                     ' The timer is freed first, so it fires only once. Otherwise
                                     ' it would tick again during the next modal step.
                                     abierta.Dispose()
                                     f.OpenFD.FileName = ruta
                                     ' Button1 opens the file dialog; Reloj_Tick presses Open with
                                     ' the path set just before.
                                     Dialogo = f.OpenFD
                                     f.Button1.PerformClick()
                                     ' Closing the window lets the importar click return to the
                                     ' caller.
                                     f.Close()
                                 End Sub
        F.ap_entrada.importar.PerformClick()
    End Sub

    ''' <summary>
    ''' Clients imported from a sheet (C1 updated, C2 new), then a second workbook's (C3), reach the clients page, are modified there,
    ''' picked at the till for a sale of 25.00 and invoiced with the next folio.
    ''' </summary>
    <Fact>
    Public Sub LosClientesImportadosSeListanSeVendenYSeFacturan()
        Vaciar("Tclientes", "VENTAS_DETALLE", "TICKET_CONCEPTOS", "tbl_folios1")
        NegocioAbierto()
        ' C1 already exists with saldo 50. The import must overwrite it to 100, not add a second
        ' C1.
        Ejecutar("INSERT INTO SER_CLI (codigo_cli, nombres, saldo) VALUES ('C1', 'ANA', 50)")
        Dim titulos = {"CODIGO", "NOMBRES", "DIRECCION", "TELEFONO", "DESCUENTO", "SALDO", "STOCK"}
        F.ap_entrada.Show()
        ImportarClientes(Libro("Hoja1", titulos, {"C1", "ANA RUIZ", "CENTRO 1", "555", 5, 100, 1}, {"C2", "LUIS", Nothing, Nothing, Nothing, Nothing, Nothing}))
        Assert.Equal(100D, CDec(Valor("SELECT saldo FROM SER_CLI WHERE codigo_cli='C1' AND nombres='ANA RUIZ' AND telefono='555'")))
        ' LUIS's empty cells arrive as saldo 0 and an empty direccion.
        Assert.Equal(0D, CDec(Valor("SELECT saldo FROM SER_CLI WHERE codigo_cli='C2' AND nombres='LUIS' AND direccion=''")))
        ' A second workbook in the same session, with its own sheet name.
        ImportarClientes(Libro("Clientes", titulos, {"C3", "ZOE", "SUR 3", "777", 0, 0, 0}))
        ' Three clients in all: C1 and C2 from the first workbook, C3 from the second.
        Assert.Equal("Total de clientes importados:3.00", F.ap_entrada.TextBox12.Text)
        F.ap_entrada.Close()
        Dim p = F.Principal
        p.Show()
        p.FICHAS.SelectedTab = p.TabPage4
        Assert.Equal("Clientes: 3", p.TCLIENTES.Text)
        p.cliGrid.CurrentCell = p.cliGrid.Rows(1).Cells(0)
        F.clie_modificar.Show()
        F.clie_modificar.domicilio.Text = "NORTE 2"
        F.clie_modificar.maximo.Value = 1000
        F.clie_modificar.ok.PerformClick()
        Assert.Equal("NORTE 2", p.cliGrid.Rows(1).Cells("domicilio").Value)

        ' A fresh clie_caja instance, not the default form, picks the till's client. "lu" matches
        ' only LUIS.
        Dim eleccion As New clie_caja
        eleccion.Show()
        eleccion.ncliente.Text = "lu"
        eleccion.ok.PerformClick()
        ' Till 1 matches CAJA 1 of the sale row below.
        Globales.caja_id = 1
        ' One line of 2 at 12.50 gives a total of 25, the amount paid below.
        Ejecutar("INSERT INTO VENTAS_DETALLE (VEN_ID,CAJA,ART_ID,ART_DESCRIPCION,VEN_PRECIOPRODUCTO,VEN_CANTIDADPRODUCTO,total,VEN_IVA) VALUES (7,1,'VARI1','BOLSA',12.5,2,25,0)")
        Cobrar("25")
        Assert.Equal("LUIS", Valor("SELECT TICKET_CLIENTE FROM TICKET_CONCEPTOS WHERE TICKET_FOLIO=1"))

        ' The folio range starts at 1, spans 10 and stands at 4. The invoice is expected to carry
        ' folio 4.
        Ejecutar("INSERT INTO tbl_folios1 (idfolio1, sicofi, serie, inicio, rengo, actual) VALUES (1, '12', 'A', 1, 10, 4)")
        p.cliGrid.CurrentCell = p.cliGrid.Rows(1).Cells(0)
        Responder(Sub() p.cli_facturar.PerformClick())
        ' Reads the report viewer's parameters by name, taking each one's first current value as
        ' text.
        Dim valores = F.lafactura.CrystalReportViewer1.ParameterFieldInfo.ToLookup(Function(c) c.ParameterFieldName, Function(c) CStr(c.CurrentValues(0).Value))
        ' importe is the sale's 25.00 and folio is the range's current 4.
        Assert.Equal("25.00|4", valores("importe").Single() & "|" & valores("folio").Single())
        F.General.Close()
        p.Close()
    End Sub

    ''' <summary>The points the chart draws, as "x=y" in order.</summary>
    Private Shared Function Puntos(ByVal grafica As DataVisualization.Charting.Chart) As String
        ' DataBind fills the series from the chart's data source before its points are read.
        grafica.DataBind()
        ' Reads the series' non-public Points field as a list of label/value pairs. Each pair is
        ' written as "label=value" in list order.
        Dim puntosDe = GetType(DataVisualization.Charting.Series).GetField("Points", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return String.Join(" ", CType(puntosDe.GetValue(grafica.Series("Series1")), List(Of KeyValuePair(Of String, Double))).Select(Function(p) p.Key & "=" & p.Value))
    End Function

    <Fact>
    Public Sub LaGraficaDeIngresosMuestraLosDelPeriodo()
        Vaciar("caestado")
        ' OTRO has Caest03 = 1 and VIEJO falls after the period's end. So only ANA and LUIS should
        ' be drawn.
        Ejecutar("INSERT INTO caestado (Caest02, Caest03, Caest06, Caest19) VALUES ('ANA', 0, '2025-01-25', 150.5), ('LUIS', 0, '2025-02-05', 80), ('OTRO', 1, '2025-02-01', 999), ('VIEJO', 0, '2025-02-15', 5)")
        F.ventas_cajero_g.Show()
        F.ventas_cajero_g.fcliente1.Value = #1/20/2025#
        F.ventas_cajero_g.fcliente2.Value = #2/10/2025#
        F.ventas_cajero_g.Button1.PerformClick()
        Assert.Equal("ANA=150.5 LUIS=80", Puntos(F.ventas_cajero_g.Chart1))
        F.ventas_cajero_g.Close()
    End Sub

    <Fact>
    Public Sub LaGraficaPorDepartamentoSumaLoDelPeriodo()
        Vaciar("dalldremis")
        ' The dates go in as parameters, in the order of the placeholders.
        Ejecutar("INSERT INTO dalldremis (DEPARTAMENTO, DEBE, FECHA) VALUES ('FRUTAS', 10, ?), ('FRUTAS', 15.5, ?), ('LACTEOS', 7, ?), ('LACTEOS', 100, ?)", "2025-01-25", "2025-02-05", "2025-02-05", "2025-02-15")
        F.ventas_departamento_g.Show()
        F.ventas_departamento_g.fcliente1.Value = #1/20/2025#
        F.ventas_departamento_g.fcliente2.Value = #2/10/2025#
        F.ventas_departamento_g.Button1.PerformClick()
        ' FRUTAS adds 10 + 15.5 = 25.5. LACTEOS keeps only the 7 inside the period; its 100 is
        ' after the end.
        Assert.Equal("FRUTAS=25.5 LACTEOS=7", Puntos(F.ventas_departamento_g.Chart1))
        ' The grid shows one row per department.
        Assert.Equal(2, F.ventas_departamento_g.clientes.Rows.Count)
        F.ventas_departamento_g.Close()
    End Sub

    <Fact>
    Public Sub LaGraficaPorPeriodoSumaLasVentasPorCobrarDeCadaDia()
        Vaciar("docs", "docs_det")
        ' Only documents 1 and 2 are POR_COBRAR. Document 3 is PAGADO and stays out of the sums.
        Ejecutar("INSERT INTO docs (Id_Factura, Id_Sucursal, Id_Documento, status) VALUES (1, 1, 1, 'POR_COBRAR'), (2, 1, 1, 'POR_COBRAR'), (3, 1, 1, 'PAGADO')")
        Ejecutar("INSERT INTO docs_det (Id_Factura, Id_Sucursal, Id_Documento, Fecha, cantidad, precio, costo) VALUES (1, 1, 1, ?, 2, 10, 6), (1, 1, 1, ?, 1, 5, 3), (2, 1, 1, ?, 3, 4, 2), (3, 1, 1, ?, 9, 9, 9), (2, 1, 1, ?, 1, 1, 1)", "2025-01-25", "2025-01-25", "2025-02-05", "2025-02-05", "2025-02-15")
        F.ventas_periodo_g.Show()
        F.ventas_periodo_g.fcliente1.Value = #1/20/2025#
        F.ventas_periodo_g.fcliente2.Value = #2/10/2025#
        F.ventas_periodo_g.Button1.PerformClick()
        ' First day: document 1 gives 2 × 10 + 1 × 5 = 25. Second day: document 2 gives 3 × 4 =
        ' 12. Document 3's 81 is left out as PAGADO, and document 2's last line falls after the
        ' period. Labels are formatted dd/MM/yyyy.
        Assert.Equal("25/01/2025=25 05/02/2025=12", Puntos(F.ventas_periodo_g.Chart1))
        F.ventas_periodo_g.Close()
    End Sub
End Class
