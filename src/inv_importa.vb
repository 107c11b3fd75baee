''' <summary>
''' Imports an initial inventory from an Excel workbook into the SIC_ARTIC table over ODBC. At load,
''' Grid1 shows the SIC_ORGANI rows; the button lets the user pick a workbook, lists its sheet names
''' in hoja, loads the chosen sheet into the same grid, and then upserts one article per grid row.
''' lc_archivo carries the chosen path from the dialog to the sheet read. When the rows are done, it
''' refreshes the inv_inicial form's grid and stock counts, then closes itself.
''' </summary>
Public Class inv_importa

    ''' <summary>
    ''' Path of the chosen workbook, typed Object; it is set to Nothing when the dialog is canceled.
    ''' </summary>
    Private lc_archivo As Object

#Region " INVENTARIO INICIAL "
    ''' <summary>
    ''' Leaves Grid1 with the four SIC_ORGANI columns until a sheet replaces them; each Conexion()
    ''' call yields a connection that its Using block disposes.
    ''' </summary>
    Private Sub inv_importa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Using cnn = Conexion()
            Dim cmd As New Odbc.OdbcCommand("SELECT ATN_NOMBRE_ORGA, ORG, USU, USU_ALM1 FROM SIC_ORGANI", cnn)
            Dim reader As Odbc.OdbcDataReader = cmd.ExecuteReader
            Dim dt As New DataTable
            dt.Load(reader)
            Grid1.DataSource = dt
        End Using
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' All are Object, so the arithmetic and comparisons on them below are late bound.
        Dim LPROD, LDESCP, LUMED, lc_coinv, LCPROD, LTEMP, LSAC, LSMIN, LSMAX, LTAG, LPRI As Object

        With OpenFD
            .Title = "Base de Excel"
            .Filter = "Archivos de Excel (*.xls)|*.xls|Archivos 2007 (*.xlsx)|*.xlsx"
            .Multiselect = False
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
            ' On cancel the grid and sheet list are left untouched and nothing is imported.
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                lc_archivo = .FileName 'Obtiene ruta para trabajar con Excel
                Dim oExcel As New Microsoft.Office.Interop.Excel.Application
                Try
                    Dim oBooK As Microsoft.Office.Interop.Excel.Workbook = oExcel.Workbooks.Open(lc_archivo)
                    Dim oSheet As Microsoft.Office.Interop.Excel.Worksheet
                    hoja.Items.Clear()
                    For Each oSheet In oBooK.Worksheets
                        hoja.Items.Add(oSheet.Name)
                    Next
                    ' Defaults the sheet to the first one in the workbook's order; the user cannot
                    ' pick another before the read below, which uses hoja.Text immediately.
                    hoja.Text = hoja.Items.Item(0)
                    ' The workbook is closed and Excel quit before the sheet is read below from
                    ' the same file.
                    oBooK.Close()
                    oBooK = Nothing
                Catch ex As Exception
                    ' A workbook that cannot be opened (locked, corrupt) is reported and nothing is imported.
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "RENRETRO")
                    Exit Sub
                Finally
                    ' Finally also runs when the Catch exits the Sub, so the Excel process is told
                    ' to quit on both paths.
                    oExcel.Quit()
                    oExcel = Nothing
                End Try
            Else
                lc_archivo = Nothing
                Exit Sub
            End If
        End With

        Try
            Dim resultado As DataSet = New DataSet
            ' The first sheet row gives the column headers, so it is never imported as an article.
            resultado.Tables.Add(Microsoft.Office.Interop.Excel.Workbook.ReadSheet(lc_archivo, hoja.Text))

            ' Replaces the SIC_ORGANI table in the grid, so from here on the columns come from the
            ' sheet.
            Grid1.DataSource = resultado.Tables(0)
            Label1.Text = "Cantidad de registros en el archivo de excel = " + FormatNumber(Grid1.RowCount)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "RENRETRO")
            ' Clearing the sheet name leaves the grid as it was, which the column check then
            ' rejects.
            hoja.Text = ""
        End Try

        ' If reading failed, the grid still holds the four SIC_ORGANI columns, so this check stops
        ' the import.
        If Grid1.Columns.Count < 12 Then
            MessageBox.Show("La cantidad de columnas en la hoja de excel no son las correctas.", "Excel Inv. Inicial", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' On this path the form stays open with ESTAMAL visible.
            ESTAMAL.Visible = True
            Exit Sub
        End If

        ' A sheet with headers but no data rows imports nothing and leaves the form open.
        If Grid1.Rows.Count > 0 Then
            barra.Visible = True
            For i As Integer = 0 To Grid1.Rows.Count - 1
                Dim LNTOT As Double = Grid1.Rows.Count
                ' The Double result is converted to the Integer Value, e.g. 250 rows and i = 50
                ' give 20, and i = 249 gives 99.6, which becomes 100; the label shows i, the
                ' zero-based index, not the rows done.
                barra.Value = ((100 * i) / LNTOT)
                Label1.Text = "Cantidad de registros importados =" & i
                ' Cells are read by position 0 to 11 (7 is not used), not by header name. Empty
                ' cells get defaults, and Val turns non-numeric text into 0.
                If IsDBNull(Grid1.Rows(i).Cells(0).Value) Then LPROD = "" Else LPROD = Trim(Grid1.Rows(i).Cells(0).Value.ToString)
                If IsDBNull(Grid1.Rows(i).Cells(1).Value) Then LDESCP = "S/D" Else LDESCP = Trim(Grid1.Rows(i).Cells(1).Value.ToString)
                If IsDBNull(Grid1.Rows(i).Cells(2).Value) Then LUMED = "UNI" Else LUMED = Trim(Grid1.Rows(i).Cells(2).Value.ToString)
                If IsDBNull(Grid1.Rows(i).Cells(3).Value) Then lc_coinv = 0 Else lc_coinv = Val(Grid1.Rows(i).Cells(3).Value)
                If IsDBNull(Grid1.Rows(i).Cells(4).Value) Then LCPROD = 0 Else LCPROD = Val(Grid1.Rows(i).Cells(4).Value)
                If IsDBNull(Grid1.Rows(i).Cells(5).Value) Then LTEMP = 0 Else LTEMP = Val(Grid1.Rows(i).Cells(5).Value)
                If IsDBNull(Grid1.Rows(i).Cells(6).Value) Then LSAC = 0 Else LSAC = Val(Grid1.Rows(i).Cells(6).Value)
                If IsDBNull(Grid1.Rows(i).Cells(8).Value) Then LSMIN = 0 Else LSMIN = Val(Grid1.Rows(i).Cells(8).Value)
                If IsDBNull(Grid1.Rows(i).Cells(9).Value) Then LSMAX = "N" Else LSMAX = Trim(Grid1.Rows(i).Cells(9).Value.ToString)
                If IsDBNull(Grid1.Rows(i).Cells(10).Value) Then LTAG = "S" Else LTAG = Trim(Grid1.Rows(i).Cells(10).Value.ToString)
                ' Trim converts even the default 0 to text, so LPRI is always a string, unlike the
                ' Val fields above.
                If IsDBNull(Grid1.Rows(i).Cells(11).Value) Then LPRI = 0 Else LPRI = Trim(Grid1.Rows(i).Cells(11).Value)

                ' An article already under this key selects the update; otherwise a new SIC_ARTIC
                ' row is inserted.
                Using cnn = Conexion(), cmd As New Odbc.OdbcCommand("SELECT CVE_ART FROM SIC_ARTIC WHERE CVE_ART = ?", cnn)
                    ' ODBC binds parameters by position, so the "?" names are ignored and the
                    ' order of AddWithValue calls must match the placeholders.
                    cmd.Parameters.AddWithValue("?", LPROD)
                    Using reader As Odbc.OdbcDataReader = cmd.ExecuteReader
                        Dim dt As New DataTable
                        dt.Load(reader)
                        If dt.Rows.Count > 0 Then
                            ' The date is built into the SQL text from Now; in a .NET custom
                            ' format the / is the culture's date separator, not necessarily a
                            ' slash.
                            Using cmd1 As New Odbc.OdbcCommand("UPDATE SIC_ARTIC SET TEMP_COMP = ?, STK_ACT_COMP = ?, DES_PRO = ? , COM_PRO = ?, ULT_COS = ?, SAL_INI = ?, FEC_ULT_MOV = '" & Format(Now, "yyyy/MM/dd") & "', VAR = ?, FEC_PRX_REC = ?, MAX_DAS_DEV_COM_PRO = ?, COSTO_MAXIMO = ? WHERE CVE_ART = ?", cnn)
                                ' The order maps to TEMP_COMP, STK_ACT_COMP, DES_PRO, COM_PRO,
                                ' ULT_COS, SAL_INI, VAR, FEC_PRX_REC, MAX_DAS_DEV_COM_PRO,
                                ' COSTO_MAXIMO and then the key. DES_ART and UME_ART are not set,
                                ' so LDESCP and LUMED only reach new articles. The / operator
                                ' yields 0.5, so SAL_INI is cell 3 plus 0.5, e.g. 12 becomes 12.5.
                                For Each lo_valor As Object In New Object() {lc_coinv, LCPROD, LPRI, LTEMP, LSAC, (lc_coinv + 5 / 10), LSMIN, LSMAX, LTAG, LPRI, LPROD}
                                    cmd1.Parameters.AddWithValue("?", lo_valor)
                                Next
                                cmd1.ExecuteNonQuery()
                            End Using
                        Else
                            Using cmd2 As New Odbc.OdbcCommand("INSERT INTO SIC_ARTIC (CVE_ART, CVE_ART_ALT, DES_ART, UME_ART, TEMP_COMP, STK_ACT_COMP, DES_PRO, COM_PRO, PROM, ULT_COS, SAL_INI, ENT_TRA, SAL_TRA, ENT_CON, SAL_CON, FEC_ULT_MOV, VAR, FEC_PRX_REC, BLOQ_DAS_DEV_COM, MAX_DAS_DEV_COM_PRO, COSTO_MAXIMO, ESPACIO) VALUES(?, ?, ?, ?, ?, ?, ? , ?, 0, ?, ?, 0,  0,  0,  0 , '" & Format(Now, "yyyy/MM/dd") & "', ?, ?, 0, ?, ?, '.')", cnn)
                                ' There are fourteen values for fourteen placeholders, with the
                                ' key also stored as CVE_ART_ALT. PROM, the transfer and
                                ' consumption columns and BLOQ_DAS_DEV_COM are fixed at 0, and
                                ' ESPACIO is '.'.
                                For Each lo_valor As Object In New Object() {LPROD, LPROD, LDESCP, LUMED, lc_coinv, LCPROD, LPRI, LTEMP, LSAC, (lc_coinv + 5 / 10), LSMIN, LSMAX, LTAG, LPRI}
                                    cmd2.Parameters.AddWithValue("?", lo_valor)
                                Next
                                cmd2.ExecuteNonQuery()
                            End Using
                        End If
                    End Using
                End Using
            Next
            MsgBox("Se actualizaron y agregaron los registros..!,  Facilito ;-)", MsgBoxStyle.Information, "RENRETRO")
            ''''COTEJO DE REGISTROS

            Using cnn = Conexion(), cmd As New Odbc.OdbcCommand("SELECT ATN_NOMBRE_ORGA, ORG, USU, USU_ALM1 FROM SIC_ORGANI", cnn)
                Using reader As Odbc.OdbcDataReader = cmd.ExecuteReader
                    Dim dt As New DataTable
                    dt.Load(reader)
                    ' Writes to the default instance of inv_inicial, refreshing its grid with
                    ' SIC_ORGANI rather than with the articles.
                    My.Forms.inv_inicial.Grid1.DataSource = dt
                End Using
            End Using

            ' The counts cover every article, not only this import: with SAL_INI > 0, and without.
            Using cnn = Conexion(), cmd As New Odbc.OdbcCommand("SELECT Count(SIC_ARTIC.CVE_ART) as REGISTROS, (SELECT Count(CVE_ART) FROM SIC_ARTIC WHERE SAL_INI <= 0) as SIN_EXISTENCIA FROM SIC_ARTIC WHERE SAL_INI > 0", cnn)
                Using reader As Odbc.OdbcDataReader = cmd.ExecuteReader
                    Dim dt As New DataTable
                    dt.Load(reader)
                    ' The aggregate query always returns one row, so Rows(0) exists even when
                    ' SIC_ARTIC is empty.
                    If dt.Rows(0).Item("REGISTROS") > 0 Then
                        My.Forms.inv_inicial.Label5.Text = "Registros en existencia " & Format(dt.Rows(0).Item("REGISTROS"), "#,0")
                        My.Forms.inv_inicial.Label4.Text = "Registros sin existencia " & Format(dt.Rows(0).Item("SIN_EXISTENCIA"), "#,0")
                    Else

                        My.Forms.inv_inicial.Label5.Text = "Hay 0 registros importados"
                        My.Forms.inv_inicial.Label4.Text = "Hay 0 registros importados"

                    End If
                    ' The form closes only after a completed import and count refresh.
                    Me.Close()
                End Using
            End Using
        End If
    End Sub
#End Region
End Class
