''' <summary>
''' A dialog that adds a one-off product line to the production open in the registro_produccion
''' form. On load it copies that form's decimal places and currency symbol and presets quantity 1,
''' price 0 and a default name. Accepting inserts a row into produccionproductos tagged with the
''' production id and own.cdd. It then reloads that production's lines into the parent grid,
''' refreshes the parent's total and quantity summary, and closes. Cancelling saves nothing and
''' returns focus to the parent's product name box.
''' </summary>
Public Class producto_temporal
    Private Sub cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancelar.Click
        registro_produccion.nombre_producto.Focus()
        Me.Close()
    End Sub

    Private Sub ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click
        ' A zero price writes nothing; a message is shown and focus returns to the price box.
        If precio.Value > 0 Then
            Using cn As Odbc.OdbcConnection = BaseDatos.conexion()
                ' Rnd returns a value in [0, 1), so x falls between 0 and 999999 and the "000000"
                ' format always yields six digits.
                Randomize()
                Dim x As Integer = CInt(Int(Rnd() * 1000000))
                Dim s As String = x.ToString("000000")
                ' Builds an id from "50" plus six random digits, e.g. 37512 gives "50037512".
                Dim idp As String = "50" & s

                ' The line amount is quantity times price, e.g. 3 × 12.50 = 37.50, and it is
                ' stored as both importe and total.
                Dim t As Decimal = cantidad.Value * precio.Value
                ' ODBC placeholders are positional, so the parameter names are ignored and the
                ' AddWithValue calls must follow the column order; vigencia is fixed to '1' in the
                ' SQL.
                Dim ca As New Odbc.OdbcCommand("INSERT INTO produccionproductos (idproducto,producto,cantidad,unitario,importe,idproduccion,vigencia,total,adcddx) VALUES (?,?,?,?,?,?,'1',?,?)", cn)
                ca.Parameters.AddWithValue("@idproducto", idp)
                ca.Parameters.AddWithValue("@producto", nombre.Text)
                ca.Parameters.AddWithValue("@cantidad", Val(cantidad.Value))
                ca.Parameters.AddWithValue("@unitario", Val(precio.Value))
                ca.Parameters.AddWithValue("@importe", Val(t))
                ca.Parameters.AddWithValue("@idproduccion", registro_produccion.ideespecif.Text)
                ca.Parameters.AddWithValue("@total", Val(t))
                ca.Parameters.AddWithValue("@adcddx", own.cdd)
                ca.ExecuteNonQuery

                ' Reads back every line of this production for own.cdd, including the new one, and
                ' binds them to the parent grid.
                Dim d As New Odbc.OdbcCommand("SELECT * FROM produccionproductos WHERE idproduccion=? AND adcddx=? ", cn)
                d.Parameters.AddWithValue("@idproduccion", registro_produccion.ideespecif.Text)
                d.Parameters.AddWithValue("@adcddx", own.cdd)
                Dim r As Odbc.OdbcDataReader = d.ExecuteReader
                Dim dt As New DataTable
                dt.Load(r)
                registro_produccion.gridprods.DataSource = dt

                ' The same query runs again because the first reader's rows are now owned by the
                ' grid's table.
                Dim a As New Odbc.OdbcCommand("SELECT * FROM produccionproductos WHERE idproduccion=? AND adcddx=? ", cn)
                a.Parameters.AddWithValue("@idproduccion", registro_produccion.ideespecif.Text)
                a.Parameters.AddWithValue("@adcddx", own.cdd)
                Dim rr As Odbc.OdbcDataReader = a.ExecuteReader
                Dim da As New DataTable
                da.Load(rr)
                ' Totals are the sums over the production's lines.
                registro_produccion.total.Text = Format(da.Compute("SUM(importe)", ""), Trim(registro_produccion.simbo.Text) + " " & ModGlobal.Formato)
                registro_produccion.desglose.Text = "Cantidad :" + Format(da.Compute("SUM(cantidad)", ""), Trim(registro_produccion.simbo.Text) + " " & ModGlobal.Formato)
                ' Rows(0) exists because the row inserted above matches this filter.
                cantidad.Text = Format(da.Rows(0)(2), ModGlobal.Formato)
                registro_produccion.nombre_producto.Text = ""
                registro_produccion.nombre_producto.Focus()
                Me.Close()
            End Using
        Else
            MessageBox.Show("El precio del producto no puede ser Cero", "Atencion", MessageBoxButtons.OK, MessageBoxIcon.Information)
            precio.Focus()
        End If
    End Sub

    Private Sub cantidad_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cantidad.GotFocus
        ' Selecting the contents on focus lets typing replace the value.
        cantidad.Select(0, 20)
    End Sub

    Private Sub precio_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles precio.GotFocus
        precio.Select(0, 20)
    End Sub

    Private Sub nombre_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nombre.GotFocus
        nombre.Select(0, 50)
    End Sub

    Private Sub producto_temporal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Both boxes round to the parent's decimal precision in diva.
        cantidad.DecimalPlaces = registro_produccion.diva.Value
        precio.DecimalPlaces = registro_produccion.diva.Value
        cantidad.Value = 1
        precio.Value = 0
        nombre.Text = "ENTREGA A DOMICILIO"
        simbo.Text = Trim(registro_produccion.simbo.Text)

    End Sub
End Class
