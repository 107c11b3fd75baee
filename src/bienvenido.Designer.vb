Partial Class bienvenido
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Creates the wizard: the outer pages of fichas (gracias, datos, ticket, cajeros, otros, listo)
    ''' with their controls, the nested permisos pages, and the buttons below.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        fichas = New TabControl : gracias = New TabPage("Bienvenido") : datos = New TabPage("Negocio")
        ticket = New TabPage("Ticket") : cajeros = New TabPage("Cajeros") : otros = New TabPage("Otros") : listo = New TabPage("Listo")
        Label1 = New Label : Label2 = New Label : Label3 = New Label
        Panel2 = New Panel : NEGOCIO = New TextBox : domicilio = New TextBox : telefono = New TextBox : responsable = New TextBox : rfc = New TextBox
        Label4 = New Label : Label5 = New Label : Label6 = New Label : Label7 = New Label : Label42 = New Label : Label8 = New Label
        GroupBox16 = New GroupBox : flogo = New PictureBox : logo = New TextBox : Button37 = New Button : impresora = New CheckBox : Label9 = New Label
        Panel6 = New Panel : NumericUpDown5 = New NumericUpDown : Button26 = New Button : Panel12 = New Panel
        Ticket1 = New TextBox : Ticket2 = New TextBox : Ticket3 = New TextBox : Ticket4 = New TextBox : Ticket5 = New TextBox : Ticket6 = New TextBox : Ticket7 = New TextBox
        Label10 = New Label : Label23 = New Label : Label25 = New Label : Label27 = New Label : Label36 = New Label : Label38 = New Label : Label41 = New Label
        Label51 = New Label : Label52 = New Label : Label53 = New Label : Label54 = New Label : Label55 = New Label : Label44 = New Label : Label45 = New Label
        NumericUpDown2 = New NumericUpDown : NumericUpDown3 = New NumericUpDown
        ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer : LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape : LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape
        PictureBox1 = New PictureBox : PictureBox3 = New PictureBox : Label11 = New Label : P8 = New PictureBox : P9 = New PictureBox
        Label56 = New Label : imp_instaladas = New ComboBox : Label57 = New Label : fuentes = New ComboBox
        Panel3 = New Panel : cajeroGrid = New DataGridView : Button34 = New Button : Button35 = New Button : todos = New Label : cajero = New Label
        permisos = New TabControl : TabPage11 = New TabPage("Caja") : TabPage12 = New TabPage("Inventario") : TabPage13 = New TabPage("Ventas")
        TabPage14 = New TabPage("Clientes") : TabPage15 = New TabPage("Configuración")
        ccaja = New GroupBox : ccorte = New CheckBox : cabonos = New CheckBox : cprecios = New CheckBox : csalidas = New CheckBox : centradas = New CheckBox
        cinventario = New GroupBox : modulo_inventario = New CheckBox : cinv_bajo = New CheckBox : cajustes = New CheckBox : ctranspasos = New CheckBox
        cdepartamentos = New CheckBox : cimpuestos = New CheckBox : cinveliminar = New CheckBox : cinvmodificar = New CheckBox : cinvagregar = New CheckBox : PictureBox4 = New PictureBox
        cventas = New GroupBox : modulo_ventas = New CheckBox : cvenperiodo = New CheckBox : cventicket = New CheckBox : centsalid = New CheckBox : cvencajero = New CheckBox
        cvenproducto = New CheckBox : cvendepartamento = New CheckBox : cvencliente = New CheckBox : cvenhistorico = New CheckBox
        cclientes = New GroupBox : modulo_clientes = New CheckBox : cmovperiodo = New CheckBox : cmovcliente = New CheckBox : cclieeliminar = New CheckBox
        ccliemodificar = New CheckBox : ccliagregar = New CheckBox
        cconfiguracion = New GroupBox : modulo_configuracion = New CheckBox : crecargas = New CheckBox : cotros = New CheckBox : cbase = New CheckBox
        ccajeros = New CheckBox : cticket = New CheckBox : cgenerales = New CheckBox
        GroupBox1 = New GroupBox : efectivo = New CheckBox : tarjeta = New CheckBox : vales = New CheckBox : credito = New CheckBox : dolares = New CheckBox
        GroupBox2 = New GroupBox : prapido = New CheckBox : CheckBox1 = New CheckBox : CheckBox2 = New CheckBox : NumericUpDown1 = New NumericUpDown
        Label16 = New Label : Label17 = New Label : Label18 = New Label
        PictureBox2 = New PictureBox : PictureBox5 = New PictureBox : PictureBox6 = New PictureBox : PictureBox7 = New PictureBox
        Label12 = New Label : Label13 = New Label : Label14 = New Label : Label15 = New Label
        siguiente = New Button : atras = New Button
        ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer : LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape

        Poner(Me, fichas, 8, 8, 644, 446)
        fichas.TabPages.AddRange(New TabPage() {gracias, datos, ticket, cajeros, otros, listo})
        'gracias
        Poner(gracias, Label1, 20, 20, 590, 30, "Bienvenido a PelbeTia")
        Label1.Font = New Font(Font.FontFamily, 14, FontStyle.Bold)
        Poner(gracias, Label2, 20, 70, 590, 40, "Gracias por elegir PelbeTia, el punto de venta de su negocio.")
        Poner(gracias, Label3, 20, 120, 590, 80, "Este asistente deja listos los datos del negocio, el ticket, los cajeros y las formas de pago. Pulse Siguiente para continuar.")
        'datos
        Poner(datos, Label8, 20, 15, 590, 25, "Datos del negocio")
        Poner(datos, Panel2, 20, 50, 590, 200)
        Poner(Panel2, Label4, 10, 15, 150, 20, "Nombre del negocio:")
        Poner(Panel2, NEGOCIO, 170, 12, 400, 22)
        Poner(Panel2, Label5, 10, 50, 150, 20, "Domicilio:")
        Poner(Panel2, domicilio, 170, 47, 400, 22)
        Poner(Panel2, Label6, 10, 85, 150, 20, "Teléfono:")
        Poner(Panel2, telefono, 170, 82, 200, 22)
        Poner(Panel2, Label7, 10, 120, 150, 20, "Responsable:")
        Poner(Panel2, responsable, 170, 117, 400, 22)
        Poner(Panel2, Label42, 10, 155, 150, 20, "RFC:")
        Poner(Panel2, rfc, 170, 152, 200, 22)
        'ticket
        Poner(ticket, GroupBox16, 10, 5, 300, 150, "Logotipo")
        Poner(GroupBox16, flogo, 10, 20, 120, 80)
        flogo.SizeMode = PictureBoxSizeMode.Zoom
        Poner(GroupBox16, logo, 10, 112, 200, 22)
        Poner(GroupBox16, Button37, 215, 110, 75, 26, "Buscar...")
        Poner(ticket, impresora, 320, 10, 250, 22, "Imprimir ticket")
        impresora.Checked = True
        Poner(ticket, PictureBox1, 600, 10, 20, 20)
        Poner(ticket, Label56, 320, 42, 80, 20, "Impresora:")
        Poner(ticket, imp_instaladas, 400, 40, 200, 22)
        imp_instaladas.DropDownStyle = ComboBoxStyle.DropDownList
        Poner(ticket, P8, 605, 40, 20, 20)
        Poner(ticket, Label57, 320, 72, 80, 20, "Fuente:")
        Poner(ticket, fuentes, 400, 70, 200, 22)
        fuentes.DropDownStyle = ComboBoxStyle.DropDownList
        Poner(ticket, P9, 605, 70, 20, 20)
        Poner(ticket, Label9, 320, 104, 80, 20, "Copias:")
        Poner(ticket, Panel6, 400, 98, 220, 32)
        Poner(Panel6, NumericUpDown5, 0, 4, 60, 22)
        NumericUpDown5.Minimum = 1 : NumericUpDown5.Maximum = 10
        Poner(Panel6, Button26, 70, 2, 120, 26, "Imprimir prueba")
        Poner(ticket, PictureBox3, 320, 134, 20, 20)
        Poner(ticket, Label11, 345, 136, 275, 20, "El ticket sale por la impresora elegida.")
        Poner(ticket, Panel12, 10, 160, 616, 250)
        Poner(Panel12, Label10, 5, 3, 100, 20, "Encabezado")
        Poner(Panel12, Label27, 105, 3, 200, 20, "(arriba de cada ticket)")
        Poner(Panel12, Label23, 5, 133, 100, 20, "Pie")
        Poner(Panel12, Label36, 105, 133, 200, 20, "(abajo de cada ticket)")
        Dim lineas() As TextBox = {Ticket1, Ticket2, Ticket3, Ticket4, Ticket5, Ticket6, Ticket7}
        Dim rotulos() As Label = {Label55, Label54, Label53, Label52, Label51, Label41, Label38}
        For i As Integer = 0 To 6
            Dim y As Integer = If(i < 4, 24 + 27 * i, 154 + 27 * (i - 4))
            Poner(Panel12, rotulos(i), 5, y + 3, 70, 20, "Línea " & (i + 1))
            Poner(Panel12, lineas(i), 80, y, 310, 22)
        Next
        Poner(Panel12, Label45, 410, 24, 130, 20, "Tamaño de letra:")
        Poner(Panel12, NumericUpDown3, 545, 22, 60, 22)
        NumericUpDown3.Minimum = 6 : NumericUpDown3.Maximum = 20 : NumericUpDown3.Value = 8
        Poner(Panel12, Label44, 410, 54, 130, 20, "Caracteres por línea:")
        Poner(Panel12, NumericUpDown2, 545, 52, 60, 22)
        NumericUpDown2.Minimum = 20 : NumericUpDown2.Maximum = 80 : NumericUpDown2.Value = 40
        Poner(Panel12, Label25, 410, 90, 195, 100, "Las líneas del encabezado y del pie se imprimen en cada ticket.")
        LineShape1.X1 = 5 : LineShape1.Y1 = 128 : LineShape1.X2 = 395 : LineShape1.Y2 = 128
        LineShape2.X1 = 400 : LineShape2.Y1 = 5 : LineShape2.X2 = 400 : LineShape2.Y2 = 240
        ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {LineShape1, LineShape2})
        Poner(Panel12, ShapeContainer2, 0, 0, 616, 250)
        'cajeros
        Poner(cajeros, Panel3, 5, 5, 622, 405)
        Poner(Panel3, cajeroGrid, 5, 5, 290, 350)
        cajeroGrid.ReadOnly = True : cajeroGrid.AllowUserToAddRows = False
        cajeroGrid.SelectionMode = DataGridViewSelectionMode.FullRowSelect : cajeroGrid.MultiSelect = False
        Poner(Panel3, Button34, 5, 362, 140, 32, "Agregar cajero")
        Poner(Panel3, Button35, 155, 362, 140, 32, "Quitar cajero")
        Poner(Panel3, todos, 305, 8, 90, 20, "Permisos de:")
        Poner(Panel3, cajero, 395, 8, 220, 20)
        cajero.Font = New Font(Font, FontStyle.Bold)
        Poner(Panel3, permisos, 305, 32, 312, 365)
        permisos.TabPages.AddRange(New TabPage() {TabPage11, TabPage12, TabPage13, TabPage14, TabPage15})
        Poner(TabPage11, ccaja, 0, 0, 304, 335) : Poner(TabPage12, cinventario, 0, 0, 304, 335) : Poner(TabPage13, cventas, 0, 0, 304, 335)
        Poner(TabPage14, cclientes, 0, 0, 304, 335) : Poner(TabPage15, cconfiguracion, 0, 0, 304, 335)
        Apilar(ccaja, ccorte, "Corte de caja", cabonos, "Abonos", cprecios, "Precios", csalidas, "Salidas de efectivo", centradas, "Entradas de efectivo")
        Apilar(cinventario, modulo_inventario, "Módulo de inventario", cinvagregar, "Agregar productos", cinvmodificar, "Modificar productos", cinveliminar, "Eliminar productos", _
               cinv_bajo, "Productos bajos", cajustes, "Ajustes", ctranspasos, "Traspasos", cdepartamentos, "Departamentos", cimpuestos, "Impuestos")
        Poner(cinventario, PictureBox4, 250, 20, 40, 40)
        Apilar(cventas, modulo_ventas, "Módulo de ventas", cvenperiodo, "Ventas por periodo", cventicket, "Ventas por ticket", centsalid, "Entradas y salidas", _
               cvencajero, "Ventas por cajero", cvenproducto, "Ventas por producto", cvendepartamento, "Ventas por departamento", cvencliente, "Ventas por cliente", cvenhistorico, "Histórico")
        Apilar(cclientes, modulo_clientes, "Módulo de clientes", ccliagregar, "Agregar clientes", ccliemodificar, "Modificar clientes", cclieeliminar, "Eliminar clientes", _
               cmovperiodo, "Movimientos por periodo", cmovcliente, "Movimientos por cliente")
        Apilar(cconfiguracion, modulo_configuracion, "Módulo de configuración", cgenerales, "Generales", cticket, "Ticket", ccajeros, "Cajeros", cbase, "Base de datos", _
               crecargas, "Recargas", cotros, "Otros")
        'otros
        Poner(otros, Label16, 10, 10, 610, 20, "Formas de pago que acepta el negocio, y el cobro.")
        Poner(otros, GroupBox1, 10, 40, 300, 160, "Formas de pago")
        Apilar(GroupBox1, efectivo, "EFECTIVO", tarjeta, "TARJETA", vales, "VALES", credito, "CRÉDITO", dolares, "DÓLARES")
        efectivo.Checked = True
        Poner(otros, GroupBox2, 320, 40, 300, 160, "Cobro")
        Apilar(GroupBox2, prapido, "Cobro rápido", CheckBox1, "Imprimir el ticket al cobrar", CheckBox2, "Abrir el cajón al cobrar")
        Poner(GroupBox2, Label17, 10, 100, 150, 20, "Copias al cobrar:")
        Poner(GroupBox2, NumericUpDown1, 165, 98, 60, 22)
        Poner(otros, Label18, 10, 210, 610, 40, "Cobro rápido: la venta se cobra en efectivo, con el pago exacto.")
        'listo
        Dim fotos() As PictureBox = {PictureBox5, PictureBox6, PictureBox2, PictureBox7}
        Dim hechos() As Label = {Label12, Label13, Label14, Label15}
        Dim textos() As String = {"Datos del negocio", "Ticket", "Cajeros y permisos", "Formas de pago"}
        For i As Integer = 0 To 3
            Poner(listo, fotos(i), 30, 30 + 45 * i, 32, 32)
            Poner(listo, hechos(i), 75, 38 + 45 * i, 500, 20, textos(i))
        Next
        'el formulario
        Poner(Me, atras, 440, 470, 100, 32, "< Atrás")
        Poner(Me, siguiente, 550, 470, 100, 32, "Siguiente >")
        LineShape3.X1 = 8 : LineShape3.Y1 = 462 : LineShape3.X2 = 652 : LineShape3.Y2 = 462
        ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {LineShape3})
        Poner(Me, ShapeContainer1, 0, 0, 660, 512)
        ClientSize = New Size(660, 512)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        StartPosition = FormStartPosition.CenterScreen
        Text = "Bienvenido a PelbeTia"
        ' Each control takes the name of its field, as the designer would give it; the permissions
        ' are stored under these names.
        For Each campo As Reflection.FieldInfo In GetType(bienvenido).GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            Dim control As Control = TryCast(campo.GetValue(Me), Control)
            If control IsNot Nothing Then control.Name = campo.Name.TrimStart("_"c)
        Next
    End Sub

    Private Sub Poner(ByVal padre As Control, ByVal control As Control, ByVal x As Integer, ByVal y As Integer, ByVal ancho As Integer, ByVal alto As Integer, Optional ByVal texto As String = Nothing)
        control.SetBounds(x, y, ancho, alto)
        If texto IsNot Nothing Then control.Text = texto
        padre.Controls.Add(control)
    End Sub

    ''' <summary>Places the check boxes one under another in the group, each with its caption.</summary>
    Private Sub Apilar(ByVal grupo As Control, ByVal ParamArray casillas() As Object)
        For i As Integer = 0 To casillas.Length - 1 Step 2
            Poner(grupo, casillas(i), 10, 20 + 12 * i, 280, 22, casillas(i + 1))
        Next
    End Sub
End Class
