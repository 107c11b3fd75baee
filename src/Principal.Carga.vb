' Loads the main form: after an optional welcome dialog and the login, it reads stored settings
' over ODBC and puts them into the form's controls. A first short-lived connection reads the font
' family. That family is applied to a group of labels and preselected in a list of installed font
' families, while another list is filled with installed printers. A second connection runs a chain
' of queries (months, a per-month value, banks, a print flag, the re_impresion settings row and
' the Configuracion row) and maps each result onto controls, then is disposed in Finally. The
' decimal count read from re_impresion sets the shared format strings in clave, which the grid and
' two text boxes then use.
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports System.Data.SqlClient
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Drawing.Printing
Partial Public Class Principal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' If the login is cancelled, the form closes and returns before any settings are read.
    ''' Otherwise every query below must succeed, or the exception leaves Load.
    ''' </summary>
    Private Sub Principal_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If bienvenido.Pendiente() Then bienvenido.ShowDialog()
        ' Then the cashier logs in, unless one already has.
        If Login.LabelLogin.Text = "" AndAlso Login.ShowDialog() <> DialogResult.OK Then Close() : Return
        ' The font chosen in the wizard, unless none was stored.
        Using cn As OdbcConnection = BaseDatos.conexion(), cmd As New OdbcCommand("SELECT fuente FROM re_impresion WHERE fuente <> ''", cn)
            ' If coalesces: when no row has a non-empty fuente, ExecuteScalar returns Nothing and
            ' the font already in clave.mifuente is kept. A NULL fuente also fails the <> '' test,
            ' so DBNull never reaches the assignment.
            clave.mifuente = If(cmd.ExecuteScalar(), clave.mifuente)
        End Using

        ' All these labels share one size-10 regular font in the chosen family. If that family is
        ' not installed, the Font constructor substitutes a default family instead of failing.
        Label85.Font = New Font(clave.mifuente, 10, FontStyle.Regular)
        Label83.Font = New Font(clave.mifuente, 10, FontStyle.Regular)
        Label22.Font = New Font(clave.mifuente, 10, FontStyle.Regular)
        Label87.Font = New Font(clave.mifuente, 10, FontStyle.Regular)
        Label86.Font = New Font(clave.mifuente, 10, FontStyle.Regular)
        Label88.Font = New Font(clave.mifuente, 10, FontStyle.Regular)
        Label89.Font = New Font(clave.mifuente, 10, FontStyle.Regular)
        Label90.Font = New Font(clave.mifuente, 10, FontStyle.Regular)
        Label91.Font = New Font(clave.mifuente, 10, FontStyle.Regular)
        Label92.Font = New Font(clave.mifuente, 10, FontStyle.Regular)
        Label93.Font = New Font(clave.mifuente, 10, FontStyle.Regular)
        Label94.Font = New Font(clave.mifuente, 10, FontStyle.Regular)
        Label95.Font = New Font(clave.mifuente, 10, FontStyle.Regular)
        Label96.Font = New Font(clave.mifuente, 10, FontStyle.Regular)

        Dim printers As String
        ' Every installed printer name goes into ComboBox1, whose Text is later overwritten with
        ' the stored pais value.
        For Each printers In PrinterSettings.InstalledPrinters
            ComboBox1.Items.Add(printers)
        Next

        ' we need the font family
        ' of each font

        Dim newFont As FontFamily
        ComboBox7.Items.Clear()
        For Each newFont In FontFamily.Families
            ComboBox7.Items.Add(newFont.Name)
        Next
        ' Selects the family whose Name equals the stored font name, so the list shows the font in
        ' use.
        ComboBox7.SelectedItem = clave.mifuente

        TextBox7.Focus()

        '//////MESES
        ' Each reader below is loaded fully into a DataTable before the next command runs on this
        ' same connection.
        Dim conn As Odbc.OdbcConnection = BaseDatos.conexion()
        Dim dta As OdbcDataReader
        Dim comm As OdbcCommand
        Dim comm2 As OdbcCommand
        Dim comm3 As OdbcCommand
        Dim comm5 As OdbcCommand
        Dim dta2 As OdbcDataReader
        Dim dta3 As OdbcDataReader
        Dim dta5 As OdbcDataReader
        Dim fecha As DateTime
        Dim fecha_actual As String


        Try
            comm = New Odbc.OdbcCommand("select * from meses", conn)
            dta = comm.ExecuteReader

            Dim dt As New DataTable()
            dt.Load(dta)

            ' Assigning the short date string back to a DateTime reparses it and leaves today at
            ' midnight. "MM" then gives a two-digit month, e.g. March gives "03", and that goes
            ' unquoted into the make_models query.
            fecha = DateTime.Now.ToShortDateString()
            fecha_actual = fecha.ToString("MM")
            Dim comm_precio As Odbc.OdbcCommand
            Dim dta_precio As Data.Odbc.OdbcDataReader
            comm_precio = New Odbc.OdbcCommand("select * from make_models where Id=" & fecha_actual & " ", conn)
            dta_precio = comm_precio.ExecuteReader
            Dim dt_precio As New DataTable
            dt_precio.Load(dta_precio)
            ' When there is no row for this month, the spinner is disabled and set to 1. Model
            ' must fit the spinner's Minimum and Maximum, or the assignment throws.
            If dt_precio.Rows.Count > 0 Then
                NumericUpDown12.Value = dt_precio.Rows(0).Item("Model")
            Else
                NumericUpDown12.Enabled = False
                NumericUpDown12.Value = 1
            End If


            '///OBTENER NOMBRES BANCOS
            comm2 = New Odbc.OdbcCommand("select * from bancos", conn)
            dta2 = comm2.ExecuteReader

            Dim dt2 As New DataTable
            dt2.Load(dta2)
            ComboBox18.DataSource = dt2

            comm5 = New Odbc.OdbcCommand("SELECT * FROM ver_impresion", conn)
            dta5 = comm5.ExecuteReader()
            Dim dt5 As New DataTable
            dt5.Load(dta5)
            ' The Catch turns an empty ver_impresion table, or an estado that cannot convert to
            ' Boolean, into an unchecked box instead of aborting the load.
            Try
                CheckBox17.Checked = dt5.Rows(0).Item("estado")
            Catch
                CheckBox17.Checked = False
            End Try


            comm3 = New Odbc.OdbcCommand("select * from re_impresion", conn)
            dta3 = comm3.ExecuteReader

            Dim dt3 As New DataTable()
            dt3.Load(dta3)

            Dim id As String
            ' Only the first settings row is used, and it must exist. For example, id "X " becomes
            ' "X^", the suffix added to every Cantidad label below.
            id = Trim(CStr(dt3.Rows(0).Item("id"))) & "^"
            Numero1.Value = dt3.Rows(0).Item("numero_incremento")


            ' solo_atras is compared as text: "0" checks CheckBox28 and any other value checks
            ' CheckBox30. Neither box is unchecked here.
            If dt3.Rows(0).Item("solo_atras") = "0" Then
                CheckBox28.Checked = True
            Else
                CheckBox30.Checked = True
            End If

            TextBox8.Text = dt3.Rows(0).Item("cantidad_copias")

            If dt3.Rows(0).Item("tipo_de_copia") = 0 Then
                ComboBox3.Visible = False
                ComboBox4.Visible = False
                ComboBox5.Visible = False
            Else
                CheckBox1.Checked = True
            End If

            If dt3.Rows(0).Item("foliar") = 0 Then
                ' When foliar is 0, Panel29 is detached from any parent so it is not shown;
                ' otherwise it is placed inside Label5.
                Panel29.Parent = Nothing
            Else
                Panel29.Parent = Label5
            End If

            ' Numero1's value is stored as it is first. The branches below replace it only for 0
            ' to 4, so a count above 4 leaves the bare number as the format string, and
            ' DesgloseNumeros keeps whatever it held before.
            clave.DigitoDescimal = Numero1.Value

            ' The mapping is the currency format "C" followed by the count, and DesgloseNumeros is
            ' 8 plus the count; e.g. 2 gives "C2" and "10".
            If Numero1.Value = decimal.Zero Then
                ' si es cero, no poner decimales.
                clave.DigitoDescimal = “C0”
                clave.DesgloseNumeros = "8"

            ElseIf Numero1.Value = decimal.One Then
                ' si es uno, poner 1 digito decimal.
                clave.DigitoDescimal = “C1”
                clave.DesgloseNumeros = "9"

            ElseIf Numero1.Value = 2 Then
                ' si es dos, poner 2 digitos decimales.
                clave.DigitoDescimal = “C2”
                clave.DesgloseNumeros = "10"

            ElseIf Numero1.Value = 3 Then
                ' si es tres, poner 3 digitos decimales.
                clave.DigitoDescimal = “C3”
                clave.DesgloseNumeros = "11"

            ElseIf Numero1.Value = 4 Then
                ' si es cuatro, poner 4 digitos decimales.
                clave.DigitoDescimal = “C4”
                clave.DesgloseNumeros = "12"

            End If

            ' Each of these labels reads "Cantidad (" followed by the id and "^".
            Label86.Text = "Cantidad (" & id
            Label24.Text = "Cantidad (" & id
            Label84.Text = "Cantidad (" & id
            Label26.Text = "Cantidad (" & id
            Label82.Text = "Cantidad (" & id
            Label25.Text = "Cantidad (" & id
            Label78.Text = "Cantidad (" & id
            Label31.Text = "Cantidad (" & id
            Label79.Text = "Cantidad (" & id
            Label81.Text = "Cantidad (" & id
            Label35.Text = "Cantidad (" & id
            Label40.Text = "Cantidad (" & id
            Label39.Text = "Cantidad (" & id
            Label32.Text = "Cantidad (" & id
            Label41.Text = "Cantidad (" & id
            Label15.Text = "Cantidad (" & id
            Label27.Text = "Cantidad (" & id
            Label33.Text = "Cantidad (" & id
            Label13.Text = "Cantidad (" & id

            DataGridView2.DataSource = dt
            ' Format(0, "C2") renders zero as currency in the current culture, so TextBox12 shows
            ' the id followed by a zero amount with the chosen decimals. TextBox14 joins the id
            ' and DesgloseNumeros, e.g. "X" and "10" give "X10".
            TextBox12.Text = Trim(CStr(dt3.Rows(0).Item("id"))) & Format(0, clave.DigitoDescimal)
            TextBox14.Text = "" & Trim(CStr(dt3.Rows(0).Item("id"))) & clave.DesgloseNumeros

            ' Columns are addressed by position, so meses must return at least five columns.
            ' The three amounts take the currency format as it is: with the id before it, "C2"
            ' would be a custom format with no digits, shown as that text in every cell.
            DataGridView2.Columns(2).DefaultCellStyle.Format = clave.DigitoDescimal
            DataGridView2.Columns(3).DefaultCellStyle.Format = clave.DigitoDescimal
            DataGridView2.Columns(4).DefaultCellStyle.Format = clave.DigitoDescimal
            DataGridView2.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGridView2.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGridView2.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter


            ' TextBox11 gets the raw id, untrimmed, while TextBox1 gets it trimmed.
            TextBox11.Text = dt3.Rows(0).Item("id")
            TextBox1.Text = Trim(dt3.Rows(0).Item("id").ToString)
            TextBox2.Text = Trim(dt3.Rows(0).Item("c_compania").ToString)
            TextBox4.Text = Trim(dt3.Rows(0).Item("fecha_inicio").ToString)
            TextBox3.Text = Trim(dt3.Rows(0).Item("fecha_final").ToString)
            TextBox5.Text = Trim(dt3.Rows(0).Item("fecha").ToString)
            TextBox9.Text = Trim(dt3.Rows(0).Item("ctv").ToString)
            TextBox13.Text = Trim(dt3.Rows(0).Item("abreviatura").ToString)

            ' Each NumericUpDown assignment throws if the stored number lies outside that
            ' control's range, and the Boolean columns must convert to True or False.
            numero1_aqui.Value = dt3.Rows(0).Item("numero_actual")
            NumericUpDown13.Value = dt3.Rows(0).Item("numero_incremento")
            CheckBox7.Checked = dt3.Rows(0).Item("numero_restart")

            ' numero_restart drives both CheckBox7 and CheckBox4, so the two always load with the
            ' same state.
            CheckBox4.Checked = dt3.Rows(0).Item("numero_restart")
            CheckBox21.Checked = dt3.Rows(0).Item("estado")
            ComboBox1.Text = Trim(dt3.Rows(0).Item("pais").ToString)
            CheckBox11.Checked = dt3.Rows(0).Item("solo_letras")
            TextBox26.Text = dt3.Rows(0).Item("cuenta")
            CheckBox25.Checked = dt3.Rows(0).Item("reimpresion")
            NumericUpDown15.Value = dt3.Rows(0).Item("numero")

            ' These combos take the text of TextBox20, TextBox17 and TextBox18 as it stands when
            ' Load runs, with the last two lowercased.
            ComboBox3.Text = Trim(TextBox20.Text)
            ComboBox4.Text = Trim(TextBox17.Text.ToLower)
            ComboBox5.Text = Trim(TextBox18.Text.ToLower)

            ' The logo path is shown only when it differs from bandera and the file exists. Both
            ' picture boxes and TextBox79 then get the path in upper case.
            If dt3.Rows(0).Item("empre").ToString() <> bandera Then
                If My.Computer.FileSystem.FileExists(dt3.Rows(0).Item("empre").ToString) Then
                    PictureBox24.ImageLocation = dt3.Rows(0).Item("empre").ToString.ToUpper
                    PictureBox25.ImageLocation = dt3.Rows(0).Item("empre").ToString.ToUpper
                    TextBox79.Text = dt3.Rows(0).Item("empre").ToString.ToUpper
                End If
            End If

            ' Unlike empre above, nombrec is upper-cased before it is compared with bandera.
            If dt3.Rows(0).Item("nombrec").ToString.ToUpper <> bandera Then
                TextBox73.Text = dt3.Rows(0).Item("nombrec").ToString.ToUpper
                TextBox74.Text = dt3.Rows(0).Item("rfc").ToString.ToUpper
            End If

            ' The ticket page shows what btnGuardaDatos and btnCargaLogo saved, from the same columns.
            Dim dt4 As New DataTable()
            ' Configuracion must have at least one row. Each text box assignment converts its
            ' column to a string, so a NULL column raises an exception.
            dt4.Load(New Odbc.OdbcCommand("select * from Configuracion", conn).ExecuteReader)
            Dim conf As DataRow = dt4.Rows(0)
            nmupTamLetraTicket.Value = conf("tamletra_ticket")
            ' Val reads the leading number of the stored text: "58mm" gives 58, and text with no
            ' leading digits gives 0. The result must still fit the spinner's range.
            nmupAnchoTicket.Value = Val(conf("product_fullname"))
            txtCalleEmpresa.Text = conf("exempl_ivainclient_pctdiscount")
            txtCifEmpresa.Text = conf("codigo_descuento")
            txtLocalidadEmpresa.Text = conf("license_mode")
            txtProvinciaEmpresa.Text = conf("Tienda")
            txtPieTicket.Text = conf("codigo_unidades")
            txtFrasePieTicket.Text = conf("Localidad")
            txtUltimaLineaPie.Text = conf("Provincia")
            txtRutaLogo.Text = conf("Nombre_Propietario")
        Finally
            ' Disposing here closes the second connection even when a query or conversion above
            ' throws. The exception still leaves Load, since there is no Catch.
            If (conn IsNot Nothing) Then
                conn.Dispose()
            End If
        End Try
    End Sub
End Class
