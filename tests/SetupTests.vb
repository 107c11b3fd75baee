Imports Microsoft.Win32
Imports PelbeTia

''' <summary>Licence and trial, login and password, backup, invoice settings, folios and invoicing.</summary>
Public Class SetupTests

    ''' <summary>The program's default form instances (My.Forms), the ones its code names.</summary>
    Private Shared ReadOnly Property Ventanas As Global.PelbeTia.My.MyProject.MyForms
        Get
            ' Tests reach the same default form instances the program itself uses, so state left
            ' on them carries from one call to the next.
            Return Global.PelbeTia.My.MyProject.Forms
        End Get
    End Property

    <Fact>
    Public Sub Validar_rechaza_la_clave_hecha_para_otro_disco()
        Dim llave = Registry.LocalMachine.CreateSubKey("SOFTWARE\PelbeTia")
        ' The ID value is removed first, so finding it still absent at the end shows the rejected
        ' key was never stored.
        llave.DeleteValue("ID", False)
        Dim archivo = IO.Path.Combine(IO.Path.GetTempPath(), "clave_otro_disco.txt")
        Using v As New Validar
            v.Show()
            ' The file holds a disk identifier padded with 30 zeros, encrypted with the form's own
            ' EncryptStr, so only the identifier differs from a key for this machine.
            IO.File.WriteAllText(archivo, v.EncryptStr("OTRO-DISCO-0001" & New String("0"c, 30), "CLAVE_ARCHIVO_LICENCIA"))
            v.buscar.FileName = archivo
            Assert.Contains("NO corresponde al PC Actual", Assert.Single(Responder(Sub() v.ok.PerformClick())))
        End Using
        ' A rejected key must leave the registry without an ID value.
        Assert.Null(llave.GetValue("ID"))
    End Sub

    <Fact>
    Public Sub La_prueba_caduca_pasados_30_dias_de_instalada()
        Dim demo As New activar_DEMO
        ' Both registry dates are written in the same text layout and encrypted with the same key
        ' string.
        Dim formato = Function(d As Date) demo.EncryptStr(d.ToString("dd/MM/yyyy HH:mm:ss"), "DATE_KEY_PLACEHOLDER")
        ' Registry key names ignore case, so this is the same key the Validar test opened.
        Dim llave = Registry.LocalMachine.CreateSubKey("SOFTWARE\PELBETIA")
        ' Installed 40 days ago, more than 30, while last used only 1 day ago: only the age since
        ' installation can expire the trial.
        llave.SetValue("pelbeTialc", formato(Date.Now.AddDays(-40)))
        llave.SetValue("pelbeTialfC", formato(Date.Now.AddDays(-1)))
        Try
            Dim cajas = Responder(Sub() demo.Show())
            Assert.Contains("caducado", Assert.Single(cajas))
            Assert.False(demo.continuar.Enabled)
        Finally
            demo.Dispose()
            llave.DeleteValue("pelbeTialc", False)
            llave.DeleteValue("pelbeTialfC", False)
        End Try
    End Sub

    <Fact>
    Public Sub Agrega_un_cajero_a_las_listas()
        Vaciar("cajeros")
        Using f As New cajero_agregar
            f.Show()
            f.nombre.Text = "LUIS PEREZ" : f.apodo.Text = "luis" : f.clave.Text = "4321"
            Assert.Empty(Responder(Sub() f.ok.PerformClick()))
        End Using
        ' The three fields are stored exactly as typed, with no change of case.
        Assert.Equal("LUIS PEREZ|luis|4321", Valor("SELECT CONCAT_WS('|', nombre, apodo, clave) FROM cajeros"))
        ' The new cashier must show at once in the cashier lists of both default windows, each
        ' holding only this row since the table was emptied.
        For Each lista In {Ventanas.Principal.cajeroGrid, Ventanas.bienvenido.cajeroGrid}
            Assert.Equal("luis", CType(lista.DataSource, DataTable).Rows.Cast(Of DataRow)().Single()("apodo"))
        Next
    End Sub

    <Fact>
    Public Sub Sin_apodo_no_agrega_el_cajero()
        Vaciar("cajeros")
        Using f As New cajero_agregar
            f.Show()
            f.nombre.Text = "LUIS PEREZ"
            ' The exact message is the only box. The form stays open and nothing is inserted.
            Assert.Equal({"Al menos coloque un apodo"}, Responder(Sub() f.ok.PerformClick()))
            Assert.True(f.Visible)
        End Using
        Assert.Equal(0L, Convert.ToInt64(Valor("SELECT COUNT(*) FROM cajeros")))
    End Sub

    ''' <summary>The cashier ANA with the password vieja1; cambiar_contrase open for her.</summary>
    Private Function CambioDeClave(ByVal vieja As String, ByVal nueva As String) As List(Of String)
        ' The user is stored upper case as ANA while the login fields say ana, so the lookup is
        ' expected to match whatever the case of the name.
        Vaciar("BASN")
        Ejecutar("INSERT INTO BASN (HABAL, CODHEAD) VALUES ('ANA', 'vieja1')")
        Ventanas.Login.txtLogin.Text = "ana"
        Ventanas.Login.LabelLogin.Text = "ana"
        ' The default instance is reused, so text left in its fields carries over between calls.
        Dim cambio = Ventanas.cambiar_contrase
        cambio.Show()
        cambio.vieja.Text = vieja
        cambio.nueva.Text = nueva
        Return Responder(Sub() cambio.OK.PerformClick())
    End Function

    <Fact>
    Public Sub Cambia_la_clave_y_se_entra_con_la_nueva()
        Assert.Equal({"La clave ha cambiado."}, CambioDeClave("vieja1", "nueva2"))
        ' The new password is stored as typed.
        Assert.Equal("nueva2", Valor("SELECT CODHEAD FROM BASN WHERE HABAL='ANA'"))
        Dim login = Ventanas.Login
        ' After the change, the login form's password box already holds the new password.
        Assert.Equal("nueva2", login.txtPassword.Text)
        login.Show()
        ' The password is the one typed, case included.
        login.txtPassword.Text = "NUEVA2"
        Assert.Equal({"Usuario o clave incorrectos"}, Responder(Sub() login.entrar.PerformClick()))
        login.txtPassword.Text = "nueva2"
        login.entrar.PerformClick()
        Assert.Equal(DialogResult.OK, login.DialogResult)
        Assert.Equal("ana", login.LabelLogin.Text)
        ' A successful login sets ModGlobal.Usuario to the codigo of the cashier whose apodo
        ' matches the login name.
        Assert.Equal(CStr(Valor("SELECT codigo FROM cajeros WHERE apodo='ANA'")), ModGlobal.Usuario)
        login.Close()
    End Sub

    <Fact>
    Public Sub Con_la_clave_anterior_equivocada_no_cambia()
        Assert.Equal({"La clave anterior no coincide"}, CambioDeClave("otra", "nueva2"))
        ' VIEJA1 differs from vieja1 only in case and is still refused, so the old password is
        ' compared case-sensitively.
        Assert.Equal({"La clave anterior no coincide"}, CambioDeClave("VIEJA1", "nueva2"))
        Assert.Equal("vieja1", Valor("SELECT CODHEAD FROM BASN WHERE HABAL='ANA'"))
        ' After a refusal the old-password box is cleared.
        Assert.Equal("", Ventanas.cambiar_contrase.vieja.Text)
        Ventanas.cambiar_contrase.Close()
    End Sub

    <Fact>
    Public Sub Respalda_la_base_en_la_carpeta_elegida()
        Vaciar("BASN")
        Ejecutar("INSERT INTO BASN (HABAL, CODHEAD) VALUES ('RESPALDO', 'r1')")
        Dim carpeta = IO.Path.Combine(IO.Path.GetTempPath(), "respaldo_setup")
        IO.Directory.CreateDirectory(carpeta)
        ' Removes any earlier dump so the checks at the end read this run's file. The folder was
        ' created just above.
        IO.File.Delete(IO.Path.Combine(carpeta, "base.sql"))
        Using f As New Respaldar_base
            f.Show()
            ' A folder the dump cannot write to: the failure is told and the form stays open.
            f.rutad.Text = IO.Path.Combine(carpeta, "no_existe")
            ' A subfolder that does not exist makes the dump fail, and the form reports it and
            ' stays open.
            Assert.StartsWith("No se pudo respaldar", Assert.Single(Responder(Sub() f.ok.PerformClick())))
            Assert.True(f.Visible)
            f.rutad.Text = carpeta
            Assert.Equal({"La base de datos se respaldo con exito"}, Responder(Sub() f.ok.PerformClick()))
        End Using
        ' The dump holds table data as INSERT statements, including the BASN row added above.
        Assert.Contains("INSERT INTO `cajeros` VALUES", IO.File.ReadAllText(IO.Path.Combine(carpeta, "base.sql")))
        Assert.Contains("'RESPALDO','r1'", IO.File.ReadAllText(IO.Path.Combine(carpeta, "base.sql")))
    End Sub

    <Fact>
    Public Sub Guarda_los_datos_fiscales_y_los_folios()
        Using f As New config_factura
            f.Show()
            f.regimen.Text = "Régimen General" : f.logo.Text = "/tmp/logo.png" : f.cbb.Text = "/tmp/cbb.png"
            Responder(Sub() f.ok.PerformClick())
        End Using
        ' A fresh form must read back what the first one saved.
        Using f As New config_factura
            f.Show()
            Assert.Equal("Régimen General|/tmp/logo.png|/tmp/cbb.png", String.Join("|", f.regimen.Text, f.logo.Text, f.cbb.Text))
        End Using
        Vaciar("tbl_folios1")
        Ejecutar("INSERT INTO tbl_folios1 (idfolio1, sicofi, serie, inicio, rengo, actual) VALUES (1, '12', 'A', 1, 100, 5), (2, '77', 'B', 1, 50, 9)")
        Using f As New folios
            f.Show()
            ' The form shows the folio of row 1, whose current number is 5.
            Assert.Equal("5", f.actual.Text)
            f.serie.Text = "C" : f.actual.Text = "6"
            Assert.Single(Responder(Sub() f.ok.PerformClick()))
        End Using
        ' Only row 1 is updated, with the new series C and number 6. Row 2 keeps B and 9.
        Assert.Equal("1:C:6,2:B:9", Valor("SELECT GROUP_CONCAT(CONCAT_WS(':', idfolio1, serie, actual) ORDER BY idfolio1) FROM tbl_folios1"))
    End Sub

    ''' <summary>
    ''' Folios 1 to 10 set in the folios form; on the clients page ANA RUIZ, who bought 1234.50, is
    ''' invoiced twice, then LUIS PEREZ, who bought nothing.
    ''' </summary>
    <Fact>
    Public Sub Factura_al_cliente_elegido_con_los_folios_de_su_formulario()
        Vaciar("Tclientes", "TICKET_CONCEPTOS")
        NegocioAbierto()
        Ejecutar("INSERT INTO Tclientes (nombre_cliente, domicilio, telefono) VALUES ('ANA RUIZ', 'Centro 1', '555-0107'), ('LUIS PEREZ', 'Norte 2', '555-0202')")
        Ejecutar("INSERT INTO TICKET_CONCEPTOS (TICKET_FOLIO, TICKET_CLIENTE, TICKET_TOTAL) VALUES (1, 'ANA RUIZ', 1234.50)")
        Using f As New folios
            f.Show()
            ' A range from 1 to 10 starting at 1, so the first invoice takes folio 1.
            f.sicofi.Text = "12" : f.serie.Text = "A" : f.inicio.Text = "1" : f.fin.Text = "10" : f.actual.Text = "1"
            Responder(Sub() f.ok.PerformClick())
        End Using
        Dim p = Ventanas.Principal
        p.Show()
        p.FICHAS.SelectedTab = p.TabPage4
        ' The invoice of the client on that row: its parameters, by name (the amount in words has none).
        Dim factura = Function(fila As Integer)
                          ' Making a row current picks the client that the invoice button bills.
                          p.cliGrid.CurrentCell = p.cliGrid.Rows(fila).Cells(0)
                          Responder(Sub() p.cli_facturar.PerformClick())
                          ' Report parameters are grouped by name. The amount in words has an
                          ' empty name and is read through primera("").
                          Return Ventanas.lafactura.CrystalReportViewer1.ParameterFieldInfo.ToLookup(Function(c) c.ParameterFieldName, Function(c) CStr(c.CurrentValues(0).Value))
                      End Function
        Dim primera = factura(0)
        Assert.Equal("1", primera("folio").Single())
        Assert.Equal("Centro 1|555-0107|" & CStr(Valor("SELECT id_cliente FROM Tclientes WHERE nombre_cliente='ANA RUIZ'")),
                     String.Join("|", primera("estado").Single(), primera("telefono").Single(), primera("municipio").Single()))
        ' 1234.50 must be spelled out in Spanish words with the cents as 50/100.
        Assert.Contains("mil doscientos treinta y cuatro pesos 50/100 M.N.", primera(""))
        ' Billing the same client again takes the next folio, 2.
        Assert.Equal("2", factura(0)("folio").Single())
        p.Close()
        ' LUIS PEREZ has no sale to bill: the invoice is refused with a notice and takes no folio.
        Using f As New facturar
            f.nota.Text = CStr(Valor("SELECT id_cliente FROM Tclientes WHERE nombre_cliente='LUIS PEREZ'"))
            f.Show()
            Assert.Equal({"El cliente no tiene ventas que facturar"}, Responder(Sub() f.ok.PerformClick()))
        End Using
        ' Two invoices moved the counter from 1 to 2 to 3. The refused one left it at 3.
        Assert.Equal(3, Valor("SELECT numero_facturabox FROM contador"))
    End Sub

    <Fact>
    Public Sub Con_la_numeracion_terminada_no_factura()
        ' The current number already equals the range's last value 10, so no folio is left.
        Ejecutar("UPDATE tbl_folios1 SET rengo=10, actual=10 WHERE idfolio1=1")
        Using f As New facturar
            Assert.Contains("Se termino la numeración", Assert.Single(Responder(Sub() f.Show())))
            ' Opening the form reports the exhausted numbering and leaves it closed.
            Assert.False(f.Visible)
        End Using
    End Sub
End Class
