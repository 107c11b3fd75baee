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
