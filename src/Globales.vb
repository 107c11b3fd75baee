Imports System.Data.Odbc

''' <summary>
''' The till's session values the dialogs read: the till number, the ticket being paid off, the
''' active sale date and the lot's date (the cashier is Login.LabelLogin; the company and the number format are ModGlobal's);
''' and the row of receipt and till settings (table config_caja) the owner screens load.
''' </summary>
Module Globales
    Public caja_id As Integer = 1
    Public num_ticket As Integer
    Public fecha_Activa As String = Date.Today.ToString("yyyy-MM-dd")
    Public formato_dec As String = ""
    Public fecha As String = ""

    ''' <summary>The settings row, or Nothing while none is saved; sets the till number and the branch.</summary>
    Public Function Ajustes() As DataRow
        Using cn As OdbcConnection = BaseDatos.conexion(), da As New OdbcDataAdapter("SELECT * FROM config_caja", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            If dt.Rows.Count = 0 Then Return Nothing
            Dim a As DataRow = dt.Rows(0)
            caja_id = a("caja") : own.cdd = a("sucursal")
            Return a
        End Using
    End Function
End Module

''' <summary>The production screen's session value: the branch code its lines carry (adcddx).</summary>
Module own
    Public cdd As String = ""
End Module
