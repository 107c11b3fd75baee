''' <summary>
''' A form for viewing and editing the single folio-range record, the tbl_folios1 row with idfolio1
''' = 1. On load it copies that row's fields into the text boxes. OK checks the entries in a fixed
''' order, writes every field back to the same row with the date from fecha, confirms, and closes.
''' Cancel closes without writing.
''' </summary>
Public Class folios

    Private Sub cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancelar.Click
        Me.Close()
    End Sub

    Private Sub folios_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Using conda As Odbc.OdbcConnection = BaseDatos.conexion()

            Dim consulta As New Odbc.OdbcCommand("Select * from tbl_folios1 where idfolio1 = 1", conda)
            Dim reader As Odbc.OdbcDataReader = consulta.ExecuteReader
            Dim tabla As New DataTable
            tabla.Load(reader)

            ' Rows(0) requires the idfolio1 = 1 row to exist; an empty result throws here.
            sicofi.Text = Trim(tabla.Rows(0)("sicofi"))
            inicio.Text = Trim(tabla.Rows(0)("inicio"))
            ' The "fin" box maps to the rengo column, both here and in the update.
            fin.Text = Trim(tabla.Rows(0)("rengo"))
            actual.Text = Trim(tabla.Rows(0)("actual"))
            serie.Text = Trim(tabla.Rows(0)("serie"))

        End Using

    End Sub

    Private Sub ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click
        If sicofi.Text.Length > 0 Then
            If Val(inicio.Text) > 0 Then
                ' This checks text length, not value: "9" is rejected and "10" passes.
                If fin.Text.Length > 1 Then
                    If Val(actual.Text) > 0 Then
                        ' Val reads leading digits and gives 0 for non-numeric text. The current
                        ' folio must be strictly below fin: actual 500 with fin 500 is rejected,
                        ' and 499 passes.
                        If Val(actual.Text) < Val(fin.Text) Then
                            ' CDate throws if fecha does not hold a parseable date.
                            Dim fech As Date = CDate(fecha.Text)
                            Dim fecha1 As String = fech.ToString("yyyy-MM-dd")

                            Using conda As Odbc.OdbcConnection = BaseDatos.conexion()

                                ' ODBC binds "?" placeholders by position, so the parameters below
                                ' must be added in this exact column order. Their names are
                                ' ignored.
                                Dim consulta As New Odbc.OdbcCommand("update tbl_folios1 set sicofi = ?, fecha = ?, serie = ?, inicio = ?, rengo = ?, actual = ? where idfolio1 = 1", conda)
                                consulta.Parameters.AddWithValue("@sicofi", Trim(sicofi.Text))
                                consulta.Parameters.AddWithValue("@fecha", fecha1)
                                consulta.Parameters.AddWithValue("@serie", Trim(serie.Text))
                                ' Passing the text through Val normalizes it, so "0042" is stored
                                ' as "42".
                                consulta.Parameters.AddWithValue("@inicio", CStr(Val(inicio.Text)))
                                consulta.Parameters.AddWithValue("@rengo", CStr(Val(fin.Text)))
                                consulta.Parameters.AddWithValue("@actual", CStr(Val(actual.Text)))
                                consulta.ExecuteReader()

                            End Using

                            MessageBox.Show("Serie de folios del programa 1 actualizado exitosamente", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Me.Close()

                        Else

                            MessageBox.Show("Folio incorrecto ingrese un folio menor que el renglon fin", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)

                        End If

                    Else

                        MessageBox.Show("Folio incorrecto ingrese un numero por favor", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    End If

                Else

                    MessageBox.Show("Renglon de fin invalido, por favor ingrese un rango mayor a un solo folio", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)

                End If
            Else
                MessageBox.Show("Serie incorrecta por favor ingrese un numero mayor que 0", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            MessageBox.Show("Numero SICOFI invalido por favor ingrese un numero mayor que 0", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)


        End If
    End Sub
End Class
