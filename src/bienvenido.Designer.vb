Partial Class bienvenido
    Inherits System.Windows.Forms.Form

    Friend WithEvents c65a0a41022d3c7b6040e116be201cace As System.Windows.Forms.CheckBox
    Friend WithEvents c689704a96df640563528e9e22d93abea As System.Windows.Forms.GroupBox
    Friend WithEvents c200b073f87b5cbd7dac798b985a1c5d8 As System.Windows.Forms.CheckBox
    Friend WithEvents c2572029b53f51464da77caa13d2f1c57 As System.Windows.Forms.CheckBox
    Friend WithEvents ce55c2369a0396ff2f9e5f9fac350d486 As System.Windows.Forms.CheckBox
    Friend WithEvents c9c109fa5443dbd17159ab5f6914910b3 As System.Windows.Forms.CheckBox
    Friend WithEvents c482e51218ce3da8917e7a9e82900dab3 As System.Windows.Forms.CheckBox
    Friend WithEvents c5b52747ed186c8b17aff3a56b7191bc7 As System.Windows.Forms.CheckBox
    Friend WithEvents c0bbbd5c3bbc2a807aa2a4e644bc1efdb As System.Windows.Forms.CheckBox
    Friend WithEvents c799a5306c055bc77487325a47d2c6624 As System.Windows.Forms.CheckBox
    Friend WithEvents ceeaedaeb30f09c209b236ececed175ed As System.Windows.Forms.CheckBox
    Friend WithEvents cf837b54fb49361e62d93ff1365fa9baa As System.Windows.Forms.PictureBox
    Friend WithEvents cc55542b6e03c2bb4e6f77812a14317fb As System.Windows.Forms.GroupBox
    Friend WithEvents ca4eb78c095006915d8a28bfc3ae8d2ca As System.Windows.Forms.CheckBox
    Friend WithEvents c73f927a5d9b73c76f88b2808ca1d008e As System.Windows.Forms.CheckBox
    Friend WithEvents c3785b3f180139ddace28dab1cf22accc As System.Windows.Forms.CheckBox
    Friend WithEvents cf0d7e488a0602d57adabb077d68e43f8 As System.Windows.Forms.CheckBox
    Friend WithEvents c2db98362cf4894a525a70c3d43318c9f As System.Windows.Forms.CheckBox
    Friend WithEvents cae57a3f72a58434a20d5049a48d2da0f As System.Windows.Forms.CheckBox
    Friend WithEvents c7cf5f32978cb75685d0c8f8298b6b8e0 As System.Windows.Forms.CheckBox
    Friend WithEvents cd7463bed0bd6b1ef4acd0a1225689151 As System.Windows.Forms.CheckBox
    Friend WithEvents c51b6d9def71b9a12b2be077bd5b29ab8 As System.Windows.Forms.CheckBox
    Friend WithEvents c71cd86d0743f16b1ff363b47ff90e6df As System.Windows.Forms.GroupBox
    Friend WithEvents c337f4b185d60dd45a56e897e79792277 As System.Windows.Forms.CheckBox
    Friend WithEvents c27da5cfd6adc78735933de976ccbfb70 As System.Windows.Forms.CheckBox
    Friend WithEvents c73a2e844653ec73968e1e9dc6b3df753 As System.Windows.Forms.CheckBox
    Friend WithEvents cef114588821410e37d8b1330e685e52b As System.Windows.Forms.CheckBox
    Friend WithEvents ce575bafd479e78c433ff4bcdee58a0ff As System.Windows.Forms.CheckBox
    Friend WithEvents c03f5a2c533273bb60a78dde58d492577 As System.Windows.Forms.CheckBox
    Friend WithEvents cc0159cfc46a58e3b8560041582f0a20c As System.Windows.Forms.GroupBox
    Friend WithEvents c8f179faeec49946208faeaf9067a68dd As System.Windows.Forms.CheckBox
    Friend WithEvents cdfa3cd4512e2da45536b3cbb687e51e0 As System.Windows.Forms.CheckBox
    Friend WithEvents cc3049f784163e8c13c01bc1cc9cf0290 As System.Windows.Forms.CheckBox
    Friend WithEvents cf54031a28e062b83bf4bc859e662313c As System.Windows.Forms.CheckBox
    Friend WithEvents c48976fa3a7ad4507d9fcddb81615fa0e As System.Windows.Forms.CheckBox
    Friend WithEvents c6d2be4c3d8804845ba053fd67d4d2784 As System.Windows.Forms.CheckBox
    Friend WithEvents cfc5163b6ba09158bfdcb7ea0a276c3bf As System.Windows.Forms.CheckBox
    Friend WithEvents cef71633e987aaabd99e159e5a4f748e2 As System.Windows.Forms.PictureBox
    Friend WithEvents ca8d6f1874b5a73dedf22e34962957ad5 As System.Windows.Forms.PictureBox
    Friend WithEvents c6ce8bfc7bfecb66ece800c5cfe50be45 As System.Windows.Forms.PictureBox
    Friend WithEvents cdc54e3b6a238ac96d54a3b48fc7d35a8 As System.Windows.Forms.PictureBox
    Friend WithEvents c677da7c6d8520e246eb6f1aef86c293c As System.Windows.Forms.Label
    Friend WithEvents cb1c6f17d08ff4bef6b033d2f03d39bcf As System.Windows.Forms.Label
    Friend WithEvents c45b809582c2b7193469e3dca57be0cdb As System.Windows.Forms.Label
    Friend WithEvents c5128654bff0dc7be4d17fe68ca522a99 As System.Windows.Forms.Label
    Friend WithEvents cdd01585fea9f4a28f0003e5688343fb7 As System.Windows.Forms.GroupBox
    Friend WithEvents c9d64657150ec29abe04e1cfa9de1b805 As System.Windows.Forms.GroupBox
    Friend WithEvents c7da127599acd8034dbe8a736c9735dcf As System.Windows.Forms.CheckBox
    Friend WithEvents c0c876b604ebd07faa53f13a29215f3c3 As System.Windows.Forms.CheckBox
    Friend WithEvents cb35b45f1f2f49a7ce0cbd27263eb35b5 As System.Windows.Forms.CheckBox
    Friend WithEvents c6d9fc7ea9ed36eb787ad34fb91ea24fa As System.Windows.Forms.CheckBox
    Friend WithEvents c15b5c39560f616904caa162f3c8ba415 As System.Windows.Forms.CheckBox
    Friend WithEvents cdceabc0593d257389ceb17855e5852ae As System.Windows.Forms.CheckBox
    Friend WithEvents c7f07ea393fa6c4ea186a7563a3d7537b As System.Windows.Forms.CheckBox
    Friend WithEvents ca76c66a20f2fabfa0ea8ed42925ec679 As System.Windows.Forms.CheckBox
    Friend WithEvents cedd2465a6690e2801ec696143f9a7778 As System.Windows.Forms.NumericUpDown
    Friend WithEvents c31fc19c633782b7fe0c7b881237b3435 As System.Windows.Forms.Label
    Friend WithEvents c526790f6fcb4609d826923f8b33cc17f As System.Windows.Forms.Label
    Friend WithEvents c576dcc3c8996a289353e39319b01aac6 As System.Windows.Forms.Label
    Friend WithEvents ca642f1e1fd6e8f0b291ba4b5c2f3208e As System.Windows.Forms.Button
    Friend WithEvents c9ae0a22152ad44ad92cbac4023cdc292 As System.Windows.Forms.Button
    Friend WithEvents c54b304a603f4fefebed786d71fde1ca1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents c6f00b774bf2de8ec9ca7e36f9d60b9c4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents cae5cba780389ac21f3677870ce645efb As System.Windows.Forms.TextBox
    Friend WithEvents c0051f46d01a470bf9dc7ecacb066e164 As System.Windows.Forms.Button
    Friend WithEvents c17a59f22130eb6fa93db0036775a3b9c As System.Windows.Forms.PictureBox
    Friend WithEvents c48467e8432fb11b23fed9c8fa3609705 As System.Windows.Forms.PictureBox
    Friend WithEvents c7c6b23b08984d0b8be6c6ddb0726002e As System.Windows.Forms.Label
    Friend WithEvents c4f42029c9d7e8a62b16fe5f96a52e3a4 As System.Windows.Forms.ComboBox
    Friend WithEvents c2e9235ce0eff9ec94b0916cacdced549 As System.Windows.Forms.Label
    Friend WithEvents c614b1106743a3097b1e461113d4989b5 As System.Windows.Forms.ComboBox
    Friend WithEvents ccfa44e5582757b0669ec86604584fa7d As System.Windows.Forms.Label
    Friend WithEvents cf029d3ec66d76c6256f519ea977a0c7a As System.Windows.Forms.Label

    ''' <summary>
    ''' Creates the wizard: the outer pages of fichas (gracias, datos, ticket, cajeros, otros, listo)
    ''' with their controls, the nested permisos pages, and the buttons below. Each hashed field is
    ''' given the same control as its named twin, so a Handles clause on either name fires.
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
        ' Each control takes the name of its field (the hashed twins excepted), as the designer would
        ' give it; the permissions are stored under these names.
        For Each campo As Reflection.FieldInfo In GetType(bienvenido).GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            Dim control As Control = TryCast(campo.GetValue(Me), Control)
            If control IsNot Nothing AndAlso campo.Name.Length < 30 Then control.Name = campo.Name.TrimStart("_"c)
        Next

        c65a0a41022d3c7b6040e116be201cace = centradas
        c689704a96df640563528e9e22d93abea = cinventario
        c200b073f87b5cbd7dac798b985a1c5d8 = cinv_bajo
        c2572029b53f51464da77caa13d2f1c57 = modulo_inventario
        ce55c2369a0396ff2f9e5f9fac350d486 = cajustes
        c9c109fa5443dbd17159ab5f6914910b3 = ctranspasos
        c482e51218ce3da8917e7a9e82900dab3 = cdepartamentos
        c5b52747ed186c8b17aff3a56b7191bc7 = cimpuestos
        c0bbbd5c3bbc2a807aa2a4e644bc1efdb = cinveliminar
        c799a5306c055bc77487325a47d2c6624 = cinvmodificar
        ceeaedaeb30f09c209b236ececed175ed = cinvagregar
        cf837b54fb49361e62d93ff1365fa9baa = PictureBox4
        cc55542b6e03c2bb4e6f77812a14317fb = cventas
        ca4eb78c095006915d8a28bfc3ae8d2ca = cvenperiodo
        c73f927a5d9b73c76f88b2808ca1d008e = cventicket
        c3785b3f180139ddace28dab1cf22accc = modulo_ventas
        cf0d7e488a0602d57adabb077d68e43f8 = centsalid
        c2db98362cf4894a525a70c3d43318c9f = cvencajero
        cae57a3f72a58434a20d5049a48d2da0f = cvenproducto
        c7cf5f32978cb75685d0c8f8298b6b8e0 = cvendepartamento
        cd7463bed0bd6b1ef4acd0a1225689151 = cvencliente
        c51b6d9def71b9a12b2be077bd5b29ab8 = cvenhistorico
        c71cd86d0743f16b1ff363b47ff90e6df = cclientes
        c337f4b185d60dd45a56e897e79792277 = modulo_clientes
        c27da5cfd6adc78735933de976ccbfb70 = cmovperiodo
        c73a2e844653ec73968e1e9dc6b3df753 = cmovcliente
        cef114588821410e37d8b1330e685e52b = cclieeliminar
        ce575bafd479e78c433ff4bcdee58a0ff = ccliemodificar
        c03f5a2c533273bb60a78dde58d492577 = ccliagregar
        cc0159cfc46a58e3b8560041582f0a20c = cconfiguracion
        c8f179faeec49946208faeaf9067a68dd = crecargas
        cdfa3cd4512e2da45536b3cbb687e51e0 = cotros
        cc3049f784163e8c13c01bc1cc9cf0290 = cbase
        cf54031a28e062b83bf4bc859e662313c = ccajeros
        c48976fa3a7ad4507d9fcddb81615fa0e = cticket
        c6d2be4c3d8804845ba053fd67d4d2784 = cgenerales
        cfc5163b6ba09158bfdcb7ea0a276c3bf = modulo_configuracion
        cef71633e987aaabd99e159e5a4f748e2 = PictureBox5
        ca8d6f1874b5a73dedf22e34962957ad5 = PictureBox6
        c6ce8bfc7bfecb66ece800c5cfe50be45 = PictureBox2
        cdc54e3b6a238ac96d54a3b48fc7d35a8 = PictureBox7
        c677da7c6d8520e246eb6f1aef86c293c = Label14
        cb1c6f17d08ff4bef6b033d2f03d39bcf = Label12
        c45b809582c2b7193469e3dca57be0cdb = Label13
        c5128654bff0dc7be4d17fe68ca522a99 = Label15
        cdd01585fea9f4a28f0003e5688343fb7 = GroupBox1
        c9d64657150ec29abe04e1cfa9de1b805 = GroupBox2
        c7da127599acd8034dbe8a736c9735dcf = dolares
        c0c876b604ebd07faa53f13a29215f3c3 = credito
        cb35b45f1f2f49a7ce0cbd27263eb35b5 = vales
        c6d9fc7ea9ed36eb787ad34fb91ea24fa = tarjeta
        c15b5c39560f616904caa162f3c8ba415 = efectivo
        cdceabc0593d257389ceb17855e5852ae = prapido
        c7f07ea393fa6c4ea186a7563a3d7537b = CheckBox2
        ca76c66a20f2fabfa0ea8ed42925ec679 = CheckBox1
        cedd2465a6690e2801ec696143f9a7778 = NumericUpDown1
        c31fc19c633782b7fe0c7b881237b3435 = Label17
        c526790f6fcb4609d826923f8b33cc17f = Label18
        c576dcc3c8996a289353e39319b01aac6 = Label16
        ca642f1e1fd6e8f0b291ba4b5c2f3208e = siguiente
        c9ae0a22152ad44ad92cbac4023cdc292 = atras
        c54b304a603f4fefebed786d71fde1ca1 = ShapeContainer1
        c6f00b774bf2de8ec9ca7e36f9d60b9c4 = LineShape3
        cae5cba780389ac21f3677870ce645efb = logo
        c0051f46d01a470bf9dc7ecacb066e164 = Button37
        c17a59f22130eb6fa93db0036775a3b9c = P8
        c48467e8432fb11b23fed9c8fa3609705 = P9
        c7c6b23b08984d0b8be6c6ddb0726002e = Label57
        c4f42029c9d7e8a62b16fe5f96a52e3a4 = fuentes
        c2e9235ce0eff9ec94b0916cacdced549 = Label56
        c614b1106743a3097b1e461113d4989b5 = imp_instaladas
        ccfa44e5582757b0669ec86604584fa7d = todos
        cf029d3ec66d76c6256f519ea977a0c7a = cajero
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
