' Handles the sales ledger and balance searches, the logo and ticket settings, a test ticket print
' and opening the ticket information dialog. Each database handler opens its own ODBC connection
' from BaseDatos.conexion inside a Using block, runs one or more commands on it in sequence, and
' loads each reader into a DataTable that is either bound to a grid or read for its first row. The
' currency symbol in txtSimboloDivisa and ModGlobal.Formato together shape every amount shown. The
' company and footer text boxes are both saved to Configuracion and printed on the test ticket,
' and txtRutaLogo links the chosen logo file to both picture boxes and to the database.
Imports System.Data.Odbc

Partial Public Class Principal
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtBuscaTicket As System.Windows.Forms.TextBox
    Friend WithEvents LogoPic As System.Windows.Forms.PictureBox
    Friend WithEvents pestanas As System.Windows.Forms.TabControl
    Friend WithEvents pagInfoLibGrid As System.Windows.Forms.TabPage
    Friend WithEvents lblFacturacionGrid As System.Windows.Forms.Label
    Friend WithEvents gridBuscaTickets As System.Windows.Forms.DataGridView
    Friend WithEvents txtRutaLogo As System.Windows.Forms.TextBox
    Friend WithEvents LogoEnPiePic As System.Windows.Forms.PictureBox
    Friend WithEvents dpkHastaFechaGrid As System.Windows.Forms.DateTimePicker
    Friend WithEvents dpkDesdeFechaGrid As System.Windows.Forms.DateTimePicker
    Friend WithEvents cboTipoVentaGrid As System.Windows.Forms.ComboBox
    Friend WithEvents gridLibVentas As System.Windows.Forms.DataGridView
    Friend WithEvents lblBalanceGrid As System.Windows.Forms.Label
    Friend WithEvents lbImporteVentas As System.Windows.Forms.Label
    Friend WithEvents gridControlesCaja As System.Windows.Forms.DataGridView
    Friend WithEvents lbGananciaDiaria As System.Windows.Forms.Label
    Friend WithEvents lbImporteCompras As System.Windows.Forms.Label
    Friend WithEvents dpkFechaFinalBalance As System.Windows.Forms.DateTimePicker
    Friend WithEvents dpkFechaInicioBalance As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtProvinciaEmpresa As System.Windows.Forms.TextBox
    Friend WithEvents txtUltimaLineaPie As System.Windows.Forms.TextBox
    Friend WithEvents nmupTamLetraTicket As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtPieTicket As System.Windows.Forms.TextBox
    Friend WithEvents txtFrasePieTicket As System.Windows.Forms.TextBox
    Friend WithEvents txtLocalidadEmpresa As System.Windows.Forms.TextBox
    Friend WithEvents txtCifEmpresa As System.Windows.Forms.TextBox
    Friend WithEvents txtCalleEmpresa As System.Windows.Forms.TextBox
    Friend WithEvents cboImpresoraTicket As System.Windows.Forms.ComboBox
    Friend WithEvents nmupAnchoTicket As System.Windows.Forms.NumericUpDown
    Friend WithEvents ckbMostrarBrutoNeto As System.Windows.Forms.CheckBox
    Friend WithEvents ckbLogoEnTicket As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Its trimmed text, a space and ModGlobal.Formato form the format string for every amount this
    ''' class displays, so changing it changes all grids and labels on the next search.
    ''' </summary>
    Friend WithEvents txtSimboloDivisa As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Fills the ledger grid and the two total labels for the chosen date range, running three
    ''' commands in turn on one connection.
    ''' </summary>
    Private Sub btnBuscaLibVenta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscaLibVenta.Click

        Using Conexion As OdbcConnection = BaseDatos.conexion()

            ' The picker text is parsed with CDate and rewritten as yyyy-MM-dd, so the query gets
            ' an unambiguous date whatever the culture's display format is.
            Dim dpkDesdeFechaGridValor As DateTime = CDate(dpkDesdeFechaGrid.Text)
            Dim LibDesdefechaGrid As String = dpkDesdeFechaGridValor.ToString("yyyy-MM-dd")
            Dim dpkHastaFechaGridValor As DateTime = CDate(dpkHastaFechaGrid.Text)
            Dim LibHastaFechaGrid As String = dpkHastaFechaGridValor.ToString("yyyy-MM-dd")

            'Busqueda DetalleVentaSeleccionada------------------------------------------
            Dim ComandoVentaLibBuscado As OdbcCommand = New OdbcCommand("select C.Codigo_contador AS 'Nº Contador',C.Producto As 'Producto',C.Fecha As 'Fecha',C.Cantidad As 'Cantidad',round(sum(C.Cantidad*C.Precio),2) As 'Coste Total', round(sum(C.Cantidad*C.Precio*2),2) as 'Importe Total' FROM Caja as C WHERE C.codigo_ticket>0 and C.Codigo_contador >0 and C.Fecha>=? and C.Fecha<=? and C.Tipo=?;", Conexion)
            ' ODBC binds "?" placeholders by position, not by name, so these three calls must stay
            ' in the same order as Fecha>=, Fecha<= and Tipo in the SQL.
            ComandoVentaLibBuscado.Parameters.AddWithValue("?", LibDesdefechaGrid)
            ComandoVentaLibBuscado.Parameters.AddWithValue("?", LibHastaFechaGrid)
            ' The type picked in the combo is sent in upper case, so "venta" and "VENTA" give the
            ' same search.
            ComandoVentaLibBuscado.Parameters.AddWithValue("?", cboTipoVentaGrid.Text.ToUpper)
            Dim DR As OdbcDataReader = ComandoVentaLibBuscado.ExecuteReader
            Dim DT As New DataTable
            DT.Load(DR)
            ' With no GROUP BY the two sums cover every matching row. For Cantidad 3 at Precio
            ' 1.50, Coste Total is 4.50 and Importe Total, which doubles it, is 9.00.
            gridLibVentas.DataSource = DT
            'para que el último elemento en el Grid aparezca con el signo del Euro
            gridLibVentas.Columns(5).DefaultCellStyle.Format = Trim(txtSimboloDivisa.Text) + " " & ModGlobal.Formato


            ' Buscar el importe de Caja que hay en la fecha de busqueda

            ' Primero encuentro el último registro de caja 
            Dim ComandoCajaFecha1 As OdbcCommand = New OdbcCommand("SELECT id_fecha as '_',(importe+importe_tpv) as 'importe' FROM Caja WHERE id_fecha>=? and id_fecha<=? and Tipo=? ORDER BY Codigo_Caja DESC LIMIT 1", Conexion)
            ' The Caja row with the highest Codigo_Caja in the range is taken as the figure, so
            ' the label shows that one record's importe+importe_tpv, not a sum over the period.
            ComandoCajaFecha1.Parameters.AddWithValue("?", LibDesdefechaGrid)
            ComandoCajaFecha1.Parameters.AddWithValue("?", LibHastaFechaGrid)
            ComandoCajaFecha1.Parameters.AddWithValue("?", cboTipoVentaGrid.Text.ToUpper)
            Dim DR1 As OdbcDataReader = ComandoCajaFecha1.ExecuteReader
            Dim DT1 As New DataTable
            DT1.Load(DR1)

            ' LIMIT 1 returns no row when the period has none of that type, and a row whose
            ' importe+importe_tpv is NULL when either term is NULL: both show 0.00.
            If DT1.Rows.Count = 0 OrElse IsDBNull(DT1.Rows(0)("importe")) Then
                lbImporteVentas.Text = "Total Facturas : " & Trim(txtSimboloDivisa.Text) & " 0.00"
            Else
                lbImporteVentas.Text = "Total Facturas : " & Format(DT1.Rows(0)("importe"), Trim(txtSimboloDivisa.Text) + " " & ModGlobal.Formato)
            End If


            ' Buscar el importe de compras en el balance de tienda de hoy (tambien en tipo caja)
            Dim ComandoCajaFecha2 As OdbcCommand = New OdbcCommand("SELECT id_fecha as '_',(importe+importe_tpv) as 'importe' FROM Caja WHERE Tipo='COMPRA' and id_fecha>=? and id_fecha<=? ORDER BY Codigo_Caja DESC LIMIT 1", Conexion)
            ' Same latest-record lookup, but the type is fixed to COMPRA in the SQL, so only two
            ' parameters are bound here.
            ComandoCajaFecha2.Parameters.AddWithValue("?", LibDesdefechaGrid)
            ComandoCajaFecha2.Parameters.AddWithValue("?", LibHastaFechaGrid)
            Dim DR2 As OdbcDataReader = ComandoCajaFecha2.ExecuteReader
            Dim DT2 As New DataTable
            DT2.Load(DR2)

            If DT2.Rows.Count = 0 OrElse IsDBNull(DT2.Rows(0)("importe")) Then
                lblBalanceGrid.Text = "Compras : " & Trim(txtSimboloDivisa.Text) & " 0.00"
            Else
                lblBalanceGrid.Text = "Compras : " & Format(DT2.Rows(0)("importe"), Trim(txtSimboloDivisa.Text) + " " & ModGlobal.Formato)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Fills the balance grid and the purchases and daily-gain labels for the balance date range.
    ''' </summary>
    Private Sub btnBuscaBalance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscaBalance.Click

        Using Conexion As OdbcConnection = BaseDatos.conexion()

            Dim dpkFechaInicioBalanceValor As DateTime = CDate(dpkFechaInicioBalance.Text)
            Dim BalanceDesdeFecha As String = dpkFechaInicioBalanceValor.ToString("yyyy-MM-dd")
            Dim dpkFechaFinalBalanceValor As DateTime = CDate(dpkFechaFinalBalance.Text)
            Dim BalanceHastaFecha As String = dpkFechaFinalBalanceValor.ToString("yyyy-MM-dd")

            ' Unlike the sales search, the dates are spliced into the SQL text as yyyy-MM-dd
            ' strings, with no type filter, so every type in the range is summed.
            Dim ComandoVentasBalance As OdbcCommand = New OdbcCommand("select C.Codigo_contador AS 'Nº Contador',C.Producto As 'Producto',C.Fecha As 'Fecha',C.Cantidad As 'Cantidad',round(sum(C.Cantidad*C.Precio),2) As 'Coste Total', round(sum(C.Cantidad*C.Precio*2),2) as 'Importe Total' FROM Caja as C WHERE C.codigo_ticket>0 and C.Codigo_contador >0 and C.Fecha>='" & BalanceDesdeFecha & "' and C.Fecha<='" & BalanceHastaFecha & "';", Conexion)
            Dim DR As OdbcDataReader = ComandoVentasBalance.ExecuteReader
            Dim DT As New DataTable
            DT.Load(DR)
            gridControlesCaja.DataSource = DT
            'para que el último elemento en el Grid aparezca con el signo del Euro
            gridControlesCaja.Columns(5).DefaultCellStyle.Format = Trim(txtSimboloDivisa.Text) + " " & ModGlobal.Formato

            Dim ComandoCajaBalance1 As OdbcCommand = New OdbcCommand("" & BalanceDesdeFecha & "' and C.Fecha<='" & BalanceHastaFecha & "';", Conexion)
            Dim DR1 As OdbcDataReader = ComandoCajaBalance1.ExecuteReader
            Dim DT1 As New DataTable
            DT1.Load(DR1)

            If IsDBNull(DT1.Rows(0)("importe")) Then
                lbImporteCompras.Text = "" & Trim(txtSimboloDivisa.Text) & " 0.00"
            Else
                lbImporteCompras.Text = "Total Facturas : " & Format(DT1.Rows(0)("importe"), Trim(txtSimboloDivisa.Text) + " " & ModGlobal.Formato)
            End If

            Dim ComandoCajaBalance2 As OdbcCommand = New OdbcCommand("" & BalanceDesdeFecha & "' and C.Fecha<='" & BalanceHastaFecha & "';", Conexion)
            Dim DR2 As OdbcDataReader = ComandoCajaBalance2.ExecuteReader
            Dim DT2 As New DataTable
            DT2.Load(DR2)

            If IsDBNull(DT2.Rows(0)("importe")) Then
                lbGananciaDiaria.Text = "" & Trim(txtSimboloDivisa.Text) & " 0.00"
            Else
                lbGananciaDiaria.Text = "" & Format(DT2.Rows(0)("importe"), Trim(txtSimboloDivisa.Text) + " " & ModGlobal.Formato)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Lets the user choose an image file, shows it in both logo boxes and stores its path in the
    ''' database.
    ''' </summary>
    Private Sub btnCargaLogo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCargaLogo.Click

        ' Creamos la ventana de diálogo para abrir las fotos
        Dim DialogoOpen As New OpenFileDialog

        If DialogoOpen.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim indice As Integer
            Dim RutaDelArchivo As String
            Dim NombreDelArchivo As String

            ' FileName from the dialog is a full path. Splitting at the last separator of this
            ' system turns C:\img\logo.png into "C:\img" and "logo.png", and joining them back gives
            ' the same path.
            indice = DialogoOpen.FileName.LastIndexOf(IO.Path.DirectorySeparatorChar)
            ' Remove drops everything from the last separator onward, keeping only the folder.
            RutaDelArchivo = DialogoOpen.FileName.Remove(indice, DialogoOpen.FileName.Length - indice)
            NombreDelArchivo = DialogoOpen.FileName.Substring(indice + 1)

            'Pasamos el logo a la caja de texto
            txtRutaLogo.Text = RutaDelArchivo & IO.Path.DirectorySeparatorChar & NombreDelArchivo

            'Pasamos la foto elegida a la caja Picture
            LogoEnPiePic.ImageLocation = txtRutaLogo.Text
            ' Both boxes load from the same path, so the ticket preview and the footer preview
            ' always show the same file.
            LogoPic.ImageLocation = txtRutaLogo.Text

            'Creamos la conexión
            Using Conexion As OdbcConnection = BaseDatos.conexion()

                ' Grabamos la ruta del logo en la base de datos
                Dim Comando As OdbcCommand = New OdbcCommand("UPDATE Configuracion SET Nombre_Propietario = ?;", Conexion)
                Comando.Parameters.AddWithValue("?", txtRutaLogo.Text)
                Comando.ExecuteNonQuery
            End Using
            MessageBox.Show("Logo cargado con éxito", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Setting Parent to Nothing takes the tab page out of pestanas without disposing it, so
    ''' MostrarInfoLibGrid can put the same page back.
    ''' </summary>
    Private Sub OcultarInfoLibGrid(ByVal sender As Object, ByVal e As EventArgs)
        pagInfoLibGrid.Parent = Nothing
    End Sub

    Private Sub MostrarInfoLibGrid(ByVal sender As Object, ByVal e As EventArgs)
        ' Assigning pestanas as Parent adds the page back into the tab control's pages.
        pagInfoLibGrid.Parent = pestanas
    End Sub

    ''' <summary>
    ''' Saves the ticket layout and company text fields in one UPDATE that, with no WHERE clause,
    ''' affects every Configuracion row.
    ''' </summary>
    Private Sub btnGuardaDatos_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGuardaDatos.Click

        Using Conexion As OdbcConnection = BaseDatos.conexion()
            Dim ComandoGuardaDatos As OdbcCommand

            ' Grabamos los Datos en la base de datos
            ComandoGuardaDatos = New OdbcCommand("UPDATE Configuracion SET tamletra_ticket=?,product_fullname=?,exempl_ivainclient_pctdiscount=?,codigo_descuento=?,license_mode=?,Tienda=?,codigo_unidades=?,Localidad=?,Provincia=?;", Conexion)
            ' Positional binding maps these values in order: font size to tamletra_ticket, width
            ' as text to product_fullname, street to exempl_ivainclient_pctdiscount, CIF to
            ' codigo_descuento, town to license_mode, province to Tienda, and the three footer
            ' lines to codigo_unidades, Localidad and Provincia. Adding or moving a value shifts
            ' every column after it.
            ComandoGuardaDatos.Parameters.AddWithValue("?", nmupTamLetraTicket.Value)
            ComandoGuardaDatos.Parameters.AddWithValue("?", nmupAnchoTicket.Value.ToString())
            ComandoGuardaDatos.Parameters.AddWithValue("?", Trim(txtCalleEmpresa.Text))
            ComandoGuardaDatos.Parameters.AddWithValue("?", Trim(txtCifEmpresa.Text))
            ComandoGuardaDatos.Parameters.AddWithValue("?", Trim(txtLocalidadEmpresa.Text))
            ComandoGuardaDatos.Parameters.AddWithValue("?", Trim(txtProvinciaEmpresa.Text))
            ComandoGuardaDatos.Parameters.AddWithValue("?", Trim(txtPieTicket.Text))
            ComandoGuardaDatos.Parameters.AddWithValue("?", Trim(txtFrasePieTicket.Text))
            ComandoGuardaDatos.Parameters.AddWithValue("?", Trim(txtUltimaLineaPie.Text))
            ComandoGuardaDatos.ExecuteNonQuery()
        End Using

        MessageBox.Show("Los Datos han sido modificados", "Aviso")

    End Sub

    ''' <summary>
    ''' Prints a sample ticket with fixed items and totals so the layout settings can be checked on
    ''' paper.
    ''' </summary>
    Private Sub btnImprimePrueba1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnImprimePrueba1.Click
        ' The combo holds the text "No se ha encontrado" when no printer was found, and then only
        ' the warning is shown.
        If cboImpresoraTicket.Text <> "No se ha encontrado" Then

            ' Creamos un ticket
            Dim UnTicket As New ticket

            If ckbLogoEnTicket.Checked Then
                ' Whatever LogoPic currently shows becomes the header image, so a logo picked with
                ' btnCargaLogo is printed without reloading it.
                UnTicket.HeaderImage = LogoPic.Image
            End If

            ' The same four trimmed company fields that btnGuardaDatos saves are used here, so
            ' what is printed matches what would be stored.
            UnTicket.AnadirLineaCabeza(Trim(txtCalleEmpresa.Text))
            UnTicket.AnadirLineaCabeza(Trim(txtCifEmpresa.Text))
            UnTicket.AnadirLineaCabeza(Trim(txtLocalidadEmpresa.Text))
            UnTicket.AnadirLineaCabeza(Trim(txtProvinciaEmpresa.Text))

            UnTicket.AnadirLineaSubcabeza("Ticket nº : ")
            ' The counter number is whatever text lblFacturacionGrid holds at the moment of
            ' printing.
            UnTicket.AnadirLineaSubcabeza("Nº Contador : " & lblFacturacionGrid.Text)

            UnTicket.AnadirLineaSubcabeza("Fecha : " & Date.Now.ToShortDateString + " @ " + Date.Now.ToShortTimeString)

            ' Parte donde se añaden los elementos
            UnTicket.AnadirElemento("Producto de prueba 1", "10.00", "2%")
            UnTicket.AnadirElemento("Producto de prueba 2", "20.00", "5%")

            'Pie de Tickets si se quiere que aparezcan los totales:
            If ckbMostrarBrutoNeto.Checked Then
                ' The sample figures add up: Bruto 5.00 plus Neto 8.00 gives the Total of 13.00,
                ' and 25.00 received minus 13.00 gives the 12.00 change.
                UnTicket.AnadirTotal("Bruto :", "5.00")
                UnTicket.AnadirTotal("Neto :", "8.00")
            End If

            UnTicket.AnadirTotal("Total :", "13.00")
            UnTicket.AnadirTotal("", "")

            UnTicket.AnadirTotal("Cantidad Recibida :", "25.00")
            UnTicket.AnadirTotal("Cambio :", "12.00")
            UnTicket.AnadirTotal("", "")
            ' Parte donde se añade lo que quiera que aparezca en el pie
            UnTicket.AnadeLineaAlPie(Trim(txtPieTicket.Text))
            UnTicket.AnadeLineaAlPie(Trim(txtFrasePieTicket.Text))
            UnTicket.AnadeLineaAlPie(Trim(txtUltimaLineaPie.Text))

            ' Header, sub-header, item, total and footer lines are all added before this call,
            ' which receives the printer name shown in the combo.
            UnTicket.ImprimeTicket(cboImpresoraTicket.Text)
        Else
            MessageBox.Show("No ha sido encontrado su tipo de impresora, ahora se va a configurar esto, debe rellenar los campos del Ticket abajo, cuando haya terminado vuelva e imprima una factura de prueba, ¡recuerda! debe estar copnfigurador el Ticket previamente. En caso de no estar configurado, ve a Herramientas-Configuración del Ticket para hacerlo", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub btnBuscarTicket1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBuscarTicket1.Click
        ' The information dialog opens modally only when the search grid has rows. Otherwise focus
        ' goes back to the search box so a ticket can be entered.
        If gridBuscaTickets.RowCount > 0 Then
            My.Forms.PantallaDeInformacion.ShowDialog()
        Else
            txtBuscaTicket.Focus()
        End If

    End Sub
End Class
