Imports System.Data.Odbc
''' <summary>
''' Dialog shown over frmTicketAbono, using its default instance to write back labels, the cliente
''' grid and focus on abono.
''' </summary>
Public Class ticket_pendiente

    Private Sub cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancelar.Click
        Me.Close()
        frmTicketAbono.abono.Focus()
    End Sub

    Private Sub ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click
        ' The connection is disposed when the Using block ends, before the dialog closes.
        Using conexion As OdbcConnection = BaseDatos.conexion()
            'CONTINUAR ABONO
            Dim comando As New OdbcCommand( _
          "update ticket SET pago='1',clave=?,fecha_Ultimo_abono=? where num_ticket=?", conexion)
            ' The text typed in nombre is stored as the ticket's clave.
            comando.Parameters.AddWithValue("@clave", nombre.Text)
            ' The date is sent as year-month-day text, not as a Date value.
            comando.Parameters.AddWithValue("@fecha_Ultimo_abono", Date.Today.ToString("yyyy-MM-dd"))
            comando.Parameters.AddWithValue("@num_ticket", num_ticket)

            comando.ExecuteNonQuery()
            ' Unbinds the grid so it can be rebound to freshly read rows.
            frmTicketAbono.cliente.DataSource = Nothing
            frmTicketAbono.cliente.DataMember = ""

            Dim comando2 As New OdbcCommand("select * from ticket where num_ticket=?", conexion)
            comando2.Parameters.AddWithValue("@num_ticket", num_ticket)
            Dim lector2 As OdbcDataReader = comando2.ExecuteReader()

            Dim dt2 As New DataTable
            dt2.Load(lector2)

            ' Shows the next abono number, so a stored num_abonos of 2 displays "Numero de Abono:
            ' 3"; Rows(0) throws if no ticket matches num_ticket.
            frmTicketAbono.Label_Fecha_Abonotxt.Text = "Numero de Abono: " & (dt2.Rows(0).Item("num_abonos") + 1)
            frmTicketAbono.Label_abono_Actual.Text = Trim(frmTicketAbono.Label_Estadotxt.Text) + " Numero de Abono"
            frmTicketAbono.Label_Num_Abonostxt.Text = "Numero de Abono " + Trim(frmTicketAbono.Label_Estadotxt.Text) + " Numero de Abono"
            frmTicketAbono.Label_Estado.Text = "Estado de Abono: Pagado"

            ' Re-reads the same ticket row into a separate table that becomes the grid's data
            ' source.
            Dim comando3 As New OdbcCommand("select * from ticket where num_ticket=?", conexion)
            comando3.Parameters.AddWithValue("@num_ticket", num_ticket)
            Dim lector3 As OdbcDataReader = comando3.ExecuteReader()
            Dim dt3 As New DataTable
            dt3.Load(lector3)
            frmTicketAbono.cliente.DataSource = dt3
        End Using
        Me.Close()
        frmTicketAbono.abono.Focus()
    End Sub

    ''' <summary>
    ''' Fires however the dialog is closed, so focus returns to abono each time.
    ''' </summary>
    Private Sub ticket_pendiente_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        frmTicketAbono.abono.Focus()

    End Sub

    Private Sub ticket_pendiente_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        nombre.Focus()

    End Sub
End Class
