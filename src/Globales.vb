Imports System.Data.Odbc

<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("PelbeTia.Tests")>

''' <summary>
''' The till's session values the dialogs read: the till number, the ticket being paid off, the
''' active sale date, the lot's date and a number format (the logged-in user is ModGlobal.Usuario);
''' and the row of receipt and till settings (table config_caja) the owner screens load.
''' </summary>
Module Globales
    Public caja_id As Integer = 1
    Public num_ticket As Integer
    Public fecha_Activa As String = Date.Today.ToString("yyyy-MM-dd")
    Public formato_dec As String = ""
    Public fecha As String = ""

    ''' <summary>The settings row, or Nothing while none is saved; sets the till number, branch and number format.</summary>
    Public Function Ajustes() As DataRow
        Using cn As OdbcConnection = BaseDatos.conexion(), da As New OdbcDataAdapter("SELECT * FROM config_caja", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            If dt.Rows.Count = 0 Then Return Nothing
            Dim a As DataRow = dt.Rows(0)
            caja_id = a("caja") : own.cdd = a("sucursal")
            own.formato = If(a("decimales") > 0, "#,##0." & New String("0"c, a("decimales")), "#,##0")
            Return a
        End Using
    End Function
End Module

''' <summary>The production screen's session values: the branch code its lines carry and the number format.</summary>
Module own
    Public cdd As String = ""
    Public formato As String = "#,##0.00"
End Module
