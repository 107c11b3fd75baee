' Imports client records from one sheet of a chosen .xls file into the SER_CLI table over ODBC.
' Button1_Click first uses Excel automation only to fill the hoja combo with sheet names. It then
' reads the first sheet into Grid1 and walks the grid rows, updating each client whose code
' already exists and inserting the rest. Afterwards it reloads SER_CLI into the ap_entrada form,
' writes a client count there and closes this form. The Load handler only gives Grid1 its initial
' columns, which the imported sheet replaces.
Imports Microsoft.Office.Interop
Imports system.Data.OleDb
Imports System.Data.Odbc

Public Class clie_importar
    ''' <summary>
    ''' Holds the chosen file path, or Nothing when the dialog is cancelled; both the Excel open and
    ''' the sheet read use it.
    ''' </summary>
    Dim ruta As Object

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim libro As Excel.Workbook
        Dim excelApp As Excel.Application
        With OpenFD
            .Title = "importador de clientes"
            'solo filtra archivos .xls
            .Filter = "archivos de libros 97-2008 (*.xls)|*.xls"
            .Multiselect = False 'no multi-seleccion
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                ruta = .FileName ' Si se eligió algún archivo, asignar la ruta a la variable ruta
                ' Excel is used only to list the sheet names. It is closed before the sheet is
                ' read below from the same file.
                excelApp = New Excel.Application
                Try
                    libro = excelApp.Workbooks.Open(ruta) 'abro el libro de excel
                    Dim wo As Excel.Worksheet
                    hoja.Items.Clear() 'solo las hojas de este libro
                    For Each wo In libro.Worksheets 'carga de hojas al combo
                        hoja.Items.Add(wo.Name)
                    Next
                    ' Items(0) is the workbook's first sheet, and the read below runs straight
                    ' after with hoja.Text, so the import reads the first sheet.
                    hoja.Text = hoja.Items(0)
                    libro.Close() 'cierro el libro
                    libro = Nothing
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "error al cargar hoja") 'el libro no se pudo abrir
                    ' Exit Sub still runs the Finally block, so Excel is quit even when the
                    ' workbook cannot be opened.
                    Exit Sub
                Finally
                    excelApp.Quit() 'cierro la aplicacion
                    excelApp = Nothing
                End Try
            Else
                ruta = Nothing
                Exit Sub
            End If
        End With

        ' Any failure reading the sheet ends up here, before anything is written to the database.
        Try
            Dim dsHojas As New DataSet 'dataset que almacena hojas y deptos de excel

            dsHojas.Tables.Add(Excel.Workbook.ReadSheet(ruta, hoja.Text)) ' carga todos los datos de la hoja en dsHojas
            Grid1.DataSource = dsHojas.Tables(0)
            Label1.Text = "Clientes a importar:" & FormatNumber(Grid1.RowCount) 'total clientes del excel

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "error al cargar hoja") 'si hay un error muestro el mensaje 
            hoja.Text = ""
            Exit Sub
        End Try

        If Grid1.Rows.Count > 0 Then
            'grilla principal
            barra.Visible = True
            ' Progress is set before the row is written, so with 4 rows barra shows 0, 25, 50, 75
            ' and never reaches 100 inside the loop; the label shows the same value unrounded, for
            ' example 33.333... for row 1 of 3.
            For i = 0 To Grid1.Rows.Count - 1
                Dim clientes As Double = Grid1.Rows.Count
                barra.Value = 100 * i / clientes
                Label1.Text = "Completado al: " & (100 * i) / clientes
                Dim codigo As String = Trim(Grid1.Rows(i).Cells(0).Value.ToString)
                Dim nombres As String = Trim(Grid1.Rows(i).Cells(1).Value.ToString)
                Dim direccion As String = Trim(Grid1.Rows(i).Cells(2).Value.ToString)
                Dim telefono As String = Trim(Grid1.Rows(i).Cells(3).Value.ToString)
                ' Val reads only a leading number, so "12abc" gives 12 and text with no leading
                ' digits gives 0 rather than an error.
                Dim descuento As Double = Val(Grid1.Rows(i).Cells(4).Value.ToString)
                Dim saldo As Double = Val(Grid1.Rows(i).Cells(5).Value.ToString)
                Dim stock As Double = Val(Grid1.Rows(i).Cells(6).Value.ToString)

                'creo nueva conexion
                Using conECEXCEL As OdbcConnection = BaseDatos.conexion()

                    ' The existing row is loaded only to count matches: any match leads to the
                    ' update, none to the insert.
                    Dim cmLista As New OdbcCommand("SELECT * FROM SER_CLI WHERE codigo_cli=?", conECEXCEL)
                    ' The lookup, the update and the insert below all use the code as read from
                    ' the sheet.
                    cmLista.Parameters.AddWithValue("@codigo", codigo)
                    Dim drLista As OdbcDataReader = cmLista.ExecuteReader
                    Dim dtLista As New DataTable
                    dtLista.Load(drLista)

                    If dtLista.Rows.Count > 0 Then
                        ' ODBC binds the ? placeholders by position, not by the @ names, so the
                        ' parameters must be added in placeholder order; the code goes last
                        ' because the WHERE clause comes last.
                        Dim cmdetalle As New OdbcCommand("UPDATE SER_CLI SET" & _
                                                     " nombres=?" & _
                                                     ",direccion=?" & _
                                                     ",telefono=?" & _
                                                     ",descuento=?" & _
                                                     ",saldo=?" & _
                                                     ",stock=?" & _
                                                     " WHERE codigo_cli =?", conECEXCEL) 'actualizo
                        cmdetalle.Parameters.AddWithValue("@nombres", nombres)
                        cmdetalle.Parameters.AddWithValue("@direccion", direccion)
                        cmdetalle.Parameters.AddWithValue("@telefono", telefono)
                        cmdetalle.Parameters.AddWithValue("@descuento", descuento)
                        cmdetalle.Parameters.AddWithValue("@saldo", saldo)
                        cmdetalle.Parameters.AddWithValue("@stock", stock)
                        cmdetalle.Parameters.AddWithValue("@codigo", codigo)
                        cmdetalle.ExecuteNonQuery()

                    Else
                        ' Binding is positional here too: the seven placeholders take the seven
                        ' values in the order of the column list.
                        Dim cmInsert As New OdbcCommand("INSERT INTO SER_CLI (`codigo_cli`, `nombres`, `direccion`, `telefono`, `descuento`, `saldo`, `stock`)" & _
                                                        "values(?,?,?,?,?,?,?)", conECEXCEL)
                        cmInsert.Parameters.AddWithValue("@codigo", codigo)
                        cmInsert.Parameters.AddWithValue("@nombres", nombres)
                        cmInsert.Parameters.AddWithValue("@direccion", direccion)
                        cmInsert.Parameters.AddWithValue("@telefono", telefono)
                        cmInsert.Parameters.AddWithValue("@descuento", descuento)
                        cmInsert.Parameters.AddWithValue("@saldo", saldo)
                        cmInsert.Parameters.AddWithValue("@stock", stock)
                        cmInsert.ExecuteNonQuery()

                    End If
                End Using
            Next i
            MsgBox("Los cientes han sido actualizados exitosamente!", MsgBoxStyle.Information, "exitoso")

            'LLENO LA GRILLA
            'creo una nueva conexion
            Using CONCARGA As OdbcConnection = BaseDatos.conexion()
                ' Loads every SER_CLI row, not just the imported ones, and hands them to
                ' ap_entrada's binding source.
                Dim cmLista As New OdbcCommand("SELECT * FROM SER_CLI", CONCARGA)
                Dim drLista As OdbcDataReader = cmLista.ExecuteReader
                Dim dtLista As New DataTable
                dtLista.Load(drLista)
                My.Forms.ap_entrada.ClientesBindingSource1.DataSource = dtLista

                'Totales
                Dim coTOTALES As New OdbcCommand("Select Count(stock) as total_clientes from SER_CLI", CONCARGA)
                Dim drtotales As OdbcDataReader = coTOTALES.ExecuteReader
                Dim tbtotales As New DataTable
                tbtotales.Load(drtotales)
                If tbtotales.Rows(0)("total_clientes") > 0 Then
                    My.Forms.ap_entrada.TextBox12.Text = "Total de clientes importados:" & Format(tbtotales.Rows(0)("total_clientes"), "0.00")
                Else
                    My.Forms.ap_entrada.TextBox12.Text = "Total de clientes importados: $ 0.00"
                End If
                ' The form closes inside the Using block, and the connection is still disposed as
                ' the block exits.
                Me.Close()
            End Using

        End If
    End Sub

    Private Sub clie_importar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The query selects constant strings under column aliases, so every SER_CLI row gives the
        ' same row of header-like text. The aliases become Grid1's columns until Button1_Click
        ' binds the sheet's table. An empty SER_CLI gives those columns with no rows.
        Using conk As OdbcConnection = BaseDatos.conexion()
            'cargo grilla 
            Dim cmColumnas As New OdbcCommand("select '-id' AS 'id', 'codigo' AS 'codigo', 'nombres' AS 'Nombres y Apellidos', 'direccion' AS 'direccion', 'telefono' AS 'telefono', '?' AS 'descuento', '$' AS 'Saldo', '#' AS 'stock' FROM SER_CLI", conk)
            Dim drColumnas As OdbcDataReader = cmColumnas.ExecuteReader
            Dim tbColumnas As New DataTable
            tbColumnas.Load(drColumnas)
            Grid1.DataSource = tbColumnas
        End Using
    End Sub

End Class
