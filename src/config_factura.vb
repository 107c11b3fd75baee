' Edits the single row of c_comun whose nombre is 'comun', holding the regimen text and the paths
' of two images, logo and cbb. Loading the form fills three text boxes from that row, and ok
' writes the trimmed boxes back before closing. The two browse buttons put a chosen file path into
' a box and preview it in IMAGEN.
Option Explicit On
Imports System.Data.Odbc

Public Class config_factura

    Private Sub ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click
        Using mysql As OdbcConnection = BaseDatos.conexion()
            ' ODBC binds ? placeholders by position, not by name, so the three AddWithValue calls
            ' must stay in the order regimen, logo, cbb.
            Dim cm As OdbcCommand = New OdbcCommand("UPDATE c_comun SET regimen=?,logo=?,cbb=? WHERE nombre='comun'", mysql)
            cm.Parameters.AddWithValue("ReguFiscal", Trim(regimen.Text))
            cm.Parameters.AddWithValue("RutaImg", Trim(logo.Text))
            cm.Parameters.AddWithValue("cbb", Trim(cbb.Text))
            cm.ExecuteReader()
        End Using
        MessageBox.Show("Cambios Agregados Correctamente", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
    End Sub

    Private Sub config_factura_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Using mysql As OdbcConnection = BaseDatos.conexion()
            Dim mydr As OdbcDataReader
            ' The form needs the 'comun' row to exist: with no row, Rows(0) throws while the form
            ' loads.
            Dim cm As OdbcCommand = New OdbcCommand("SELECT * FROM c_comun WHERE nombre='comun' limit 1", mysql)
            mydr = cm.ExecuteReader
            Dim dt As New DataTable()
            dt.Load(mydr)
            regimen.Text = Trim(dt.Rows(0).Item("regimen"))
            logo.Text = Trim(dt.Rows(0).Item("logo"))
            cbb.Text = Trim(dt.Rows(0).Item("cbb"))
        End Using
    End Sub

    Private Sub cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancelar.Click
        Me.Close()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        cbb_online.ShowDialog()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim openFD As OpenFileDialog = New OpenFileDialog()
        If openFD.ShowDialog() = DialogResult.OK Then
            Dim nombre, ruta As String
            Dim tamarch As Integer
            ' Splits the path at its last separator and joins it back again, so C:\img\logo.png
            ' gives tamarch 6, ruta C:\img and nombre logo.png.
            tamarch = openFD.FileName.LastIndexOf(IO.Path.DirectorySeparatorChar)
            ruta = openFD.FileName.Remove(tamarch, (openFD.FileName.Length - tamarch))
            nombre = openFD.FileName.Substring(tamarch + 1)
            logo.Text = ruta & IO.Path.DirectorySeparatorChar & nombre
            IMAGEN.ImageLocation = logo.Text
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim openFD As OpenFileDialog = New OpenFileDialog()
        If openFD.ShowDialog() = DialogResult.OK Then
            Dim nombre, ruta As String
            Dim tamarch As Integer
            tamarch = openFD.FileName.LastIndexOf(IO.Path.DirectorySeparatorChar)
            ruta = openFD.FileName.Remove(tamarch, (openFD.FileName.Length - tamarch))
            nombre = openFD.FileName.Substring(tamarch + 1)
            ' The cbb path is previewed in the same IMAGEN box, so it replaces any logo preview.
            cbb.Text = ruta & IO.Path.DirectorySeparatorChar & nombre
            IMAGEN.ImageLocation = cbb.Text
        End If
    End Sub
End Class
