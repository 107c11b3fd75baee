' Builds and shows one invoice for a client as a Crystal Reports document. On load, the form fills
' the client list, selects the client given in nota, and reads the series and next folio from the
' first contador row. It closes at once if that numbering has run out. On ok, it reads the
' client's sales, the company row and the client row over one ODBC connection, and turns the first
' sale's total into Spanish words with the recursive Num2Text. It then hands twenty parameter
' pairs, held in form fields, to the viewer on lafactura, advances the folio counter, shows that
' form modally and closes itself.
Imports System.Windows.Forms.DataVisualization
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Public Class facturar
    ''' <summary>
    ''' Collection assigned to the viewer's ParameterFieldInfo once all twenty fields are filled. As
    ''' a form field it keeps its contents between clicks, but ok_Click closes the form after one
    ''' pass.
    ''' </summary>
    Dim lista_parametros As CrystalDecisions.Shared.ParameterFields = New CrystalDecisions.Shared.ParameterFields
    ''' <summary>
    ''' Parameter fields paired by number with the valorDiscreto fields below: parametroN takes
    ''' valorDiscretoN as its only current value.
    ''' </summary>
    Dim parametro1 As CrystalDecisions.Shared.ParameterField = New CrystalDecisions.Shared.ParameterField
    Dim parametro2 As CrystalDecisions.Shared.ParameterField = New CrystalDecisions.Shared.ParameterField
    Dim parametro3 As CrystalDecisions.Shared.ParameterField = New CrystalDecisions.Shared.ParameterField
    Dim parametro4 As CrystalDecisions.Shared.ParameterField = New CrystalDecisions.Shared.ParameterField
    Dim parametro5 As CrystalDecisions.Shared.ParameterField = New CrystalDecisions.Shared.ParameterField
    Dim parametro6 As CrystalDecisions.Shared.ParameterField = New CrystalDecisions.Shared.ParameterField
    Dim parametro7 As CrystalDecisions.Shared.ParameterField = New CrystalDecisions.Shared.ParameterField
    Dim parametro8 As CrystalDecisions.Shared.ParameterField = New CrystalDecisions.Shared.ParameterField
    Dim parametro9 As CrystalDecisions.Shared.ParameterField = New CrystalDecisions.Shared.ParameterField
    Dim parametro10 As CrystalDecisions.Shared.ParameterField = New CrystalDecisions.Shared.ParameterField
    Dim parametro11 As CrystalDecisions.Shared.ParameterField = New CrystalDecisions.Shared.ParameterField
    Dim parametro12 As CrystalDecisions.Shared.ParameterField = New CrystalDecisions.Shared.ParameterField
    Dim parametro13 As CrystalDecisions.Shared.ParameterField = New CrystalDecisions.Shared.ParameterField
    Dim parametro14 As CrystalDecisions.Shared.ParameterField = New CrystalDecisions.Shared.ParameterField
    Dim parametro15 As CrystalDecisions.Shared.ParameterField = New CrystalDecisions.Shared.ParameterField
    Dim parametro16 As CrystalDecisions.Shared.ParameterField = New CrystalDecisions.Shared.ParameterField
    Dim parametro17 As CrystalDecisions.Shared.ParameterField = New CrystalDecisions.Shared.ParameterField
    Dim parametro18 As CrystalDecisions.Shared.ParameterField = New CrystalDecisions.Shared.ParameterField
    Dim parametro19 As CrystalDecisions.Shared.ParameterField = New CrystalDecisions.Shared.ParameterField
    Dim parametro20 As CrystalDecisions.Shared.ParameterField = New CrystalDecisions.Shared.ParameterField
    ''' <summary>
    ''' Values set in ok_Click from the company row, the client row, the sale total and the form's
    ''' text boxes.
    ''' </summary>
    Dim valorDiscreto1 As CrystalDecisions.Shared.ParameterDiscreteValue = New CrystalDecisions.Shared.ParameterDiscreteValue
    Dim valorDiscreto2 As CrystalDecisions.Shared.ParameterDiscreteValue = New CrystalDecisions.Shared.ParameterDiscreteValue
    Dim valorDiscreto3 As CrystalDecisions.Shared.ParameterDiscreteValue = New CrystalDecisions.Shared.ParameterDiscreteValue
    Dim valorDiscreto4 As CrystalDecisions.Shared.ParameterDiscreteValue = New CrystalDecisions.Shared.ParameterDiscreteValue
    Dim valorDiscreto5 As CrystalDecisions.Shared.ParameterDiscreteValue = New CrystalDecisions.Shared.ParameterDiscreteValue
    Dim valorDiscreto6 As CrystalDecisions.Shared.ParameterDiscreteValue = New CrystalDecisions.Shared.ParameterDiscreteValue
    Dim valorDiscreto7 As CrystalDecisions.Shared.ParameterDiscreteValue = New CrystalDecisions.Shared.ParameterDiscreteValue
    Dim valorDiscreto8 As CrystalDecisions.Shared.ParameterDiscreteValue = New CrystalDecisions.Shared.ParameterDiscreteValue
    Dim valorDiscreto9 As CrystalDecisions.Shared.ParameterDiscreteValue = New CrystalDecisions.Shared.ParameterDiscreteValue
    Dim valorDiscreto10 As CrystalDecisions.Shared.ParameterDiscreteValue = New CrystalDecisions.Shared.ParameterDiscreteValue
    Dim valorDiscreto11 As CrystalDecisions.Shared.ParameterDiscreteValue = New CrystalDecisions.Shared.ParameterDiscreteValue
    Dim valorDiscreto12 As CrystalDecisions.Shared.ParameterDiscreteValue = New CrystalDecisions.Shared.ParameterDiscreteValue
    Dim valorDiscreto13 As CrystalDecisions.Shared.ParameterDiscreteValue = New CrystalDecisions.Shared.ParameterDiscreteValue
    Dim valorDiscreto14 As CrystalDecisions.Shared.ParameterDiscreteValue = New CrystalDecisions.Shared.ParameterDiscreteValue
    Dim valorDiscreto15 As CrystalDecisions.Shared.ParameterDiscreteValue = New CrystalDecisions.Shared.ParameterDiscreteValue
    Dim valorDiscreto16 As CrystalDecisions.Shared.ParameterDiscreteValue = New CrystalDecisions.Shared.ParameterDiscreteValue
    Dim valorDiscreto17 As CrystalDecisions.Shared.ParameterDiscreteValue = New CrystalDecisions.Shared.ParameterDiscreteValue
    Dim valorDiscreto18 As CrystalDecisions.Shared.ParameterDiscreteValue = New CrystalDecisions.Shared.ParameterDiscreteValue
    Dim valorDiscreto19 As CrystalDecisions.Shared.ParameterDiscreteValue = New CrystalDecisions.Shared.ParameterDiscreteValue
    Dim valorDiscreto20 As CrystalDecisions.Shared.ParameterDiscreteValue = New CrystalDecisions.Shared.ParameterDiscreteValue
    ''' <summary>
    ''' Points the viewer on lafactura at a new Imprime_factura report rather than the factura.rpt
    ''' template that ok_Click loads from disk.
    ''' </summary>
    Sub LlenarReporte()
        Dim reporte As New Imprime_factura
        lafactura.CrystalReportViewer1.ReportSource = reporte
    End Sub
    ''' <summary>
    ''' Order matters. The rows are read, the report is built, then the counter is advanced (so an
    ''' invoice that fails uses up no folio) and the report shown modally. All queries share one
    ''' connection, and each reader is drained into a DataTable before the next command runs.
    ''' </summary>
    Private Sub ok_Click(sender As System.Object, e As System.EventArgs) Handles ok.Click
        ' Shown for the time the queries and report setup take. The Finally below hides it on
        ' every exit path.
        espera.Visible = True
        Try
            ' The Using disposes the connection on normal end, on Exit Sub and when an exception
            ' escapes.
            Using conn = BaseDatos.conexion()
                ' Val turns nota's text into a number before it is joined into the SQL, so only a
                ' numeric value reaches the query. This single-row table becomes the report's data
                ' source.
                Dim cmdVenta As New Odbc.OdbcCommand("select * from venta where idcliente=" & Val(nota.Text) & " limit 1", conn)
                Dim drVenta As Odbc.OdbcDataReader = cmdVenta.ExecuteReader
                Dim dtVenta As New DataTable
                dtVenta.Load(drVenta)
                ' Same filter without the limit. Only its row count and its first row are used.
                Dim cmdVentas As New Odbc.OdbcCommand("select * from venta where idcliente=" & Val(nota.Text), conn)
                Dim drVentas As Odbc.OdbcDataReader = cmdVentas.ExecuteReader
                Dim dtVentas As New DataTable
                dtVentas.Load(drVentas)
                ' A client with no sale has nothing to bill: the form stays open and no folio is taken.
                If dtVentas.Rows.Count = 0 Then
                    MessageBox.Show("El cliente no tiene ventas que facturar", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' Exit Sub inside the Try still runs the Finally, so the wait sign is hidden
                    ' and the counter is left untouched.
                    Exit Sub
                End If
                ' Kept as Object so late binding handles the arithmetic and formatting below
                ' whatever numeric type the column has.
                Dim total As Object = dtVentas.Rows(0).Item("total")
                Dim subtot As String = Format(dtVentas.Rows(0).Item("total"), "$#,##0.00")
                Dim sust As String = Format(dtVentas.Rows(0).Item("total") - dtVentas.Rows(0).Item("total"), "$#,##0.00")
                ' Pads the total to at least eight integer digits with two decimals. For example,
                ' 1234.5 becomes "00001234.50", length 11.
                Dim cdt As Integer = Len(Format(CDbl(total), "00000000.00"))
                ' Takes everything from three places before the end, that is the point and two
                ' decimals. For 1234.5, Mid from position 9 gives ".50".
                Dim cdecimales1 As String = Mid(Format(CDbl(total), "00000000.00"), cdt - 2)
                ' Continuing the example: 1234.5 - ".50" is 1234, and Mid(".50", 2) is "50". The
                ' result reads "mil doscientos treinta y cuatro pesos 50/100 M.N.".
                Dim ct As String = Num2Text(total - cdecimales1) + " pesos " + Mid(cdecimales1, Len(cdecimales1) - 1) + "/100 M.N."
                ' Only the first company row is read below, for name, street, colonia and
                ' telephone.
                Dim cmdEmpresa As New Odbc.OdbcCommand("select * from datos_de_emp ", conn)
                Dim drEmpresa As Odbc.OdbcDataReader = cmdEmpresa.ExecuteReader
                Dim dtEmpresa As New DataTable
                dtEmpresa.Load(drEmpresa)
                ' Unlike the sales queries, this one binds the client key through a positional
                ' ODBC placeholder, filled from the combo's text.
                Dim cmdCliente As New Odbc.OdbcCommand("select * from dat_cliente where pk_id_cliente=?", conn)
                cmdCliente.Parameters.AddWithValue("?", Trim(elCliente.Text))
                Dim drCliente As Odbc.OdbcDataReader = cmdCliente.ExecuteReader
                Dim dtCliente As New DataTable
                ' If no client row matches, Rows(0) below throws; the Finally hides the wait sign
                ' and the counter update is never reached.
                dtCliente.Load(drCliente)



                Dim cr As New CrystalDecisions.CrystalReports.Engine.ReportDocument
                ' The template path is relative to the program's folder. SetDataSource then binds
                ' it to the single sale row.
                cr.Load(Application.StartupPath & "/template/factura.rpt")
                cr.SetDataSource(dtVenta)
                ' The viewer is reduced to viewing and printing. Refresh is hidden because the
                ' data and parameters are supplied only here.
                lafactura.CrystalReportViewer1.ShowRefreshButton = False
                lafactura.CrystalReportViewer1.ShowCloseButton = False
                lafactura.CrystalReportViewer1.ShowGroupTreeButton = False
                lafactura.CrystalReportViewer1.ReportSource = cr
                ' Each pair gives a report parameter name and its value. Parameters 1 to 3 and 17
                ' come from the company row, 4 and 14 from the sale total, and 5 and 6 from the
                ' pago and elCliente text. Parameters 7 and 8 come from the client row, and 11 and
                ' 12 from the series and folio shown on the form.
                parametro1.ParameterFieldName = "nombre_com"
                valorDiscreto1.Value = Trim(dtEmpresa.Rows(0).Item("nombre_com"))
                parametro2.ParameterFieldName = "calle"
                valorDiscreto2.Value = Trim(dtEmpresa.Rows(0).Item("calle"))
                parametro3.ParameterFieldName = "colonia"
                valorDiscreto3.Value = Trim(dtEmpresa.Rows(0).Item("colonia"))
                parametro4.ParameterFieldName = "importe"
                valorDiscreto4.Value = total
                parametro5.ParameterFieldName = "localidad"
                valorDiscreto5.Value = Trim(pago.Text)
                parametro6.ParameterFieldName = "municipio"
                valorDiscreto6.Value = Trim(elCliente.Text)
                parametro7.ParameterFieldName = "estado"
                valorDiscreto7.Value = Trim(dtCliente.Rows(0).Item("colonia"))
                parametro8.ParameterFieldName = "telefono"
                valorDiscreto8.Value = Trim(dtCliente.Rows(0).Item("telefono"))
                parametro9.ParameterFieldName = ""
                valorDiscreto9.Value = ""
                parametro10.ParameterFieldName = ""
                valorDiscreto10.Value = ""
                parametro11.ParameterFieldName = "serie"
                valorDiscreto11.Value = Trim(serie.Text)
                parametro12.ParameterFieldName = "folio"
                valorDiscreto12.Value = Trim(folio.Text)
                parametro13.ParameterFieldName = ""
                ' The amount in words built above, for example "mil doscientos treinta y cuatro
                ' pesos 50/100 M.N.".
                valorDiscreto13.Value = Trim(ct)
                parametro14.ParameterFieldName = ""
                valorDiscreto14.Value = Trim(total.ToString())
                parametro15.ParameterFieldName = ""
                valorDiscreto15.Value = Trim(subtot)
                parametro16.ParameterFieldName = ""
                valorDiscreto16.Value = Trim(sust)
                parametro17.ParameterFieldName = ""
                valorDiscreto17.Value = Trim(dtEmpresa.Rows(0).Item("telefono"))
                parametro18.ParameterFieldName = ""
                valorDiscreto18.Value = ""
                parametro19.ParameterFieldName = ""
                valorDiscreto19.Value = ""
                parametro20.ParameterFieldName = ""
                valorDiscreto20.Value = ""
                ' Each field must hold its value before the fields are added to the collection the
                ' viewer reads.
                parametro1.CurrentValues.Add(valorDiscreto1)
                parametro2.CurrentValues.Add(valorDiscreto2)
                parametro3.CurrentValues.Add(valorDiscreto3)
                parametro4.CurrentValues.Add(valorDiscreto4)
                parametro5.CurrentValues.Add(valorDiscreto5)
                parametro6.CurrentValues.Add(valorDiscreto6)
                parametro7.CurrentValues.Add(valorDiscreto7)
                parametro8.CurrentValues.Add(valorDiscreto8)
                parametro9.CurrentValues.Add(valorDiscreto9)
                parametro10.CurrentValues.Add(valorDiscreto10)
                parametro11.CurrentValues.Add(valorDiscreto11)
                parametro12.CurrentValues.Add(valorDiscreto12)
                parametro13.CurrentValues.Add(valorDiscreto13)
                parametro14.CurrentValues.Add(valorDiscreto14)
                parametro15.CurrentValues.Add(valorDiscreto15)
                parametro16.CurrentValues.Add(valorDiscreto16)
                parametro17.CurrentValues.Add(valorDiscreto17)
                parametro18.CurrentValues.Add(valorDiscreto18)
                parametro19.CurrentValues.Add(valorDiscreto19)
                parametro20.CurrentValues.Add(valorDiscreto20)
                lista_parametros.Add((parametro1))
                lista_parametros.Add((parametro2))
                lista_parametros.Add((parametro3))
                lista_parametros.Add((parametro4))
                lista_parametros.Add((parametro5))
                lista_parametros.Add((parametro6))
                lista_parametros.Add((parametro7))
                lista_parametros.Add((parametro8))
                lista_parametros.Add((parametro9))
                lista_parametros.Add((parametro10))
                lista_parametros.Add((parametro11))
                lista_parametros.Add((parametro12))
                lista_parametros.Add((parametro13))
                lista_parametros.Add((parametro14))
                lista_parametros.Add((parametro15))
                lista_parametros.Add((parametro16))
                lista_parametros.Add((parametro17))
                lista_parametros.Add((parametro18))
                lista_parametros.Add((parametro19))
                lista_parametros.Add((parametro20))
                ' Assigned after the report source, so the viewer has the template and its
                ' parameter values before lafactura is shown.
                lafactura.CrystalReportViewer1.ParameterFieldInfo = lista_parametros
                ' Advances the folio the invoice takes (numero_facturabox, shown in folio) by one.
                ' Val reads only the leading digits of the text, so a blank folio gives 0 and the
                ' counter becomes 1.
                Dim micom As New Odbc.OdbcCommand("update contador set numero_facturabox=" & Val(folio.Text) + 1, conn)
                micom.ExecuteNonQuery()
            End Using
        Finally
            ' The wait sign goes once the invoice is built, or its building has failed.
            espera.Visible = False
        End Try
        ' Modal. The dialog result is not used. One invoice per opening: the folio shown is used.
        lafactura.ShowDialog()
        ' Runs only after lafactura's dialog closes. An exception from the Try skips both lines,
        ' since the Finally does not catch it.
        Me.Close()
    End Sub


    Private Sub facturar_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Using conn = BaseDatos.conexion()
            ' Every client row goes to the combo, keyed by pk_id_cliente.
            Dim com As New Odbc.OdbcCommand("select * from dat_cliente", conn)
            Dim dtr2 As Odbc.OdbcDataReader = com.ExecuteReader
            Dim dt2 As New DataTable
            dt2.Load(dtr2)
            elCliente.DataSource = dt2
            elCliente.ValueMember = "pk_id_cliente"
            ' The client the invoice is for (nota, set by the clients page) is the one chosen.
            elCliente.SelectedValue = CInt(Val(nota.Text))
            ' The counter table is expected to hold at least one row; if it is empty, Rows(0)
            ' throws.
            Dim com3 As New Odbc.OdbcCommand("select * from contador limit 1", conn)
            Dim dtr3 As Odbc.OdbcDataReader = com3.ExecuteReader
            Dim dt3 As New DataTable
            dt3.Load(dtr3)
            ' numero_factura is the end of the numbering and numero_facturabox the next folio.
            ' With an end of 500, folio 499 is still allowed and ok_Click then writes 500, so the
            ' next opening shows the message and closes.
            If dt3.Rows(0).Item("numero_factura") <= dt3.Rows(0).Item("numero_facturabox") Then
                MessageBox.Show("Se termino la numeración actualize en el menu -> configuración -> contador", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            End If
            ' Close inside Load does not stop this handler, so series and folio are still filled.
            serie.Text = Trim(dt3.Rows(0).Item("serie"))
            ' The folio shown comes from numero_facturabox, which ok_Click advances; numero_factura
            ' is where the numbering ends.
            folio.Text = Trim(dt3.Rows(0).Item("numero_facturabox"))
        End Using
    End Sub
    ''' <summary>
    ''' Spells a non-negative whole number in Spanish words; ok_Click passes only the integer part
    ''' of the total. Case order matters: exact values are tested before the ranges that contain
    ''' them, so each Is &lt; bound only sees the numbers that fell through. Larger values recurse
    ''' on quotient and remainder.
    ''' </summary>
    Function Num2Text(ByVal value As Double) As String
        Select Case value
            Case 0 : Num2Text = "cero"
            Case 1 : Num2Text = "un"
            Case 2 : Num2Text = "dos"
            Case 3 : Num2Text = "tres"
            Case 4 : Num2Text = "cuatro"
            Case 5 : Num2Text = "cinco"
            Case 6 : Num2Text = "seis"
            Case 7 : Num2Text = "siete"
            Case 8 : Num2Text = "ocho"
            Case 9 : Num2Text = "nueve"
            Case 10 : Num2Text = "diez"
            Case 11 : Num2Text = "once"
            Case 12 : Num2Text = "doce"
            Case 13 : Num2Text = "trece"
            Case 14 : Num2Text = "catorce"
            Case 15 : Num2Text = "quince"
            ' 16 to 19: for example 17 gives "dieci" & "siete", that is "diecisiete".
            Case Is < 20 : Num2Text = "dieci" & Num2Text(value - 10)
            Case 20 : Num2Text = "veinte"
            ' 21 to 29: for example 23 gives "veintitres", and 21 gives "veintiun".
            Case Is < 30 : Num2Text = "veinti" & Num2Text(value - 20)
            Case 30 : Num2Text = "treinta"
            Case 40 : Num2Text = "cuarenta"
            Case 50 : Num2Text = "cincuenta"
            Case 60 : Num2Text = "sesenta"
            Case 70 : Num2Text = "setenta"
            Case 80 : Num2Text = "ochenta"
            Case 90 : Num2Text = "noventa"
            ' Tens other than the exact multiples: 45 gives Num2Text(40) & " y " & Num2Text(5),
            ' that is "cuarenta y cinco".
            Case Is < 100 : Num2Text = Num2Text(Int(value \ 10) * 10) & " y " & Num2Text(value Mod 10)
            Case 100 : Num2Text = "cien"
            Case Is < 200 : Num2Text = "ciento " & Num2Text(value - 100)
            ' 200 gives "dos" & "cientos", that is "doscientos". The same pattern gives 300, 400,
            ' 600 and 800, while 500, 700 and 900 have their own words.
            Case 200, 300, 400, 600, 800 : Num2Text = Num2Text(Int(value \ 100)) & "cientos"
            Case 500 : Num2Text = "quinientos"
            Case 700 : Num2Text = "setecientos"
            Case 900 : Num2Text = "novecientos"
            ' 234 gives Num2Text(200) & " " & Num2Text(34), that is "doscientos treinta y cuatro".
            Case Is < 1000 : Num2Text = Num2Text(Int(value \ 100) * 100) & " " & Num2Text(value Mod 100)
            Case 1000 : Num2Text = "mil"
            ' 1001 to 1999 use plain "mil" with no unit word, so 1500 gives "mil quinientos".
            Case Is < 2000 : Num2Text = "mil " & Num2Text(value Mod 1000)
            Case Is < 1000000
                ' 25000 gives "veinticinco mil". A nonzero remainder is appended after a space, so
                ' 25300 gives "veinticinco mil trescientos".
                Num2Text = Num2Text(Int(value \ 1000)) & " mil"
                If value Mod 1000 Then Num2Text = Num2Text & " " & Num2Text(value Mod 1000)
            Case 1000000 : Num2Text = "un millón"
            ' 1,500,000 gives "un millón " & Num2Text(500000), that is "un millón quinientos mil".
            Case Is < 2000000 : Num2Text = "un millón " & Num2Text(value Mod 1000000)
            Case Is < 1000000000000.0#
                ' From two million upward the millions are counted by Num2Text itself, so
                ' 3,000,000 gives "tres millones ". Any remainder below a million is appended
                ' after a further space.
                Num2Text = Num2Text(Int(value / 1000000)) & " millones "
                If (value - Int(value / 1000000) * 1000000) Then Num2Text = Num2Text & " " & Num2Text(value - Int(value / 1000000) * 1000000)
            Case 1000000000000.0#
                ' Billón here is a million millions, 10^12, matching the bound tested above.
                Num2Text = "un billón"
            Case Is < 2000000000000.0#
                Num2Text = "un billón " & Num2Text(value - Int(value / 1000000000000.0#) * 1000000000000.0#)
            Case Else
                ' Counts of a million millions are spelled recursively, and any remainder below
                ' 10^12 is appended after a space.
                Num2Text = Num2Text(Int(value / 1000000000000.0#)) & " billones"
                If (value - Int(value / 1000000000000.0#) * 1000000000000.0#) Then Num2Text = Num2Text & " " & Num2Text(value - Int(value / 1000000000000.0#) * 1000000000000.0#)
        End Select
    End Function

End Class
