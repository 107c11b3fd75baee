Imports System.Data.Odbc
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Microsoft.Office.Interop
Partial Public Class Principal
    Inherits System.Windows.Forms.Form

    Private Sub BtnBuscarNumero_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnBuscarNumero.Click
        Using Conexion As OdbcConnection = BaseDatos.conexion()

            If Len(TxtNumero.Text) > 0 Then
                Dim cm As New OdbcCommand(Cadenas.Texto(76409) & Val(TxtNumero.Text), Conexion)
                Dim dr As OdbcDataReader
                Dim dt As New DataTable
                dr = cm.ExecuteReader()
                dt.Load(dr)
                DgvDetalleNumero.DataSource = dt
                DgvDetalleNumero.Columns(8).DefaultCellStyle.Format = Trim(TxtMoneda.Text) & Cadenas.Texto(14672) & ModGlobal.Formato
                DgvDetalleNumero.Columns(9).DefaultCellStyle.Format = ModGlobal.Formato
                DgvDetalleNumero.Columns(10).DefaultCellStyle.Format = Trim(TxtMoneda.Text) & Cadenas.Texto(14672) & ModGlobal.Formato

                DgvDetalleNumero.Columns(11).DefaultCellStyle.Format = Trim(TxtMoneda.Text) & Cadenas.Texto(14672) & ModGlobal.Formato

                DgvDetalleNumero.Columns(12).DefaultCellStyle.Format = Trim(TxtMoneda.Text) & Cadenas.Texto(14672) & ModGlobal.Formato

                If dt.Rows.Count > 0 Then
                    Dim cm5 As New OdbcCommand(Cadenas.Texto(76773) & Val(TxtNumero.Text), Conexion)
                    Dim dr5 As OdbcDataReader
                    Dim dt5 As New DataTable
                    Dim total As Object
                    dr5 = cm5.ExecuteReader()
                    dt5.Load(dr5)
                    total = (dt5.Rows(0)(Cadenas.Texto(75898)) - dt5.Rows(0)(Cadenas.Texto(75903)))
                    LblTotalNumero.Text = Cadenas.Texto(76167) & Format(dt5.Rows(0)(Cadenas.Texto(75898)), Trim(TxtMoneda.Text) & Cadenas.Texto(14672) & ModGlobal.Formato)
                    LblSaldoNumero.Text = Cadenas.Texto(76194) & Format(total, Trim(TxtMoneda.Text) & Cadenas.Texto(14672) & ModGlobal.Formato)
                Else
                    LblTotalNumero.Text = Cadenas.Texto(76167) & Trim(TxtMoneda.Text) & Cadenas.Texto(24401)
                    LblSaldoNumero.Text = Cadenas.Texto(76194) & Trim(TxtMoneda.Text) & Cadenas.Texto(24401)
                End If
            End If
        End Using
    End Sub

    Private Sub BtnBuscarFechas_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnBuscarFechas.Click
        Using Conexion As OdbcConnection = BaseDatos.conexion()
            Dim tr, ta As Date
            tr = CDate(DtpDesde.Text)

            Dim rr As String = tr.ToString(Cadenas.Texto(16765))

            ta = CDate(DtpHasta.Text)

            Dim ra As String = ta.ToString(Cadenas.Texto(16765))
            Dim cm1 As New OdbcCommand(Cadenas.Texto(76927) & rr & Cadenas.Texto(73173) & ra & Cadenas.Texto(3110), Conexion)
            Dim dr1 As OdbcDataReader
            Dim dt1 As New DataTable
            dr1 = cm1.ExecuteReader()
            dt1.Load(dr1)
            DgvFechas.DataSource = dt1

            DgvFechas.Columns(8).DefaultCellStyle.Format = Trim(TxtMoneda.Text) & Cadenas.Texto(14672) & ModGlobal.Formato
            DgvFechas.Columns(9).DefaultCellStyle.Format = ModGlobal.Formato
            DgvFechas.Columns(10).DefaultCellStyle.Format = Trim(TxtMoneda.Text) & Cadenas.Texto(14672) & ModGlobal.Formato
            DgvFechas.Columns(11).DefaultCellStyle.Format = Trim(TxtMoneda.Text) & Cadenas.Texto(14672) & ModGlobal.Formato
            DgvFechas.Columns(12).DefaultCellStyle.Format = Trim(TxtMoneda.Text) & Cadenas.Texto(14672) & ModGlobal.Formato

            DgvFechas.Columns(13).DefaultCellStyle.Format = Trim(TxtMoneda.Text) & Cadenas.Texto(14672) & ModGlobal.Formato

            DgvFechas.Columns(14).DefaultCellStyle.Format = Trim(TxtMoneda.Text) & Cadenas.Texto(14672) & ModGlobal.Formato

            If dt1.Rows.Count > 0 Then
                Dim cm5 As New OdbcCommand(Cadenas.Texto(77309) & rr & Cadenas.Texto(73173) & ra & Cadenas.Texto(3110), Conexion)
                Dim dr5 As OdbcDataReader
                Dim dt5 As New DataTable
                Dim total As Object
                dr5 = cm5.ExecuteReader()
                dt5.Load(dr5)
                total = (dt5.Rows(0)(Cadenas.Texto(75898)) - dt5.Rows(0)(Cadenas.Texto(75903)))

                LblTotalFechas.Text = Cadenas.Texto(77529) & Format(dt5.Rows(0)(Cadenas.Texto(75898)), Trim(TxtMoneda.Text) & Cadenas.Texto(14672) & ModGlobal.Formato)

            End If
        End Using
    End Sub

    Private Sub TmrParpadeo_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TmrParpadeo.Tick
        If Not LblAviso1.Visible Then
            LblAviso1.Visible = True
            LblAviso2.Visible = True
        Else
            LblAviso1.Visible = False
            LblAviso2.Visible = False
        End If
    End Sub

    Private Sub BtnEliminarRegistro_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnEliminarRegistro.Click
        Using Conexion As OdbcConnection = BaseDatos.conexion()
            If DgvRegistros.CurrentRow IsNot Nothing Then
                If Trim(DgvRegistros.CurrentRow.Cells(0).Value) <> Cadenas.Texto(13617) Then
                    Dim respuesta As DialogResult = MessageBox.Show(Cadenas.Texto(70802) & Trim(DgvRegistros.CurrentRow.Cells(0).Value) & Cadenas.Texto(70837), Cadenas.Texto(6085), MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
                    If respuesta = DialogResult.OK Then
                        Dim cm2 As New OdbcCommand(Cadenas.Texto(77558) & "?" & Cadenas.Texto(3110), Conexion)
                        cm2.Parameters.AddWithValue("?", DgvRegistros.CurrentRow.Cells(0).Value)
                        Dim n As Integer = cm2.ExecuteNonQuery()
                        Dim cm As New OdbcCommand(Cadenas.Texto(15598), Conexion)
                        Dim dr As OdbcDataReader
                        Dim dt As New DataTable
                        dr = cm.ExecuteReader()
                        dt.Load(dr)
                        DgvRegistros.DataSource = dt
                    End If
                Else
                    Dim respuesta As DialogResult = MessageBox.Show(Cadenas.Texto(77627), Cadenas.Texto(2224), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End Using
    End Sub

    Private Sub BtnAbrirSecundario_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnAbrirSecundario.Click
        Dim dialog As DialogResult = My.Forms.FrmSecundario.ShowDialog()
    End Sub

    Private Sub CmbSeleccion_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CmbSeleccion.SelectedIndexChanged
        Using Conexion As OdbcConnection = BaseDatos.conexion()
            Dim cm2 As New OdbcCommand(Cadenas.Texto(77702) & CmbSeleccion.SelectedItem & Cadenas.Texto(3110), Conexion)
            Dim n As Integer = cm2.ExecuteNonQuery()
        End Using
    End Sub

    Private Sub ChkMostrar_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ChkMostrar.CheckedChanged
        If ChkMostrar.Checked Then
            CtlOpcional1.Visible = True
            CtlOpcional2.Visible = True
        Else
            CtlOpcional1.Visible = False
            CtlOpcional2.Visible = False
        End If
    End Sub
    Private Sub BtnAbrirAuxiliar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnAbrirAuxiliar.Click
        Dim dialog As DialogResult = My.Forms.FrmAuxiliar.ShowDialog()
    End Sub

    Private Sub BtnEliminarItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnEliminarItem.Click
        If DgvItems.RowCount > 0 Then
            Dim respuesta As DialogResult = MessageBox.Show(Cadenas.Texto(70802) & Trim(DgvItems.CurrentRow.Cells(0).Value) & Cadenas.Texto(70837), Cadenas.Texto(6085), MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
            Using Conexion As OdbcConnection = BaseDatos.conexion()
                If respuesta = DialogResult.OK Then
                    Dim cm2 As New OdbcCommand(Cadenas.Texto(70866) & "?" & Cadenas.Texto(3110), Conexion)
                    cm2.Parameters.AddWithValue("?", DgvItems.CurrentRow.Cells(0).Value)
                    Dim m As Integer = cm2.ExecuteNonQuery()
                    Dim cm As New OdbcCommand(Cadenas.Texto(17258), Conexion)
                    Dim dr As OdbcDataReader
                    Dim dt As New DataTable
                    dr = cm.ExecuteReader()
                    dt.Load(dr)
                    DgvItems.DataSource = dt

                    DgvItems.Columns(6).DefaultCellStyle.Format = Trim(TxtMoneda.Text) & Cadenas.Texto(14672) & ModGlobal.Formato
                    DgvItems.Columns(5).DefaultCellStyle.Format = Trim(TxtMoneda.Text) & Cadenas.Texto(14672) & ModGlobal.Formato
                    DgvItems.Columns(4).DefaultCellStyle.Format = Trim(TxtMoneda.Text) & Cadenas.Texto(14672) & ModGlobal.Formato

                    Dim cm1 As New OdbcCommand(Cadenas.Texto(18988), Conexion)
                    Dim dr1 As OdbcDataReader
                    Dim dt1 As New DataTable
                    dr1 = cm1.ExecuteReader()
                    dt1.Load(dr1)

                    LblTotalItems.Text = Cadenas.Texto(19057) & Format(dt1.Rows(0)(Cadenas.Texto(19090)), Cadenas.Texto(4301))
                End If
            End Using
        End If
        TxtEntrada.Focus()
    End Sub

    Private Sub TxtBuscar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TxtBuscar.Click
    End Sub

    Private Sub TxtBuscar_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles TxtBuscar.GotFocus
        TxtBuscar.Text = ""
    End Sub

    Private Sub TxtBuscar_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtBuscar.TextChanged
        Using Conexion As OdbcConnection = BaseDatos.conexion()
            Dim filtro As String = TxtBuscar.Text & Cadenas.Texto(30785)
            Dim sql As String
            If RbOpcionBusqueda1.Checked Then
                sql = Cadenas.Texto(77763) & "?" & Cadenas.Texto(3110)
            Else
                sql = Cadenas.Texto(78059) & "?" & Cadenas.Texto(3110)
            End If
            Dim cm As New OdbcCommand(sql, Conexion)
            cm.Parameters.AddWithValue("?", filtro)
            Dim dr As OdbcDataReader
            Dim dt As New DataTable
            dr = cm.ExecuteReader()
            dt.Load(dr)
            DgvBusqueda.DataSource = dt
        End Using
    End Sub

    Private Sub RbOpcionBusqueda2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RbOpcionBusqueda2.CheckedChanged
        TxtBuscar.Focus()
    End Sub

    Private Sub DgvBusqueda_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles DgvBusqueda.GotFocus

    End Sub

    Private Sub DgvItems_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles DgvItems.GotFocus
        TxtEntrada.Focus()
    End Sub

End Class
