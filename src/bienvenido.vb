' A setup wizard form that walks the user through the tab pages of fichas. It fills its controls
' from the ODBC database when it loads and writes them back only when the button on the last page
' is pressed. Campos links each settings table to a column list and to the controls that fill
' those columns in order. Loading and saving both walk that list, using Mostrar and Dato to
' convert between stored values and control contents. Cashier permissions are handled separately:
' choosing a grid row flushes the previous cashier's boxes to permisos and loads the new one's,
' tracked through codigo_cajero.
Imports System.Drawing.Printing
Imports System.Data.Odbc
Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class bienvenido
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The page order of fichas is the step order, because atras and siguiente move by
    ''' SelectedIndex; where datos sits decides from which step on the business name is required.
    ''' </summary>
    Friend WithEvents fichas As System.Windows.Forms.TabControl
    Friend WithEvents gracias As System.Windows.Forms.TabPage
    Friend WithEvents datos As System.Windows.Forms.TabPage
    Friend WithEvents ticket As System.Windows.Forms.TabPage
    Friend WithEvents cajeros As System.Windows.Forms.TabPage
    Friend WithEvents otros As System.Windows.Forms.TabPage
    Friend WithEvents listo As System.Windows.Forms.TabPage
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents rfc As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents responsable As System.Windows.Forms.TextBox
    Friend WithEvents telefono As System.Windows.Forms.TextBox
    Friend WithEvents domicilio As System.Windows.Forms.TextBox
    Friend WithEvents NEGOCIO As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents flogo As System.Windows.Forms.PictureBox
    Friend WithEvents impresora As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Ticket4 As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Ticket7 As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Ticket5 As System.Windows.Forms.TextBox
    Friend WithEvents Ticket6 As System.Windows.Forms.TextBox
    Friend WithEvents Ticket3 As System.Windows.Forms.TextBox
    Friend WithEvents Ticket2 As System.Windows.Forms.TextBox
    Friend WithEvents Ticket1 As System.Windows.Forms.TextBox
    Friend WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Button35 As System.Windows.Forms.Button
    Friend WithEvents Button34 As System.Windows.Forms.Button
    Friend WithEvents cajeroGrid As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Only the check boxes directly inside ccaja, cinventario, cventas, cclientes and
    ''' cconfiguracion on these pages are read by Casillas; a box placed anywhere else is never
    ''' stored as a permission.
    ''' </summary>
    Friend WithEvents permisos As System.Windows.Forms.TabControl
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage13 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage14 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage15 As System.Windows.Forms.TabPage
    Friend WithEvents ccaja As System.Windows.Forms.GroupBox
    Friend WithEvents ccorte As System.Windows.Forms.CheckBox
    Friend WithEvents cabonos As System.Windows.Forms.CheckBox
    Friend WithEvents cprecios As System.Windows.Forms.CheckBox
    Friend WithEvents csalidas As System.Windows.Forms.CheckBox
    Friend WithEvents centradas As System.Windows.Forms.CheckBox
    Friend WithEvents cinventario As System.Windows.Forms.GroupBox
    Friend WithEvents cinv_bajo As System.Windows.Forms.CheckBox
    Friend WithEvents modulo_inventario As System.Windows.Forms.CheckBox
    Friend WithEvents cajustes As System.Windows.Forms.CheckBox
    Friend WithEvents ctranspasos As System.Windows.Forms.CheckBox
    Friend WithEvents cdepartamentos As System.Windows.Forms.CheckBox
    Friend WithEvents cimpuestos As System.Windows.Forms.CheckBox
    Friend WithEvents cinveliminar As System.Windows.Forms.CheckBox
    Friend WithEvents cinvmodificar As System.Windows.Forms.CheckBox
    Friend WithEvents cinvagregar As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents cventas As System.Windows.Forms.GroupBox
    Friend WithEvents cvenperiodo As System.Windows.Forms.CheckBox
    Friend WithEvents cventicket As System.Windows.Forms.CheckBox
    Friend WithEvents modulo_ventas As System.Windows.Forms.CheckBox
    Friend WithEvents centsalid As System.Windows.Forms.CheckBox
    Friend WithEvents cvencajero As System.Windows.Forms.CheckBox
    Friend WithEvents cvenproducto As System.Windows.Forms.CheckBox
    Friend WithEvents cvendepartamento As System.Windows.Forms.CheckBox
    Friend WithEvents cvencliente As System.Windows.Forms.CheckBox
    Friend WithEvents cvenhistorico As System.Windows.Forms.CheckBox
    Friend WithEvents cclientes As System.Windows.Forms.GroupBox
    Friend WithEvents modulo_clientes As System.Windows.Forms.CheckBox
    Friend WithEvents cmovperiodo As System.Windows.Forms.CheckBox
    Friend WithEvents cmovcliente As System.Windows.Forms.CheckBox
    Friend WithEvents cclieeliminar As System.Windows.Forms.CheckBox
    Friend WithEvents ccliemodificar As System.Windows.Forms.CheckBox
    Friend WithEvents ccliagregar As System.Windows.Forms.CheckBox
    Friend WithEvents cconfiguracion As System.Windows.Forms.GroupBox
    Friend WithEvents crecargas As System.Windows.Forms.CheckBox
    Friend WithEvents cotros As System.Windows.Forms.CheckBox
    Friend WithEvents cbase As System.Windows.Forms.CheckBox
    Friend WithEvents ccajeros As System.Windows.Forms.CheckBox
    Friend WithEvents cticket As System.Windows.Forms.CheckBox
    Friend WithEvents cgenerales As System.Windows.Forms.CheckBox
    Friend WithEvents modulo_configuracion As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The Text of each of these five boxes is the nombre matched in forma_pago on load and save,
    ''' so changing a caption changes which row it reads and writes.
    ''' </summary>
    Friend WithEvents dolares As System.Windows.Forms.CheckBox
    Friend WithEvents credito As System.Windows.Forms.CheckBox
    Friend WithEvents vales As System.Windows.Forms.CheckBox
    Friend WithEvents tarjeta As System.Windows.Forms.CheckBox
    Friend WithEvents efectivo As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' prapido, CheckBox1, CheckBox2 and NumericUpDown1 are not in Campos, so Guardar writes none
    ''' of their values; this form only uses them to toggle enablement.
    ''' </summary>
    Friend WithEvents prapido As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents siguiente As System.Windows.Forms.Button
    Friend WithEvents atras As System.Windows.Forms.Button
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    ''' <summary>
    ''' Holds the chosen image's file path, which is what gets saved in the empre column, not the
    ''' image itself.
    ''' </summary>
    Friend WithEvents logo As System.Windows.Forms.TextBox
    Friend WithEvents Button37 As System.Windows.Forms.Button
    Friend WithEvents P8 As System.Windows.Forms.PictureBox
    Friend WithEvents P9 As System.Windows.Forms.PictureBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents fuentes As System.Windows.Forms.ComboBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    ''' <summary>
    ''' Lists installed printer names; what it saves depends on impresora, see Dato.
    ''' </summary>
    Friend WithEvents imp_instaladas As System.Windows.Forms.ComboBox
    Friend WithEvents todos As System.Windows.Forms.Label
    Friend WithEvents cajero As System.Windows.Forms.Label

    Public Sub New()
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the form's own resources are released even if disposing the
            ' component container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>The cashier whose permissions the cajeros step shows (codigo of cajeros), or 0.</summary>
    Private codigo_cajero As Integer

    ''' <summary>
    ''' Where each step's values go, as the rest of the program reads them: the table (one row each,
    ''' laid by base.sql), its columns and the control of each column. re_impresion is the settings
    ''' row Principal_Load reads (company, RFC, logo in empre, printer in pais, copies, font); datos_de_emp
    ''' is what facturar prints; Configuracion takes the ticket lines and sizes in the same columns
    ''' as Principal's btnGuardaDatos.
    ''' </summary>
    Private Function Campos() As Object()()
        ' Each entry is laid out as table, comma-separated columns, then one control per column in
        ' the same order. Loading pairs column i-2 with control i, and saving emits one parameter
        ' per column, so the two counts must match: re_impresion has six columns and six controls
        ' at positions 2 to 7.
        Return New Object()() { _
            New Object() {"re_impresion", "nombrec,rfc,empre,pais,cantidad_copias,fuente", NEGOCIO, rfc, logo, imp_instaladas, NumericUpDown5, fuentes}, _
            New Object() {"datos_de_emp", "nombre_com,calle,telefono,responsable", NEGOCIO, domicilio, telefono, responsable}, _
            New Object() {"Configuracion", "tamletra_ticket,product_fullname,exempl_ivainclient_pctdiscount,codigo_descuento,license_mode,Tienda,codigo_unidades,Localidad,Provincia", _
                          NumericUpDown3, NumericUpDown2, Ticket1, Ticket2, Ticket3, Ticket4, Ticket5, Ticket6, Ticket7}}
    End Function

    ''' <summary>True while nothing has been set up: the settings row that the main window reads has no business name,
    ''' or there is no cashier to log in with.</summary>
    Public Shared Function Pendiente() As Boolean
        ' The product of the two counts is zero as soon as either is zero, for example 1 named
        ' settings row times 0 cashiers gives 0, so a single scalar answers both conditions.
        Using cn As OdbcConnection = BaseDatos.conexion(), cmd As New OdbcCommand("SELECT (SELECT COUNT(*) FROM re_impresion WHERE nombrec <> '') * (SELECT COUNT(*) FROM cajeros)", cn)
            Return CInt(cmd.ExecuteScalar()) = 0
        End Using
    End Function

    ''' <summary>
    ''' The printer and font lists are filled before the stored values are applied, and the default
    ''' printer and the form's own font family are chosen first, so they remain selected when the
    ''' stored value is blank.
    ''' </summary>
    Private Sub bienvenido_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        For Each nombre As String In PrinterSettings.InstalledPrinters
            imp_instaladas.Items.Add(nombre)
        Next
        imp_instaladas.SelectedItem = New PrinterSettings().PrinterName
        For Each familia As FontFamily In FontFamily.Families
            fuentes.Items.Add(familia.Name)
        Next
        fuentes.SelectedItem = Font.FontFamily.Name
        Using cn As OdbcConnection = BaseDatos.conexion()
            For Each campo As Object() In Campos()
                ' Reads every row of the table but only the first is used, matching the UPDATE in
                ' Guardar, which writes the same values to all rows.
                Dim fila As DataTable = Leer(cn, "SELECT " & CStr(campo(1)) & " FROM " & CStr(campo(0)))
                For i As Integer = 2 To campo.Length - 1
                    ' Stored "" and "0" are skipped so controls keep their designer or default
                    ' values; a stored cantidad_copias of 0, for instance, leaves NumericUpDown5
                    ' unchanged.
                    If fila.Rows.Count > 0 AndAlso Not {"", "0"}.Contains(fila.Rows(0)(i - 2).ToString) Then Mostrar(campo(i), fila.Rows(0)(i - 2))
                Next
            Next
            Dim pagos As DataTable = Leer(cn, "SELECT nombre FROM forma_pago")
            For Each casilla As CheckBox In New CheckBox() {efectivo, tarjeta, vales, credito, dolares}
                ' With an empty forma_pago table the boxes keep their designer state; otherwise
                ' each box is checked exactly when a row carries its caption.
                If pagos.Rows.Count > 0 Then casilla.Checked = pagos.Select("nombre = '" & casilla.Text & "'").Length > 0
            Next
        End Using
        ' Binding the grid can raise SelectionChanged, which loads that cashier's permissions into
        ' the boxes.
        CargarCajeros()
        fichas.SelectedIndex = 0
        ' The handlers are called directly so the back button, the next button's text and the
        ' quick-charge enablement match the loaded values whether or not the assignments above
        ' raised their events.
        fichas_SelectedIndexChanged(fichas, EventArgs.Empty)
        prapido_CheckedChanged(prapido, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Shows a stored value in its control (the blank row of base.sql holds '' and 0, which stay unshown); a
    ''' printer stored as NINGUNA means no ticket printing.
    ''' </summary>
    Private Sub Mostrar(ByVal control As Control, ByVal valor As Object)
        If TypeOf control Is NumericUpDown Then
            Dim numero As NumericUpDown = control
            ' Clamped because assigning a value outside Minimum..Maximum throws
            ' ArgumentOutOfRangeException; a stored 50 with Maximum 20 shows 20.
            numero.Value = Math.Min(numero.Maximum, Math.Max(numero.Minimum, CDec(valor)))
        ElseIf control Is imp_instaladas AndAlso valor = "NINGUNA" Then
            impresora.Checked = False
        Else
            ' Combo boxes are also set through Text, so a stored printer or font name is shown
            ' even when it is missing from the list.
            control.Text = valor
        End If
    End Sub

    ''' <summary>
    ''' Inverse of Mostrar for saving: numeric boxes give their Decimal Value, and text is trimmed,
    ''' so a name of spaces saves as "".
    ''' </summary>
    Private Function Dato(ByVal control As Control) As Object
        If TypeOf control Is NumericUpDown Then Return CType(control, NumericUpDown).Value
        ' Whatever the list shows, an unchecked impresora stores NINGUNA, which Mostrar turns back
        ' into an unchecked box on the next load.
        If control Is imp_instaladas AndAlso Not impresora.Checked Then Return "NINGUNA"
        Return control.Text.Trim
    End Function

    ''' <summary>
    ''' ODBC binds ? markers by position, so the values must be passed in the order their markers
    ''' appear in sql; the parameter names carry no meaning. The table is fully loaded so its rows
    ''' can be used after the command is disposed.
    ''' </summary>
    Private Function Leer(ByVal cn As OdbcConnection, ByVal sql As String, ByVal ParamArray valores() As Object) As DataTable
        Dim tabla As New DataTable
        Using cmd As New OdbcCommand(sql, cn)
            For Each v In valores
                cmd.Parameters.AddWithValue("?", v)
            Next
            tabla.Load(cmd.ExecuteReader())
        End Using
        Return tabla
    End Function

    ''' <summary>
    ''' Same positional binding as Leer; the affected row count is discarded.
    ''' </summary>
    Private Sub Ejecutar(ByVal cn As OdbcConnection, ByVal sql As String, ByVal ParamArray valores() As Object)
        Using cmd As New OdbcCommand(sql, cn)
            For Each v In valores
                cmd.Parameters.AddWithValue("?", v)
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Sub CargarCajeros()
        Using cn As OdbcConnection = BaseDatos.conexion()
            ' The codigo column stays in the bound table, although hidden, because the selection
            ' handler and the remove button read Cells("codigo").
            cajeroGrid.DataSource = Leer(cn, "SELECT codigo, nombre, apodo, telefono FROM cajeros ORDER BY nombre")
            cajeroGrid.Columns("codigo").Visible = False
        End Using
    End Sub

    Private Sub fichas_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles fichas.SelectedIndexChanged
        ' Disabling atras on the first page is what keeps atras_Click from moving to index -1.
        atras.Enabled = fichas.SelectedIndex > 0
        siguiente.Text = If(fichas.SelectedTab Is listo, "Terminar", "Siguiente >")
    End Sub

    Private Sub atras_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles atras.Click
        fichas.SelectedIndex -= 1
    End Sub

    ''' <summary>
    ''' Goes to the next step; past the datos step the business name is required. On the last step it
    ''' saves everything and closes.
    ''' </summary>
    Private Sub siguiente_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles siguiente.Click
        ' Checked whenever the user is on datos or any later page, so the name can't be skipped by
        ' going forward and then coming back.
        If NEGOCIO.Text.Trim = "" AndAlso fichas.SelectedIndex >= fichas.TabPages.IndexOf(datos) Then
            fichas.SelectedTab = datos
            MessageBox.Show("Escriba el nombre del negocio", "Bienvenido", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            NEGOCIO.Focus()
        ElseIf fichas.SelectedTab Is listo Then
            ' Guardar runs before DialogResult is set; if it throws, the form stays open without
            ' reporting OK.
            Guardar()
            DialogResult = DialogResult.OK
            Close()
        Else
            ' Never runs past the end, because the last page is handled by the branch above.
            fichas.SelectedIndex += 1
        End If
    End Sub

    ''' <summary>
    ''' Writes every Campos table, then the payment options, then the current cashier's permissions.
    ''' </summary>
    Private Sub Guardar()
        Using cn As OdbcConnection = BaseDatos.conexion()
            For Each campo As Object() In Campos()
                Dim valores As New List(Of Object)
                For i As Integer = 2 To campo.Length - 1
                    valores.Add(Dato(campo(i)))
                Next
                ' The column list becomes the SET clause by replacing each comma with "=?," and
                ' appending "=?": "nombrec,rfc,empre" gives "nombrec=?,rfc=?,empre=?". There is no
                ' WHERE, so each row of the table receives the values.
                Ejecutar(cn, "UPDATE " & CStr(campo(0)) & " SET " & CStr(campo(1)).Replace(",", "=?,") & "=?", valores.ToArray())
            Next
            For Each casilla As CheckBox In New CheckBox() {efectivo, tarjeta, vales, credito, dolares}
                ' Deleting by name first keeps each option to at most one row, and leaves no row
                ' when the box is unchecked.
                Ejecutar(cn, "DELETE FROM forma_pago WHERE nombre=?", casilla.Text)
                ' The new id is one past the table's largest; COALESCE makes the first row get 1
                ' when the table is empty.
                If casilla.Checked Then Ejecutar(cn, "INSERT INTO forma_pago (idforma_pago, nombre) SELECT COALESCE(MAX(idforma_pago), 0) + 1, ? FROM forma_pago", casilla.Text)
            Next
        End Using
        ' Permissions are saved after the payment connection is closed, on a connection of their
        ' own.
        GuardarPermisos()
    End Sub

    ''' <summary>The permission boxes of the permisos pages; each is stored under its control name.</summary>
    Private Function Casillas() As IEnumerable(Of CheckBox)
        ' SelectMany flattens the five groups into one sequence; OfType looks only at direct
        ' children, so boxes nested in another container inside a group are not included.
        Return New GroupBox() {ccaja, cinventario, cventas, cclientes, cconfiguracion}.SelectMany(Function(g) g.Controls.OfType(Of CheckBox)())
    End Function

    Private Sub GuardarPermisos()
        ' Zero means no cashier is selected, so nothing is written.
        If codigo_cajero = 0 Then Return
        Using cn As OdbcConnection = BaseDatos.conexion()
            ' The set is replaced whole: all of the cashier's rows go, then one row per checked
            ' box, keyed by the box's Name, so renaming a box changes the stored permission key.
            Ejecutar(cn, "DELETE FROM permisos WHERE codigo=?", codigo_cajero)
            For Each casilla As CheckBox In Casillas()
                If casilla.Checked Then Ejecutar(cn, "INSERT INTO permisos (codigo, permiso) VALUES (?,?)", codigo_cajero, casilla.Name)
            Next
        End Using
    End Sub

    ''' <summary>Keeps the permissions of the cashier left, then shows those of the one chosen.</summary>
    Private Sub cajeroGrid_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cajeroGrid.SelectionChanged
        ' Must run before codigo_cajero changes; otherwise the boxes still showing the previous
        ' cashier would be saved under the new one.
        GuardarPermisos()
        ' Cleared first so that, when no row is current, later calls to GuardarPermisos write
        ' nothing.
        codigo_cajero = 0
        cajero.Text = ""
        If cajeroGrid.CurrentRow Is Nothing Then Return
        codigo_cajero = cajeroGrid.CurrentRow.Cells("codigo").Value
        cajero.Text = cajeroGrid.CurrentRow.Cells("apodo").Value.ToString
        Using cn As OdbcConnection = BaseDatos.conexion()
            Dim suyos As DataTable = Leer(cn, "SELECT permiso FROM permisos WHERE codigo=?", codigo_cajero)
            For Each casilla As CheckBox In Casillas()
                ' Every box is set, checked or not, so no state carries over from the previous
                ' cashier; permission rows with no matching box are ignored.
                casilla.Checked = suyos.Select("permiso = '" & casilla.Name & "'").Length > 0
            Next
        End Using
    End Sub

    Private Sub Button35_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button35.Click
        ' Short-circuits, so no question is asked when no cashier is selected.
        If codigo_cajero = 0 OrElse MessageBox.Show("¿Quitar al cajero " & cajero.Text & "?", "Cajeros", MessageBoxButtons.YesNo) = DialogResult.No Then Return
        Using cn As OdbcConnection = BaseDatos.conexion()
            ' The cashier's permission rows are removed before the cashier row itself.
            Ejecutar(cn, "DELETE FROM permisos WHERE codigo=?", codigo_cajero)
            Ejecutar(cn, "DELETE FROM cajeros WHERE codigo=?", codigo_cajero)
        End Using
        ' Reset before reloading, because rebinding raises SelectionChanged, whose GuardarPermisos
        ' would otherwise reinsert permissions for the removed code.
        codigo_cajero = 0
        CargarCajeros()
    End Sub

    Private Sub Button37_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button37.Click
        Using dialogo As New OpenFileDialog
            dialogo.Filter = "Imágenes|*.bmp;*.jpg;*.jpeg;*.png;*.gif"
            If dialogo.ShowDialog() = DialogResult.OK Then
                logo.Text = dialogo.FileName
                ' The preview loads from the path; only the path is kept in logo for saving.
                flogo.ImageLocation = dialogo.FileName
            End If
        End Using
    End Sub

    ''' <summary>A test ticket with the lines written, on the chosen printer, as many copies as asked.</summary>
    Private Sub Button26_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button26.Click
        ' Each copy builds and prints its own ticket object, so a value of 3 prints three separate
        ' tickets.
        For copia As Integer = 1 To NumericUpDown5.Value
            Dim prueba As New Global.PelbeTia.ticket
            ' Ticket1 to Ticket4 become header lines and Ticket5 to Ticket7 footer lines, around
            ' one fixed sample item.
            For Each linea As TextBox In New TextBox() {Ticket1, Ticket2, Ticket3, Ticket4}
                prueba.AnadirLineaCabeza(linea.Text)
            Next
            prueba.AnadirElemento("1", "Producto de prueba", "10.00")
            For Each linea As TextBox In New TextBox() {Ticket5, Ticket6, Ticket7}
                prueba.AnadeLineaAlPie(linea.Text)
            Next
            prueba.ImprimeTicket(imp_instaladas.Text)
        Next
    End Sub

    ''' <summary>Quick charge: its own options (ticket, drawer, copies) apply only while it is on.</summary>
    Private Sub prapido_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles prapido.CheckedChanged
        ' Only enablement changes; the checked states and the number stay as they were.
        CheckBox1.Enabled = prapido.Checked
        CheckBox2.Enabled = prapido.Checked
        NumericUpDown1.Enabled = prapido.Checked
    End Sub
    Private Sub Button34_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button34.Click
        ' The dialog is modal, so the grid reloads only after it closes, picking up any cashier
        ' added there.
        cajero_agregar.ShowDialog()
        CargarCajeros()
    End Sub
End Class
