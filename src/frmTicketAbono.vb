Imports System.Data.Odbc

''' <summary>
''' The tickets still to be paid off (ticket.pago = '0'): picking one in the list (cliente) makes
''' it num_ticket, and AUTORIZAR opens ticket_pendiente to mark it paid with today's date.
''' </summary>
Public Class frmTicketAbono
    Inherits Form

    Friend WithEvents abono, autorizar As Button
    Friend WithEvents cliente As DataGridView
    Friend WithEvents Label_Fecha_Abonotxt, Label_abono_Actual, Label_Estadotxt, Label_Num_Abonostxt, Label_Estado As Label

    Private Sub InitializeComponent()
        cliente = New DataGridView With {.Location = New Point(12, 12), .Size = New Size(560, 180), .ReadOnly = True, .AllowUserToAddRows = False,
                                         .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
        Label_Fecha_Abonotxt = New Label With {.Location = New Point(12, 200), .AutoSize = True}
        Label_Estadotxt = New Label With {.Location = New Point(12, 222), .AutoSize = True, .Text = "Pendiente"}
        Label_abono_Actual = New Label With {.Location = New Point(200, 200), .AutoSize = True}
        Label_Num_Abonostxt = New Label With {.Location = New Point(200, 222), .AutoSize = True}
        Label_Estado = New Label With {.Location = New Point(200, 244), .AutoSize = True}
        abono = New Button With {.Location = New Point(332, 270), .Size = New Size(110, 28), .Text = "ACTUALIZAR"}
        autorizar = New Button With {.Location = New Point(462, 270), .Size = New Size(110, 28), .Text = "AUTORIZAR"}
        Controls.AddRange({cliente, Label_Fecha_Abonotxt, Label_Estadotxt, Label_abono_Actual, Label_Num_Abonostxt, Label_Estado, abono, autorizar})
        ClientSize = New Size(584, 310)
        Text = "Abonos de tickets"
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Runs on load and again from ACTUALIZAR, so pressing that button refreshes both today's date
    ''' and the list. Tickets paid in the meantime then drop out of the grid.
    ''' </summary>
    Private Sub Cargar(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load, abono.Click
        Label_Fecha_Abonotxt.Text = Date.Today.ToString("yyyy-MM-dd")
        Using cn As OdbcConnection = BaseDatos.conexion(), da As New OdbcDataAdapter("SELECT * FROM ticket WHERE pago='0'", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            cliente.DataSource = dt
        End Using
    End Sub

    Private Sub autorizar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles autorizar.Click
        If cliente.CurrentRow Is Nothing Then Return
        ' num_ticket is shared state outside this class. It is set before ticket_pendiente is
        ' created, so the chosen number is in place when that dialog runs.
        num_ticket = cliente.CurrentRow.Cells("num_ticket").Value
        ' The Using disposes the dialog once it closes. The grid is not reloaded here, so a ticket
        ' just authorised stays listed until ACTUALIZAR is pressed.
        Using f As New ticket_pendiente
            f.ShowDialog()
        End Using
    End Sub
End Class
