Imports System.Data.Odbc
Imports System.Drawing.Printing

''' <summary>
''' The sale being charged at this till (its lines in VENTAS_DETALLE) with the receipt settings
''' (config_caja) that cobrar, the cash cut and the reprint print with. COBRAR opens cobrar.
''' </summary>
Public Class General
    Inherits Form

    ''' <summary>
    ''' lbl_number holds the sale number Cargar finds, CANT the pieces, total the currency symbol
    ''' plus the amount, and gran_TOTAL that same text after the word TOTAL.
    ''' </summary>
    Friend WithEvents lbl_number, NOM, tot, total, gran_TOTAL, CANT As Label
    Friend WithEvents cliente, C0_CLIENTE, USD As TextBox
    Friend WithEvents c0_inf As DataGridView
    Friend WithEvents cobrar_venta As Button
    Friend WithEvents c0_impre As ComboBox
    Friend WithEvents C0_imagen, truncar, c0_vend, c0_subto As CheckBox
    Friend WithEvents C0_LOGO As PictureBox
    Friend WithEvents lblrazon, C0_direccion, C0_RFC, C0_telefono, C0_MES1, C0_MES2, C0_MES3 As Label
    Friend WithEvents numcar As NumericUpDown

    Public Sub New()
        InitializeComponent()
        ' The printer list is filled before the saved settings are applied, so the stored printer
        ' name is set after the choices exist.
        For Each p As String In PrinterSettings.InstalledPrinters
            c0_impre.Items.Add(p)
        Next
        ' Ajustes also sets caja_id and own.cdd, which Cargar filters by; with no config_caja row
        ' the designer defaults stay.
        Dim a As DataRow = Ajustes()
        If a Is Nothing Then Return
        lblrazon.Text = a("negocio") : C0_direccion.Text = a("direccion") : C0_RFC.Text = a("rfc") : C0_telefono.Text = a("telefono")
        C0_MES1.Text = a("pie1") : C0_MES2.Text = a("pie2") : C0_MES3.Text = a("pie3")
        ' Flag columns count as checked only when they equal 1.
        c0_impre.Text = a("impresora") : C0_imagen.Checked = a("imprimir_logo") = 1
        If a("logo") <> "" AndAlso IO.File.Exists(a("logo")) Then C0_LOGO.Image = Image.FromFile(a("logo"))
        ' numcar accepts 0 to 200, so a stored max_caracteres outside that range makes this
        ' assignment throw.
        numcar.Value = a("max_caracteres") : truncar.Checked = a("truncar") = 1
        c0_vend.Checked = a("cajon") = 1 : c0_subto.Checked = a("subtotal") = 1
        tot.Text = a("moneda")
    End Sub

    Private Sub InitializeComponent()
        Dim rotulo = Function(t As String, x As Integer, y As Integer) New Label With {.Text = t, .Location = New Point(x, y), .AutoSize = True}
        lbl_number = New Label With {.Location = New Point(90, 12), .AutoSize = True, .Text = "0"}
        NOM = New Label With {.Location = New Point(300, 12), .AutoSize = True}
        cliente = New TextBox With {.Location = New Point(90, 40), .Width = 150}
        C0_CLIENTE = New TextBox With {.Location = New Point(90, 68), .Width = 250}
        USD = New TextBox With {.Location = New Point(90, 96), .Width = 150, .Text = "DOLARES"}
        c0_inf = New DataGridView With {.Location = New Point(12, 126), .Size = New Size(460, 230), .ReadOnly = True,
                                        .AllowUserToAddRows = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
        CANT = New Label With {.Location = New Point(12, 366), .AutoSize = True, .Text = "0"}
        tot = New Label With {.Location = New Point(120, 366), .AutoSize = True, .Text = "$"}
        gran_TOTAL = New Label With {.Location = New Point(160, 366), .AutoSize = True, .Text = "TOTAL $0.00"}
        total = New Label With {.Location = New Point(300, 360), .AutoSize = True, .Text = "$0.00", .Font = New Font("Arial", 16, FontStyle.Bold)}
        cobrar_venta = New Button With {.Location = New Point(372, 396), .Size = New Size(100, 30), .Text = "COBRAR", .Enabled = False}
        Dim ajustes As New GroupBox With {.Text = "Ticket", .Location = New Point(490, 12), .Size = New Size(260, 414)}
        c0_impre = New ComboBox With {.Location = New Point(10, 22), .Width = 240, .Text = "NINGUNA"}
        C0_imagen = New CheckBox With {.Location = New Point(10, 50), .Text = "Logo", .AutoSize = True}
        C0_LOGO = New PictureBox With {.Location = New Point(150, 50), .Size = New Size(100, 50), .SizeMode = PictureBoxSizeMode.Zoom}
        lblrazon = rotulo("", 10, 110) : C0_direccion = rotulo("", 10, 130) : C0_RFC = rotulo("", 10, 150) : C0_telefono = rotulo("", 10, 170)
        C0_MES1 = rotulo("", 10, 200) : C0_MES2 = rotulo("", 10, 220) : C0_MES3 = rotulo("", 10, 240)
        numcar = New NumericUpDown With {.Location = New Point(120, 270), .Width = 60, .Maximum = 200, .Value = 20}
        truncar = New CheckBox With {.Location = New Point(10, 300), .Text = "Truncar descripción", .AutoSize = True}
        c0_vend = New CheckBox With {.Location = New Point(10, 325), .Text = "Abrir cajón", .AutoSize = True}
        c0_subto = New CheckBox With {.Location = New Point(10, 350), .Text = "Imprimir subtotal", .AutoSize = True}
        ajustes.Controls.AddRange({c0_impre, C0_imagen, C0_LOGO, lblrazon, C0_direccion, C0_RFC, C0_telefono, C0_MES1, C0_MES2, C0_MES3,
                                   rotulo("Caracteres", 10, 272), numcar, truncar, c0_vend, c0_subto})
        Controls.AddRange({rotulo("Venta Nº", 12, 12), lbl_number, rotulo("Cajero", 240, 12), NOM, rotulo("Código", 12, 43), cliente,
                           rotulo("Cliente", 12, 71), C0_CLIENTE, rotulo("Empleado", 12, 99), USD, c0_inf, CANT, tot, gran_TOTAL, total,
                           cobrar_venta, ajustes})
        ClientSize = New Size(764, 440)
        Text = "Venta"
    End Sub

    ''' <summary>Shows this till's open sale: its number, lines, pieces and total.</summary>
    Public Sub Cargar()
        NOM.Text = Login.LabelLogin.Text
        Using cn As OdbcConnection = BaseDatos.conexion()
            ' The highest VEN_ID among this till's lines is taken as the open sale.
            Dim cmd As New OdbcCommand("SELECT MAX(VEN_ID) FROM VENTAS_DETALLE WHERE CAJA=?", cn)
            cmd.Parameters.AddWithValue("?", caja_id)
            lbl_number.Text = cmd.ExecuteScalar().ToString()
            Dim da As New OdbcDataAdapter("SELECT ART_ID,VEN_CANTIDADPRODUCTO,ART_DESCRIPCION,total FROM VENTAS_DETALLE WHERE VEN_ID=? AND CAJA=?", cn)
            ' ODBC parameters are positional: the sale number must be added before the till,
            ' matching the order of the question marks.
            da.SelectCommand.Parameters.AddWithValue("?", lbl_number.Text)
            da.SelectCommand.Parameters.AddWithValue("?", caja_id)
            Dim dt As New DataTable
            da.Fill(dt)
            c0_inf.DataSource = dt
            ' On an empty table Compute returns DBNull, which is shown as 0; for example, lines of
            ' 12.5 and 7.5 sum to 20, shown as $20.00 when tot holds $.
            Dim suma As Object = dt.Compute("SUM(total)", "")
            Dim piezas As Object = dt.Compute("SUM(VEN_CANTIDADPRODUCTO)", "")
            total.Text = Trim(tot.Text) & Format(If(IsDBNull(suma), 0, suma), "0.00")
            gran_TOTAL.Text = "TOTAL " & total.Text
            CANT.Text = If(IsDBNull(piezas), 0, piezas).ToString()
            cobrar_venta.Enabled = dt.Rows.Count > 0
        End Using
    End Sub

    ''' <summary>
    ''' Handling Activated as well reloads the sale each time the window regains focus.
    ''' </summary>
    Private Sub General_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load, MyBase.Activated
        Cargar()
    End Sub

    Private Sub cobrar_venta_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cobrar_venta.Click
        Using f As New cobrar
            f.ShowDialog()
        End Using
        Cargar()
    End Sub
End Class
