Imports System.Reflection
Imports Microsoft.Win32
Imports PelbeTia

''' <summary>Licence and trial, login and password, backup, invoice settings, folios and invoicing.</summary>
Public Class SetupTests
    ''' <summary>
    ''' Runs a job while answering the windows it opens modally: a message box with the button
    ''' captioned boton, an error window with Ignore, any other window is closed. Gives the texts of
    ''' the boxes.
    ''' </summary>
    Private Function Responder(ByVal trabajo As Action, Optional ByVal boton As String = "OK") As List(Of String)
        Dim textos As New List(Of String)
        Using reloj As New Timer With {.Interval = 200}
            AddHandler reloj.Tick, Sub()
                                       For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x.Visible).ToList()
                                           Dim texto = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                           If texto IsNot Nothing Then
                                               textos.Add(CStr(texto.GetValue(f)))
                                               Pulsar(f, boton)
                                           ElseIf TypeOf f Is ThreadExceptionDialog Then
                                               ' A failure: it shows among the texts, and the program goes on.
                                               textos.Add(f.GetType().Name)
                                               Pulsar(f, "Ignore")
                                           Else
                                               f.Close()
                                           End If
                                       Next
                                   End Sub
            reloj.Start()
            trabajo()
        End Using
        Return textos
    End Function

    ''' <summary>The program's default form instances (My.Forms), the ones its code names.</summary>
    Private Shared ReadOnly Property Ventanas As Global.PelbeTia.My.MyProject.MyForms
        Get
            Return Global.PelbeTia.My.MyProject.Forms
        End Get
    End Property

    Private Sub Pulsar(ByVal ventana As Form, ByVal boton As String)
        ventana.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = boton).PerformClick()
    End Sub

    <Fact>
    Public Sub Validar_rechaza_la_clave_hecha_para_otro_disco()
        Dim llave = Registry.LocalMachine.CreateSubKey("SOFTWARE\PelbeTia")
        llave.DeleteValue("ID", False)
        Dim archivo = IO.Path.Combine(IO.Path.GetTempPath(), "clave_otro_disco.txt")
        Using v As New Validar
            v.Show()
            IO.File.WriteAllText(archivo, v.EncryptStr("OTRO-DISCO-0001" & New String("0"c, 30), "CLAVE_ARCHIVO_LICENCIA"))
            v.buscar.FileName = archivo
            Assert.Contains("NO corresponde al PC Actual", Assert.Single(Responder(Sub() v.ok.PerformClick())))
        End Using
        Assert.Null(llave.GetValue("ID"))
    End Sub

    <Fact>
    Public Sub La_prueba_caduca_pasados_30_dias_de_instalada()
        Dim demo As New activar_DEMO
        Dim formato = Function(d As Date) demo.EncryptStr(d.ToString("dd/MM/yyyy HH:mm:ss"), "DATE_KEY_PLACEHOLDER")
        Dim llave = Registry.LocalMachine.CreateSubKey("SOFTWARE\PELBETIA")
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
        Assert.Equal("LUIS PEREZ|luis|4321", Valor("SELECT CONCAT_WS('|', nombre, apodo, clave) FROM cajeros"))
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
            Assert.Equal({"Al menos coloque un apodo"}, Responder(Sub() f.ok.PerformClick()))
            Assert.True(f.Visible)
        End Using
        Assert.Equal(0L, Convert.ToInt64(Valor("SELECT COUNT(*) FROM cajeros")))
    End Sub

    ''' <summary>The cashier ANA with the password vieja1; cambiar_contrase open for her.</summary>
    Private Function CambioDeClave(ByVal vieja As String, ByVal nueva As String) As List(Of String)
        Vaciar("BASN")
        Ejecutar("INSERT INTO BASN (HABAL, CODHEAD) VALUES ('ANA', 'vieja1')")
        Ventanas.Login.txtLogin.Text = "ana"
        Ventanas.Login.LabelLogin.Text = "ana"
        Dim cambio = Ventanas.cambiar_contrase
        cambio.Show()
        cambio.vieja.Text = vieja
        cambio.nueva.Text = nueva
        Return Responder(Sub() cambio.OK.PerformClick())
    End Function

    <Fact>
    Public Sub Cambia_la_clave_y_se_entra_con_la_nueva()
        Assert.Equal({"La clave ha cambiado."}, CambioDeClave("VIEJA1", "nueva2"))
        Assert.Equal("nueva2", Valor("SELECT CODHEAD FROM BASN WHERE HABAL='ANA'"))
        Dim login = Ventanas.Login
        Assert.Equal("nueva2", login.txtPassword.Text)
        login.Show()
        login.entrar.PerformClick()
        Assert.Equal(DialogResult.OK, login.DialogResult)
        Assert.Equal("ana", login.LabelLogin.Text)
        login.Close()
    End Sub

    <Fact>
    Public Sub Con_la_clave_anterior_equivocada_no_cambia()
        Assert.Equal({"La clave anterior no coincide"}, CambioDeClave("otra", "nueva2"))
        Assert.Equal("vieja1", Valor("SELECT CODHEAD FROM BASN WHERE HABAL='ANA'"))
        Assert.Equal("", Ventanas.cambiar_contrase.vieja.Text)
        Ventanas.cambiar_contrase.Close()
    End Sub

    <Fact>
    Public Sub Respalda_la_base_en_la_carpeta_elegida()
        Vaciar("BASN")
        Ejecutar("INSERT INTO BASN (HABAL, CODHEAD) VALUES ('RESPALDO', 'r1')")
        Dim carpeta = IO.Path.Combine(IO.Path.GetTempPath(), "respaldo_setup")
        IO.Directory.CreateDirectory(carpeta)
        IO.File.Delete(IO.Path.Combine(carpeta, "base.sql"))
        Using f As New Respaldar_base
            f.Show()
            f.rutad.Text = carpeta
            Assert.Equal({"La base de datos se respaldo con exito"}, Responder(Sub() f.ok.PerformClick()))
        End Using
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
        Using f As New config_factura
            f.Show()
            Assert.Equal("Régimen General|/tmp/logo.png|/tmp/cbb.png", String.Join("|", f.regimen.Text, f.logo.Text, f.cbb.Text))
        End Using
        Vaciar("tbl_folios1")
        Ejecutar("INSERT INTO tbl_folios1 (idfolio1, sicofi, serie, inicio, rengo, actual) VALUES (1, '12', 'A', 1, 100, 5), (2, '77', 'B', 1, 50, 9)")
        Using f As New folios
            f.Show()
            Assert.Equal("5", f.actual.Text)
            f.serie.Text = "C" : f.actual.Text = "6"
            Assert.Single(Responder(Sub() f.ok.PerformClick()))
        End Using
        Assert.Equal("1:C:6,2:B:9", Valor("SELECT GROUP_CONCAT(CONCAT_WS(':', idfolio1, serie, actual) ORDER BY idfolio1) FROM tbl_folios1"))
    End Sub

    ''' <summary>Client 7 with a sale of 1234.50, and folios up to (not with) 10.</summary>
    Private Sub DatosDeFactura(ByVal folio As Integer)
        Vaciar("contador", "venta", "dat_cliente")
        Ejecutar("INSERT INTO contador (numero_factura, numero_facturabox, serie) VALUES (10, ?, 'A')", folio)
        Ejecutar("INSERT INTO dat_cliente (pk_id_cliente, colonia, telefono) VALUES (7, 'Centro', '555-0107')")
        Ejecutar("INSERT INTO venta (idventa, idcliente, total) VALUES (1, 7, 1234.50)")
    End Sub

    <Fact>
    Public Sub La_factura_toma_el_siguiente_folio()
        DatosDeFactura(3)
        Using f As New facturar
            f.Show()
            f.nota.Text = "7"
            Responder(Sub() f.ok.PerformClick())
        End Using
        Dim parametros = Ventanas.lafactura.CrystalReportViewer1.ParameterFieldInfo
        Assert.Equal("3", parametros.First(Function(p) p.ParameterFieldName = "folio").CurrentValues.Single().Value)
        Assert.Contains("mil doscientos treinta y cuatro pesos 50/100 M.N.", parametros.Select(Function(p) CStr(p.CurrentValues(0).Value)))
        Assert.Equal(4, Valor("SELECT numero_facturabox FROM contador"))
        Using f As New facturar
            f.Show()
            Assert.Equal("4", f.folio.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Con_la_numeracion_terminada_no_factura()
        DatosDeFactura(10)
        Using f As New facturar
            Assert.Contains("Se termino la numeración", Assert.Single(Responder(Sub() f.Show())))
            Assert.False(f.Visible)
        End Using
    End Sub
End Class
