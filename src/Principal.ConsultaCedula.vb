' Runs date-range and code-list queries over ODBC for a partial Windows Forms class, and shows the
' results in grids and labels. Each query handler opens its own connection from BaseDatos.conexion
' inside a Using block. It turns two DateTimePicker texts into yyyy-MM-dd literals for a FECHBS
' range and binds the comma-separated codes of a combo box through AgregarParametrosIn. It loads
' the rows into a DataTable bound to a grid and, when rows come back, runs a second query and
' shows figures from its first row. A separate handler deletes the current entries from consulta
' after confirmation, and a timer keeps a clock label current.
Imports System.Data.Odbc
Imports Excel = Microsoft.Office.Interop.Excel
Partial Public Class Principal
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents DgvTcomodinConsultaxCedula As System.Windows.Forms.DataGridView
    Friend WithEvents DgvDefuncionConsultaxCedula As System.Windows.Forms.DataGridView
    Friend WithEvents DgvMatrimoniosConsultaxCedula As System.Windows.Forms.DataGridView
    Friend WithEvents DtpConsultaxCedulaFechadeDefuncion As System.Windows.Forms.DateTimePicker
    Friend WithEvents DtpConsultaxCedulaFechadeMatrimonio As System.Windows.Forms.DateTimePicker
    Friend WithEvents CmbConsultaxCedulaMatrimonio As System.Windows.Forms.ComboBox
    Friend WithEvents DtpConsultaxCedulaFechadeTcomodin As System.Windows.Forms.DateTimePicker
    Friend WithEvents DtpConsultaxCedulaTcomodinHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents CmbConsultaxCedulaTcomodin As System.Windows.Forms.ComboBox
    Friend WithEvents DtpConsultaxCedulaFechadeDefuncionHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents DtpConsultaxCedulaFechadeDefuncionDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents CmbConsultaxCedulaDefuncionAccidente As System.Windows.Forms.ComboBox
    Friend WithEvents dgvConsultaCedula As System.Windows.Forms.DataGridView
    Friend WithEvents rCedu As System.Windows.Forms.Label
    Friend WithEvents tCedu As System.Windows.Forms.TextBox

#Region "Eventos click Consulta por Cedula"


    ''' <summary>
    ''' Runs only when dgvConsultaCedula has rows. On OK it deletes the consulta rows that match
    ''' Label57's text and the current user. It then reloads consulta, resets the labels and flashes
    ''' a status message. On Cancel nothing is changed.
    ''' </summary>
    Private Sub Label53_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label53.Click

        If Me.dgvConsultaCedula.RowCount > 0 Then
            ' vbCr starts the message with a line break.
            Dim result As DialogResult = MessageBox.Show(vbCr & "Datos Consultado Cedula", "Consulta", MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
            Using conCD1 As OdbcConnection = BaseDatos.conexion()
                If result = DialogResult.OK Then
                    Dim cmd As OdbcCommand
                    ' ODBC binds parameters by position, not by name, so the two AddWithValue
                    ' calls must stay in the same order as the ? markers.
                    cmd = New OdbcCommand("delete from consulta where CONSULTA = ? and coduse = ?", conCD1)
                    cmd.Parameters.AddWithValue("@CONSULTA", Me.Label57.Text)
                    cmd.Parameters.AddWithValue("@coduse", ModGlobal.Usuario)

                    ' The delete runs before the reload so the grid no longer shows the removed
                    ' rows.
                    cmd.ExecuteNonQuery()
                    ' The reload reads every row of consulta, not only the current user's rows.
                    Dim cmdConsulta As OdbcCommand = New OdbcCommand("select * from consulta", conCD1)
                    Dim drConsulta As OdbcDataReader = cmdConsulta.ExecuteReader
                    Dim dtConsulta As New DataTable
                    dtConsulta.Load(drConsulta)
                    Me.dgvConsultaCedula.DataSource = dtConsulta
                    Label67.Text = "Se Consultaron : " & Trim(tCedu.Text) & " Datos"
                    Label66.Text = Trim(tCedu.Text) & " Datos"
                    rCedu.Text = "0"
                    Label57.Text = "MTS. Asegurados Buscados"
                    Label71.Text = "DEFUNCIONES"
                    Label72.BackColor = Drawing.Color.Red
                    Label72.ForeColor = Drawing.Color.White
                    Label72.Text = "Borrado Satisfactorio"
                    ' Label72 is visible only while Esperar runs and is hidden right after
                    ' it.
                    Label72.Visible = True
                    Esperar(1)
                    Label72.Visible = False
                    Beep()
                End If
            End Using
        End If
        ' Focus returns to TextBox15 in every case: after a delete, after Cancel, or when the grid
        ' was empty.
        Me.TextBox15.Focus()
    End Sub
    ''' <summary>
    ''' Writes the current time to HORA in the long time format of the current culture.
    ''' </summary>
    Private Sub Timer1_Tick1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.HORA.Text = Date.Now.ToLongTimeString
    End Sub


