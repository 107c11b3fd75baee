Imports System.Data.Odbc

''' <summary>
''' The initial inventory: the organisations of SIC_ORGANI; Importar opens inv_importa, which loads the
''' articles from a workbook and fills Grid1 and the counts here.
''' </summary>
Public Class inv_inicial

    Private Sub inv_inicial_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Using cn As OdbcConnection = BaseDatos.conexion(), cmd As New OdbcCommand("SELECT ATN_NOMBRE_ORGA, ORG, USU, USU_ALM1 FROM SIC_ORGANI", cn)
            Dim tabla As New DataTable
            tabla.Load(cmd.ExecuteReader)
            Grid1.DataSource = tabla
        End Using
    End Sub

    Private Sub importar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles importar.Click
        inv_importa.ShowDialog()
    End Sub
End Class
