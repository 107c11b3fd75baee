<Assembly: Xunit.TestFramework("PelbeTia.Tests.BaseDeDatosDePrueba", "PelbeTia.Tests")>

''' <summary>
''' The test database pelbetia_prueba (tests/run.sh loads src/base.sql into it): plain SQL for
''' laying out the rows a test needs and reading back what a job stored.
''' </summary>
Public Module BaseDePrueba
    Public Sub Ejecutar(ByVal sql As String, ParamArray valores() As Object)
        Using cn = PelbeTia.BaseDatos.conexion(), cmd As New OdbcCommand(sql, cn)
            For Each v In valores
                cmd.Parameters.AddWithValue("", v)
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Function Valor(ByVal sql As String, ParamArray valores() As Object) As Object
        Using cn = PelbeTia.BaseDatos.conexion(), cmd As New OdbcCommand(sql, cn)
            For Each v In valores
                cmd.Parameters.AddWithValue("", v)
            Next
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>The business is set up and the cashier ANA logged in, so the main window opens straight away.</summary>
    Public Sub NegocioAbierto()
        Ejecutar("UPDATE re_impresion SET nombrec='Tienda Sol'")
        Ejecutar("INSERT INTO cajeros (apodo, clave) VALUES ('ANA', '1')")
        Global.PelbeTia.My.MyProject.Forms.Login.LabelLogin.Text = "ANA"
    End Sub

    ''' <summary>
    ''' Runs a job while answering the windows it opens modally: a message box with the button
    ''' captioned boton, an error window with Ignore, an invoice is issued once (facturar's ok), any
    ''' other window is closed. Gives the texts of the boxes.
    ''' </summary>
    Public Function Responder(ByVal trabajo As Action, Optional ByVal boton As String = "OK") As List(Of String)
        Dim textos As New List(Of String)
        Using reloj As New Timer With {.Interval = 200}
            AddHandler reloj.Tick, Sub()
                                       For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x.Visible).ToList()
                                           Dim texto = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                           If texto IsNot Nothing Then
                                               textos.Add(CStr(texto.GetValue(f)))
                                               Pulsar(f, boton)
                                           ElseIf TypeOf f Is ThreadExceptionDialog Then
                                               ' A failure: it shows among the texts, and the program goes on.
                                               textos.Add(f.GetType().Name)
                                               Pulsar(f, "Ignore")
                                           ElseIf TypeOf f Is facturar AndAlso f.Tag Is Nothing Then
                                               f.Tag = "emitida"
                                               ' From a timer of its own: the invoice opens a modal window that this one closes.
                                               Dim emitir As New Timer With {.Interval = 1, .Enabled = True}
                                               AddHandler emitir.Tick, Sub()
                                                                           emitir.Dispose()
                                                                           CType(f, facturar).ok.PerformClick()
                                                                       End Sub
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

    Public Sub Pulsar(ByVal ventana As Form, ByVal boton As String)
        ventana.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = boton).PerformClick()
    End Sub

    ''' <summary>The Venta screen with this till's open sale, and cobrar open on it.</summary>
    Public Function Cobro() As cobrar
        Dim formas = Global.PelbeTia.My.MyProject.Forms
        formas.General.Show()
        formas.General.Cargar()
        Dim f As New cobrar
        f.Show()
        Return f
    End Function

    ''' <summary>Charges the open sale as the cashier does: in cash with this amount, or with vouchers under this reference.</summary>
    Public Sub Cobrar(ByVal pago As String, Optional ByVal vales As Boolean = False)
        Dim f = Cobro()
        Dim forma As RadioButton = If(vales, f.VALES, f.efectivo)
        forma.Focus() : forma.Checked = True
        f.pago.Text = pago
        f.OK.PerformClick()
    End Sub

    ''' <summary>Empties the tables a test is about to fill.</summary>
    Public Sub Vaciar(ParamArray tablas() As String)
        For Each t In tablas
            Ejecutar("DELETE FROM " & t)
        Next
    End Sub
End Module

''' <summary>
''' The test framework, set up before any test class: Mono gives the program the settings of the
''' program that started it (the test runner), so the connection would fall back to its built-in
''' database; take the test database from this test assembly's config instead.
''' </summary>
Public Class BaseDeDatosDePrueba
    Inherits Xunit.Sdk.XunitTestFramework

    Public Sub New(ByVal mensajes As Xunit.Abstractions.IMessageSink)
        MyBase.New(mensajes)
        Dim seccion = CType(Configuration.ConfigurationManager.GetSection("applicationSettings/PelbeTia.My.MySettings"), Configuration.ClientSettingsSection)
        PelbeTia.My.MySettings.Default("CadenaConexion") = seccion.Settings.Get("CadenaConexion").Value.ValueXml.InnerText
    End Sub
End Class