#End Region

#Region "Consulta por Cedula segun nombre de columna "

    ''' <summary>
    ''' Start of range is DtpConsultaxCedulaFechadeMatrimonio, end is
    ''' DtpConsultaxCedulaFechadeDefuncion, codes come from CmbConsultaxCedulaMatrimonio, and rows
    ''' go to DgvTcomodinConsultaxCedula.
    ''' </summary>
    Private Sub Label63_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label63.Click


        Using conDEF As OdbcConnection = BaseDatos.conexion()
            ' CType parses the picker text with the current culture and throws
            ' InvalidCastException if the text is not a date. Rewriting it as yyyy-MM-dd gives a
            ' literal that does not depend on that culture.
            Dim ldesdeDef As Date = CType(Me.DtpConsultaxCedulaFechadeMatrimonio.Text, Date)
            Dim strldesdeDef As String = ldesdeDef.ToString("yyyy-MM-dd")

            Dim lhastaDef As Date = CType(Me.DtpConsultaxCedulaFechadeDefuncion.Text, Date)
            Dim strlhastaDef As String = lhastaDef.ToString("yyyy-MM-dd")
            ' The command is created with empty text so AgregarParametrosIn can add its parameters
            ' first. The markers it returns are then spliced into CommandText. BETWEEN includes
            ' both end dates.
            Dim cmdDef As OdbcCommand = New OdbcCommand(String.Empty, conDEF)
            ' For example, combo text "10, 20" adds parameters "10" and "20" and produces
            ' COD_CENEMP in (?,?).
            cmdDef.CommandText = "select * from defunciones where FECHBS between '" & strldesdeDef & "' and '" & strlhastaDef & "' and COD_CENEMP in (" & AgregarParametrosIn(cmdDef, Trim(CmbConsultaxCedulaMatrimonio.Text)) & ")" & "order by FECHBS ASC"
            Dim drDef As OdbcDataReader = cmdDef.ExecuteReader
            Dim dtDef As New DataTable
            dtDef.Load(drDef)
            Me.DgvTcomodinConsultaxCedula.DataSource = dtDef

            ' Columns 8 to 12 are addressed by index, so the result must have at least 13 columns
            ' or ArgumentOutOfRangeException is raised. Column 9 gets fecha_dmy alone; the others
            ' get it prefixed with tCedu's text.
            Me.DgvTcomodinConsultaxCedula.Columns(8).DefaultCellStyle.Format = Trim(tCedu.Text) & "/Defunciones/" & Archivos.fecha_dmy
            Me.DgvTcomodinConsultaxCedula.Columns(9).DefaultCellStyle.Format = Archivos.fecha_dmy
            Me.DgvTcomodinConsultaxCedula.Columns(10).DefaultCellStyle.Format = Trim(tCedu.Text) & "/Defunciones/" & Archivos.fecha_dmy
            Me.DgvTcomodinConsultaxCedula.Columns(11).DefaultCellStyle.Format = Trim(tCedu.Text) & "/Defunciones/" & Archivos.fecha_dmy
            Me.DgvTcomodinConsultaxCedula.Columns(12).DefaultCellStyle.Format = Trim(tCedu.Text) & "/Defunciones/" & Archivos.fecha_dmy

            If dtDef.Rows.Count > 0 Then
                ' A new command is needed because the parameters added by AgregarParametrosIn
                ' belong to cmdDef. Only row 0 is read, which is the earliest FECHBS because of
                ' ORDER BY ASC.
                Dim cmdDef2 As OdbcCommand = New OdbcCommand(String.Empty, conDEF)
                cmdDef2.CommandText = "select * from defunciones where FECHBS between '" & strldesdeDef & "' and '" & strlhastaDef & "' and COD_CENEMP in (" & AgregarParametrosIn(cmdDef2, Trim(CmbConsultaxCedulaMatrimonio.Text)) & ")" & "order by FECHBS ASC"
                Dim drDef2 As OdbcDataReader = cmdDef2.ExecuteReader
                Dim dtDef2 As New DataTable
                dtDef2.Load(drDef2)
                ' The subtraction is late-bound on Object values. For example, SALARIO 1000 and
                ' DD_QTAXP 150 give 850.
                Dim TotalDef As Object = dtDef2.Rows(0).Item("SALARIO") - dtDef2.Rows(0).Item("DD_QTAXP")
                ' Format applies the composed format string to the value before it is put into the
                ' label text.
                Label44.Text = "SALARIO: " & Format(dtDef2.Rows(0).Item("SALARIO"), Trim(tCedu.Text) & "/Defunciones/" & Archivos.fecha_dmy)
                Label43.Text = "DED P: " & Format(TotalDef, Trim(tCedu.Text) & "/Defunciones/" & Archivos.fecha_dmy)
            End If
        End Using
    End Sub
    ''' <summary>
    ''' Start of range is DtpConsultaxCedulaTcomodinHasta, end is DtpConsultaxCedulaFechadeTcomodin,
    ''' codes come from CmbConsultaxCedulaTcomodin, and rows go to DgvDefuncionConsultaxCedula.
    ''' </summary>
    Private Sub Label29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label29.Click
        Using conMTR As OdbcConnection = BaseDatos.conexion()
            Dim ldesdeMatr As Date = CType(Me.DtpConsultaxCedulaTcomodinHasta.Text, Date)
            Dim strldesdeMatr As String = ldesdeMatr.ToString("yyyy-MM-dd")

            Dim lhastaMatr As Date = CType(Me.DtpConsultaxCedulaFechadeTcomodin.Text, Date)
            Dim strlhastaMatr As String = lhastaMatr.ToString("yyyy-MM-dd")
            Dim cmdMatr As OdbcCommand = New OdbcCommand(String.Empty, conMTR)
            cmdMatr.CommandText = "select * from defunciones where FECHBS between '" & strldesdeMatr & "' and '" & strlhastaMatr & "' and COD_CENEMP in (" & AgregarParametrosIn(cmdMatr, Trim(CmbConsultaxCedulaTcomodin.Text)) & ")" & "order by FECHBS ASC"
            Dim drMatr As OdbcDataReader = cmdMatr.ExecuteReader
            Dim dtMatr As New DataTable
            dtMatr.Load(drMatr)
            Me.DgvDefuncionConsultaxCedula.DataSource = dtMatr
            Me.DgvDefuncionConsultaxCedula.Columns(8).DefaultCellStyle.Format = Trim(tCedu.Text) & "/Defunciones/" & Archivos.fecha_dmy
            Me.DgvDefuncionConsultaxCedula.Columns(9).DefaultCellStyle.Format = Archivos.fecha_dmy
            Me.DgvDefuncionConsultaxCedula.Columns(10).DefaultCellStyle.Format = Trim(tCedu.Text) & "/Defunciones/" & Archivos.fecha_dmy
            Me.DgvDefuncionConsultaxCedula.Columns(11).DefaultCellStyle.Format = Trim(tCedu.Text) & "/Defunciones/" & Archivos.fecha_dmy
            Me.DgvDefuncionConsultaxCedula.Columns(12).DefaultCellStyle.Format = Trim(tCedu.Text) & "/Defunciones/" & Archivos.fecha_dmy

            ' Rows in defunciones are the gate for querying matrimonio over the same range and
            ' codes.
            If dtMatr.Rows.Count > 0 Then
                Dim cmdMatr2 As OdbcCommand = New OdbcCommand(String.Empty, conMTR)
                cmdMatr2.CommandText = "select * from matrimonio where FECHBS between '" & strldesdeMatr & "' and '" & strlhastaMatr & "' and COD_CENEMP in (" & AgregarParametrosIn(cmdMatr2, Trim(CmbConsultaxCedulaTcomodin.Text)) & ")" & "order by FECHBS ASC"
                Dim drMatr2 As OdbcDataReader = cmdMatr2.ExecuteReader
                Dim dtMatr2 As New DataTable
                dtMatr2.Load(drMatr2)
                ' The codes may have rows in defunciones and none in the range of this table.
                If dtMatr2.Rows.Count > 0 Then
                    ' MONTO shows SALARIO and DEDUCCION shows SALARIO minus DD_QTAXP, both from
                    ' matrimonio's earliest row.
                    Dim TotalMatr As Object = dtMatr2.Rows(0).Item("SALARIO") - dtMatr2.Rows(0).Item("DD_QTAXP")
                    Label54.Text = "MONTO: " & Format(dtMatr2.Rows(0).Item("SALARIO"), Trim(tCedu.Text) & "/Defunciones/" & Archivos.fecha_dmy)
                    Label45.Text = "DEDUCCION: " & Format(TotalMatr, Trim(tCedu.Text) & "/Defunciones/" & Archivos.fecha_dmy)
                End If
            End If
        End Using
    End Sub
    ''' <summary>
    ''' Start of range is DtpConsultaxCedulaFechadeDefuncionDesde, end is
    ''' DtpConsultaxCedulaFechadeDefuncionHasta, codes come from
    ''' CmbConsultaxCedulaDefuncionAccidente, and rows go to DgvMatrimoniosConsultaxCedula.
    ''' </summary>
    Private Sub CmdConsultaxCedulaBuscarTcomodin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdConsultaxCedulaBuscarTcomodin.Click

        Using conTC As OdbcConnection = BaseDatos.conexion()
            Dim ldesdeTC As Date = CType(Me.DtpConsultaxCedulaFechadeDefuncionDesde.Text, Date)
            Dim strldesdeTC As String = ldesdeTC.ToString("yyyy-MM-dd")

            Dim lhastaTC As Date = CType(Me.DtpConsultaxCedulaFechadeDefuncionHasta.Text, Date)
            Dim strlhastaTC As String = lhastaTC.ToString("yyyy-MM-dd")
            Dim cmdTC As OdbcCommand = New OdbcCommand(String.Empty, conTC)
            cmdTC.CommandText = "select * from defunciones where FECHBS between '" & strldesdeTC & "' and '" & strlhastaTC & "' and COD_CENEMP in (" & AgregarParametrosIn(cmdTC, Trim(CmbConsultaxCedulaDefuncionAccidente.Text)) & ")" & "order by FECHBS ASC"
            Dim drTC As OdbcDataReader = cmdTC.ExecuteReader
            Dim dtTC As New DataTable
            dtTC.Load(drTC)
            Me.DgvMatrimoniosConsultaxCedula.DataSource = dtTC
            Me.DgvMatrimoniosConsultaxCedula.Columns(8).DefaultCellStyle.Format = Trim(tCedu.Text) & "/Defunciones/" & Archivos.fecha_dmy
            Me.DgvMatrimoniosConsultaxCedula.Columns(9).DefaultCellStyle.Format = Archivos.fecha_dmy
            Me.DgvMatrimoniosConsultaxCedula.Columns(10).DefaultCellStyle.Format = Trim(tCedu.Text) & "/Defunciones/" & Archivos.fecha_dmy
            Me.DgvMatrimoniosConsultaxCedula.Columns(11).DefaultCellStyle.Format = Trim(tCedu.Text) & "/Defunciones/" & Archivos.fecha_dmy
            Me.DgvMatrimoniosConsultaxCedula.Columns(12).DefaultCellStyle.Format = Trim(tCedu.Text) & "/Defunciones/" & Archivos.fecha_dmy

            ' Rows in defunciones are the gate for querying tcomodin, whose figures are VALOR and
            ' DD_DESC instead of SALARIO and DD_QTAXP.
            If dtTC.Rows.Count > 0 Then
                Dim cmdTC2 As OdbcCommand = New OdbcCommand(String.Empty, conTC)
                cmdTC2.CommandText = "select * from tcomodin where FECHBS between '" & strldesdeTC & "' and '" & strlhastaTC & "' and COD_CENEMP in (" & AgregarParametrosIn(cmdTC2, Trim(CmbConsultaxCedulaDefuncionAccidente.Text)) & ")" & "order by FECHBS ASC"
                Dim drTC2 As OdbcDataReader = cmdTC2.ExecuteReader
                Dim dtTC2 As New DataTable
                dtTC2.Load(drTC2)
                ' The codes may have rows in defunciones and none in the range of this table.
                If dtTC2.Rows.Count > 0 Then
                    ' For example, VALOR 500 and DD_DESC 40 give a DEDUCCION of 460.
                    Dim TotalTC As Object = dtTC2.Rows(0).Item("VALOR") - dtTC2.Rows(0).Item("DD_DESC")
                    Label56.Text = "MONTO: " & Format(dtTC2.Rows(0).Item("VALOR"), Trim(tCedu.Text) & "/Defunciones/" & Archivos.fecha_dmy)
                    Label55.Text = "DEDUCCION: " & Format(TotalTC, Trim(tCedu.Text) & "/Defunciones/" & Archivos.fecha_dmy)
                End If
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Splits the list on commas, trims each piece, adds one parameter per piece and returns that
    ''' many "?" markers joined by commas, in the same order. Duplicates are kept. An empty list
    ''' still yields one empty-string parameter and one marker, because Split returns a single empty
    ''' element.
    ''' </summary>
    Private Shared Function AgregarParametrosIn(ByVal cmd As OdbcCommand, ByVal lista As String) As String
        Dim marcas As New System.Collections.Generic.List(Of String)
        For Each valor As String In lista.Split(","c)
            ' The name uses the count before the add, so the first is @p0. Names stay distinct
            ' even if the command already holds parameters.
            cmd.Parameters.AddWithValue("@p" & cmd.Parameters.Count, valor.Trim())
            marcas.Add("?")
        Next
        Return String.Join(",", marcas)
    End Function

#End Region

End Class
