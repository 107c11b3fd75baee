Imports System.Data.Odbc

''' <summary>
''' Form that adds a cashier. On OK it inserts the typed fields into cajeros, then reloads the whole
''' table sorted by name. That one DataTable is bound to the cashier grids of Principal and
''' bienvenido before the form closes. An empty apodo blocks the insert and returns focus to that
''' box.
''' </summary>
Public Class cajero_agregar

    Private Sub cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancelar.Click
        Me.Close()
    End Sub

    Private Sub ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click
        ' Only apodo is required, so the other fields may be stored as empty strings.
        If (apodo.Text.Length > 0) Then
            Using conn As OdbcConnection = BaseDatos.conexion()
                Dim cmd As OdbcCommand
                Dim sql As OdbcCommand
                Dim reader As OdbcDataReader
                Dim myDatatable As DataTable

                'insertamos el nuevo registro
                sql = New OdbcCommand("insert into cajeros(nombre,domicilio,apodo,clave,telefono) values (?,?,?,?,?)", conn)
                ' ODBC binds the ? markers by position, so these calls must keep the order of the
                ' column list; the @ names are not matched.
                sql.Parameters.AddWithValue("@nombre", nombre.Text)
                sql.Parameters.AddWithValue("@domicilio", domicilio.Text)
                sql.Parameters.AddWithValue("@apodo", apodo.Text)
                sql.Parameters.AddWithValue("@clave", clave.Text)
                sql.Parameters.AddWithValue("@telefono", telefono.Text)
                sql.ExecuteNonQuery()

                'recuperamos la lista de cajeros activos
                cmd = New OdbcCommand("select codigo,nombre,domicilio,apodo,telefono,clave from cajeros order by nombre asc", conn)
                reader = cmd.ExecuteReader()

                myDatatable = New DataTable
                ' Load reads every row of the reader into the table while the connection is still
                ' open.
                myDatatable.Load(reader)

                ' Both grids share the same DataTable instance.
                Principal.cajeroGrid.DataSource = myDatatable
                bienvenido.cajeroGrid.DataSource = myDatatable
            End Using
            Me.Close()
        Else
            MessageBox.Show("Al menos coloque un apodo", "Agregar", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            apodo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Clears the fields so each load of the form starts empty.
    ''' </summary>
    Private Sub cajero_agregar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        nombre.Text = ""
        domicilio.Text = ""
        apodo.Text = ""
        clave.Text = ""
        telefono.Text = ""
    End Sub
End Class
