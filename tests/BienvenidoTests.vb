Imports PelbeTia

''' <summary>The first-run wizard: its steps, what finishing it stores, and the required business name.</summary>
Public Class BienvenidoTests
    ''' <summary>Opens the wizard on a database where nothing is set up (the rows base.sql lays).</summary>
    Private Function Abrir() As bienvenido
        ' Blanks the business name, tax id and pais, and empties forma_pago, permisos and cajeros.
        ' The wizard therefore starts unconfigured, and the GROUP_CONCAT checks after finishing
        ' see only the rows the wizard writes.
        Ejecutar("UPDATE re_impresion SET nombrec='', rfc='', pais=''")
        Ejecutar("UPDATE datos_de_emp SET nombre_com=''")
        Vaciar("forma_pago", "permisos", "cajeros")
        ' 'ana' is the only cashier, so the cajeros step shows it (asserted as f.cajero.Text).
        Ejecutar("INSERT INTO cajeros (nombre, apodo, clave) VALUES ('Ana Ruiz', 'ana', '1234')")
        Dim f As New bienvenido
        f.Show()
        ' Lets queued window messages run before the test reads the wizard's state.
        Application.DoEvents()
        Return f
    End Function

    <Fact>
    Public Sub Camina_por_los_pasos_adelante_y_atras()
        Using f = Abrir()
            ' The wizard opens on gracias with atras disabled, so the first step cannot go back.
            Assert.Same(f.gracias, f.fichas.SelectedTab)
            Assert.False(f.atras.Enabled)
            f.siguiente.PerformClick()
            Assert.Same(f.datos, f.fichas.SelectedTab)
            ' The name is filled in before leaving datos; the last test shows that an empty name
            ' sends the wizard back to this step.
            f.NEGOCIO.Text = "Abarrotes Lupita"
            For Each paso In {f.ticket, f.cajeros, f.otros, f.listo}
                f.siguiente.PerformClick()
                Assert.Same(paso, f.fichas.SelectedTab)
            Next
            Assert.Equal("Terminar", f.siguiente.Text)
            ' From listo, two steps back land on cajeros, and the form stays open: going back
            ' never finishes the wizard.
            f.atras.PerformClick()
            f.atras.PerformClick()
            Assert.Same(f.cajeros, f.fichas.SelectedTab)
            Assert.True(f.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub Terminar_guarda_lo_escrito_donde_lo_lee_el_programa()
        Using f = Abrir()
            f.NEGOCIO.Text = "Abarrotes Lupita" : f.domicilio.Text = "Hidalgo 12" : f.telefono.Text = "555-0101"
            f.rfc.Text = "LUAB800101XX1" : f.responsable.Text = "Lupita Ruiz"
            ' With no printer chosen, pais is expected to be stored as NINGUNA.
            f.impresora.Checked = False
            f.Ticket1.Text = "Gracias" : f.Ticket7.Text = "Vuelva pronto" : f.NumericUpDown2.Value = 32
            ' The check on fuente expects the name of the last entry in FontFamily.Families, so
            ' the list is taken to be in that order.
            f.fuentes.SelectedIndex = f.fuentes.Items.Count - 1
            ' The tab is selected directly rather than through siguiente; DoEvents lets the tab
            ' change fill the cashier box before it is read.
            f.fichas.SelectedTab = f.cajeros
            Application.DoEvents()
            Assert.Equal("ana", f.cajero.Text)
            f.ccorte.Checked = True : f.cinvagregar.Checked = True
            f.fichas.SelectedTab = f.otros
            ' Only tarjeta and credito are checked, yet forma_pago is expected to hold EFECTIVO as
            ' well, so cash is stored without a checkbox.
            f.tarjeta.Checked = True : f.credito.Checked = True
            f.prapido.Checked = True
            ' Checking prapido is what enables CheckBox1.
            Assert.True(f.CheckBox1.Enabled)
            f.fichas.SelectedTab = f.listo
            f.siguiente.PerformClick()
            Assert.False(f.Visible)
        End Using
        ' The settings row the main window loads (Principal_Load: select * from re_impresion, Rows(0)).
        Assert.Equal("Abarrotes Lupita", Valor("SELECT nombrec FROM re_impresion"))
        Assert.Equal("LUAB800101XX1", Valor("SELECT rfc FROM re_impresion"))
        Assert.Equal(Drawing.FontFamily.Families.Last().Name, Valor("SELECT fuente FROM re_impresion"))
        Assert.Equal("NINGUNA", Valor("SELECT pais FROM re_impresion"))
        Assert.Equal("Hidalgo 12|555-0101|Lupita Ruiz", Valor("SELECT CONCAT_WS('|', calle, telefono, responsable) FROM datos_de_emp WHERE nombre_com='Abarrotes Lupita'"))
        ' Ticket1, Ticket7 and NumericUpDown2 are expected in these three Configuracion columns,
        ' in that order.
        Assert.Equal("Gracias|Vuelva pronto|32", Valor("SELECT CONCAT_WS('|', exempl_ivainclient_pctdiscount, Provincia, product_fullname) FROM Configuracion"))
        Assert.Equal("CRÉDITO,EFECTIVO,TARJETA", Valor("SELECT GROUP_CONCAT(nombre ORDER BY nombre) FROM forma_pago"))
        Assert.Equal("ccorte,cinvagregar", Valor("SELECT GROUP_CONCAT(permiso ORDER BY permiso) FROM permisos p JOIN cajeros c ON c.codigo=p.codigo WHERE c.apodo='ana'"))
        Assert.False(bienvenido.Pendiente())
    End Sub

    <Fact>
    Public Sub Sin_nombre_del_negocio_avisa_y_no_sigue()
        ' While siguiente's click is blocked inside a modal warning, the timer ticks in that modal
        ' loop and closes every other form. The test therefore returns and can count the boxes.
        Using f = Abrir(), cierra As New Timer With {.Interval = 300}
            ' Each window counted once: a slow run may see a closing box again on the next tick.
            Dim avisos As New HashSet(Of Form)
            AddHandler cierra.Tick, Sub()
                                        For Each otra In Application.OpenForms.Cast(Of Form)().Where(Function(x) x IsNot f).ToList()
                                            avisos.Add(otra)
                                            otra.Close()
                                        Next
                                    End Sub
            cierra.Start()
            f.fichas.SelectedTab = f.listo
            f.siguiente.PerformClick()
            ' Exactly one warning appears, the wizard is put back on datos, and the business still
            ' counts as pending.
            Assert.Equal(1, avisos.Count)
            Assert.Same(f.datos, f.fichas.SelectedTab)
            Assert.True(bienvenido.Pendiente())
        End Using
    End Sub
End Class
