Imports System.Data.Odbc

''' <summary>
''' The lots in inventario: picking one (dlotes) makes its delivery date Globales.fecha, and
''' COMENTARIO opens comentarioss to note it and set its auto-print flag.
''' </summary>
Public Class TimbradoLote
    Inherits Form

    Friend WithEvents dlotes As ComboBox
    Friend WithEvents comentar As Button
    ''' <summary>
    ''' Filled once in Load and bound whole as the combo's DataSource, so a combo index is also the
    ''' row index in this table, which the selection handler relies on.
    ''' </summary>
    Private lotes As New DataTable

    Public Sub New()
        dlotes = New ComboBox With {.Location = New Point(60, 12), .Width = 160, .DropDownStyle = ComboBoxStyle.DropDownList}
        comentar = New Button With {.Location = New Point(100, 44), .Size = New Size(120, 28), .Text = "COMENTARIO"}
        Controls.AddRange({New Label With {.Text = "Lote", .Location = New Point(12, 15), .AutoSize = True}, dlotes, comentar})
        ClientSize = New Size(240, 84)
        Text = "Lotes"
    End Sub

    Private Sub TimbradoLote_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' DISTINCT applies to the pair, so a serie with several delivery dates appears once per
        ' date, newest date first within each serie.
        Using cn As OdbcConnection = BaseDatos.conexion(), da As New OdbcDataAdapter("SELECT DISTINCT serie, Fecha_entrega FROM inventario ORDER BY serie, Fecha_entrega DESC", cn)
            da.Fill(lotes)
        End Using
        dlotes.DisplayMember = "serie"
        ' Binding a non-empty table selects its first row, so Globales.fecha can be set before the
        ' user picks anything.
        dlotes.DataSource = lotes
    End Sub

    Private Sub dlotes_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dlotes.SelectedIndexChanged
        ' SelectedIndex is -1 when nothing is selected, for example with an empty table, and
        ' Globales.fecha is then left as it was.
        If dlotes.SelectedIndex >= 0 Then Globales.fecha = Format(lotes.Rows(dlotes.SelectedIndex)("Fecha_entrega"), "yyyy-MM-dd")
    End Sub

    Private Sub comentar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles comentar.Click
        Using f As New comentarioss
            f.ShowDialog()
        End Using
    End Sub
End Class
