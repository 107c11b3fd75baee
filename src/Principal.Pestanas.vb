' Owner-drawn tab headers and several settings handlers for the main form are defined here. The
' two DrawItem handlers paint one tab per call: a white background with black text, or sea green
' with white text and a slightly larger rectangle when the tab is selected. Side-aligned tab
' controls are drawn through a rotated Graphics transform, which is reset before the handler
' returns. The checkbox handlers and GuardarResponsable_Click run at most one command built from
' Cadenas.Texto strings on a connection from BaseDatos.conexion, and Using disposes that
' connection when the block ends. The remaining handlers only open modal dialog forms.
Imports System.Data.Odbc

Partial Class Principal
    Inherits System.Windows.Forms.Form

    Friend WithEvents TabControl5 As System.Windows.Forms.TabControl
    Friend WithEvents TabControl4 As System.Windows.Forms.TabControl
    Friend WithEvents CheckBoxGlompsesManuales As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents CheckBoxNoRedondeaCero As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxNResponsable As System.Windows.Forms.TextBox
    Friend WithEvents RadioButtonNResponsable As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Six tab controls share this handler, so it reads the control from sender rather than from a
    ''' field. e.Index selects both the page whose text is drawn and the header rectangle it is
    ''' drawn in.
    ''' </summary>
    Private Sub TabControl4_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl4.DrawItem, FICHAS.DrawItem, pag_inventario.DrawItem, paginas_configuracion.DrawItem, PAGE_ventas.DrawItem, page_clientes.DrawItem
        Dim pestanasDibujadas As TabControl = DirectCast(sender, TabControl)
        Dim pagina As TabPage = pestanasDibujadas.TabPages(e.Index)
        Dim fondo As SolidBrush
        Dim rect As Rectangle = pestanasDibujadas.GetTabRect(e.Index)
        fondo = New SolidBrush(Color.White)
        Dim formato As StringFormat
        Dim pincel As SolidBrush = New SolidBrush(Color.Black)
        formato = New StringFormat()
        formato.Alignment = StringAlignment.Center
        formato.LineAlignment = StringAlignment.Center
        ' Inflate(2, 2) grows the rectangle by 2 pixels on every side. For example, 60x20 at
        ' (10,4) becomes 64x24 at (8,2), so the selected tab's fill covers a slightly larger area.
        If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
            fondo.Color = Color.MediumSeaGreen
            pincel.Color = Color.White
            rect.Inflate(2, 2)
        End If
        ' For side tabs, the origin moves to the rectangle's centre and the rectangle is rebuilt
        ' around that origin with width and height swapped. After rotating 90 degrees (right) or
        ' 270 degrees (left), the text then runs along the tab. For example, a 20x80 rectangle at
        ' (0,10) has its centre at (10,50) and becomes 80x20 at (-40,-10).
        If pestanasDibujadas.Alignment = TabAlignment.Left Or pestanasDibujadas.Alignment = TabAlignment.Right Then
            Dim centro As PointF
            Dim angulo As Single = 90
            If pestanasDibujadas.Alignment = TabAlignment.Left Then
                angulo = 270
            End If
            centro = New PointF(rect.Left + rect.Width \ 2, rect.Top + rect.Height \ 2)
            e.Graphics.TranslateTransform(centro.X, centro.Y)
            e.Graphics.RotateTransform(angulo)
            rect = New Rectangle(0 - rect.Height \ 2, 0 - rect.Width \ 2, rect.Height, rect.Width)
        End If
        e.Graphics.FillRectangle(fondo, rect)
        e.Graphics.DrawString(pagina.Text, e.Font, pincel, rect, formato)
        ' The reset must come after both draw calls. Otherwise the translation and rotation would
        ' stay on e.Graphics for whatever is drawn with it next.
        e.Graphics.ResetTransform()
        fondo.Dispose()
        pincel.Dispose()
        formato.Dispose()
    End Sub

    ''' <summary>
    ''' This does the same drawing as the shared handler above, but it is fixed to TabControl5
    ''' instead of reading sender.
    ''' </summary>
    Private Sub TabControl5_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl5.DrawItem
        Dim pagina As TabPage = TabControl5.TabPages(e.Index)
        Dim fondo As SolidBrush
        Dim rect As Rectangle = TabControl5.GetTabRect(e.Index)
        fondo = New SolidBrush(Color.White)
        Dim formato As StringFormat
        Dim pincel As SolidBrush = New SolidBrush(Color.Black)
        formato = New StringFormat()
        formato.Alignment = StringAlignment.Center
        formato.LineAlignment = StringAlignment.Center
        If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
            fondo.Color = Color.MediumSeaGreen
            pincel.Color = Color.White
            rect.Inflate(2, 2)
        End If
        If TabControl5.Alignment = TabAlignment.Left Or TabControl5.Alignment = TabAlignment.Right Then
            Dim centro As PointF
            Dim angulo As Single = 90
            If TabControl5.Alignment = TabAlignment.Left Then
                angulo = 270
            End If
            centro = New PointF(rect.Left + rect.Width \ 2, rect.Top + rect.Height \ 2)
            e.Graphics.TranslateTransform(centro.X, centro.Y)
            e.Graphics.RotateTransform(angulo)
            rect = New Rectangle(0 - rect.Height \ 2, 0 - rect.Width \ 2, rect.Height, rect.Width)
        End If
        e.Graphics.FillRectangle(fondo, rect)
        e.Graphics.DrawString(pagina.Text, e.Font, pincel, rect, formato)
        e.Graphics.ResetTransform()
        fondo.Dispose()
        pincel.Dispose()
        formato.Dispose()
    End Sub

    Private Sub Esperar(ByVal segundos As Integer)
        ' Waits by polling the millisecond tick count while DoEvents keeps the form processing
        ' messages, so other handlers can run during the wait. For example, Esperar(2) returns
        ' once TickCount has moved 2000 past its starting value.
        Dim limite As Long = My.Computer.Clock.TickCount + segundos * 1000
        While limite > My.Computer.Clock.TickCount
            Application.DoEvents()
        End While
    End Sub

    Private Sub CheckBoxGlompsesManuales_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxGlompsesManuales.CheckedChanged
        ' Asked only when the box gets checked: unchecking it, by hand or by the Cancel below, asks nothing.
        ' The database update runs only on OK. Cancel leaves the box unchecked.
        If Not CheckBoxGlompsesManuales.Checked Then Exit Sub
        Dim respuesta As DialogResult = MessageBox.Show(Cadenas.Texto(85536), Cadenas.Texto(5079), MessageBoxButtons.OKCancel, MessageBoxIcon.Hand)
        If respuesta = DialogResult.OK Then
            ' PictureBox3 is visible for the database update and the 2-second wait, and it is
            ' hidden again before the confirmation message appears.
            PictureBox3.Visible = True
            Using conexion As OdbcConnection = BaseDatos.conexion()
                Dim comando As OdbcCommand = New OdbcCommand(Cadenas.Texto(85706), conexion)
                comando.ExecuteNonQuery()
            End Using
            ' The box is already checked at this point, and assigning the same value raises no
            ' CheckedChanged, so this line does not trigger a second prompt.
            CheckBoxGlompsesManuales.Checked = True
            Esperar(2)
            PictureBox3.Visible = False
            MessageBox.Show(Cadenas.Texto(85932), Cadenas.Texto(5079), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Else
            CheckBoxGlompsesManuales.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' This runs on every change of the box, whether it is checked or unchecked, with a command
    ''' text that does not depend on its state. Setting TabPage11.Parent to Nothing removes the page
    ''' from its tab control, which hides its tab.
    ''' </summary>
    Private Sub CheckBoxOcultaPestana_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxOcultaPestana.CheckedChanged
        Using conexion As OdbcConnection = BaseDatos.conexion()
            Dim comando As OdbcCommand = New OdbcCommand(Cadenas.Texto(86037), conexion)
            comando.ExecuteNonQuery()
        End Using
        TabPage11.Parent = Nothing
    End Sub

    Private Sub CheckBoxNoRedondeaCero_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim valor As Object
        ' Only the Checked state counts as on. Unchecked and Indeterminate both store 0 and hide
        ' Label21 to Label23. The flag is appended to the command text as 1 or 0.
        If CheckBoxNoRedondeaCero.CheckState = CheckState.Checked Then
            valor = 1
            Label21.Visible = True
            Label22.Visible = True
            Label23.Visible = True
        Else
            valor = 0
            Label21.Visible = False
            Label22.Visible = False
            Label23.Visible = False
        End If
        Using conexion As OdbcConnection = BaseDatos.conexion()
            Dim comando As OdbcCommand = New OdbcCommand(Cadenas.Texto(86100) & valor, conexion)
            comando.ExecuteNonQuery()
        End Using
    End Sub

    Private Sub MostrarConfiguracion_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        My.Forms.FormConfiguracion.ShowDialog()
    End Sub

    Private Sub suficiente_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles suficiente.CheckedChanged
        ' This uses the same 1/0 flag pattern as CheckBoxNoRedondeaCero, appended to a different
        ' command text, and it changes nothing visible on the form.
        Dim valor As Object
        If suficiente.Checked Then
            valor = 1
        Else
            valor = 0
        End If
        Using conexion As OdbcConnection = BaseDatos.conexion()
            Dim comando As OdbcCommand = New OdbcCommand(Cadenas.Texto(86161) & valor, conexion)
            comando.ExecuteNonQuery()
        End Using
    End Sub

    Private Sub MostrarResponsables_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        My.Forms.FormResponsables.ShowDialog()
    End Sub

    Private Sub MostrarPesos_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        My.Forms.FormPesos.ShowDialog()
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
    End Sub

    Private Sub GuardarResponsable_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Using conexion As OdbcConnection = BaseDatos.conexion()
            Dim estado As String
            If RadioButtonNResponsable.Checked Then
                estado = Cadenas.Texto(86210)
            Else
                estado = Cadenas.Texto(54222)
            End If
            Dim comando As OdbcCommand
            ' The status text and the trimmed name are spliced between fixed text pieces. Each
            ' single quote in the name is doubled, so a'b is sent as a''b, which is how SQL writes
            ' a quote inside a quoted literal.
            Dim sql As String = Cadenas.Texto(86219) & Replace(Trim(TextBoxNResponsable.Text), "'", "''") & Cadenas.Texto(86296) & estado & Cadenas.Texto(3110)
            comando = New OdbcCommand(sql, conexion)
            comando.ExecuteNonQuery()
            ' The success message appears only after ExecuteNonQuery returns. If the command
            ' throws, no message is shown and the Using block still disposes the connection.
            MessageBox.Show(Cadenas.Texto(38386), Cadenas.Texto(2224), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Using
    End Sub
End Class
