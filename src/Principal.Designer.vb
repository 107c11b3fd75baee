<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Principal
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.FICHAS = New TabControl()
        Me.TabPage1 = New TabPage()
        Me.Panel4 = New Panel()
        Me.cancelar = New Button()
        Me.F2INVENTARIO = New TabPage()
        Me.TabPage3 = New TabPage()
        Me.TabPage4 = New TabPage()
        Me.configuracion = New TabPage()
        Me.Panel5 = New Panel()
        Me.ok_caja = New Button()
        Me.barras = New Label()
        Me.clav = New TextBox()
        Me.negocio_caja = New Label()
        Me.borrar = New Button()
        Me.LOGOP = New PictureBox()
        Me.s_efectivo = New Button()
        Me.precios = New Button()
        Me.abonos = New Button()
        Me.e_efectivo = New Button()
        Me.pag_inventario = New TabControl()
        Me.pagina_inventario = New TabPage()
        Me.m_inventario = New Button()
        Me.e_inventario = New Button()
        Me.transpasar = New Button()
        Me.departamentos = New Button()
        Me.almacenes = New Button()
        Me.ajustar = New Button()
        Me.a_inventario = New Button()
        Me.inventario = New DataGridView()
        Me.r_ajustes_inv = New TabPage()
        Me.r_inv_bajo1 = New TabPage()
        Me.paginas_configuracion = New TabControl()
        Me.general = New TabPage()
        Me.TabPage10 = New TabPage()
        Me.loscajeros = New TabPage()
        Me.labase = New TabPage()
        Me.Label9 = New Label()
        Me.Label12 = New Label()
        Me.Label11 = New Label()
        Me.PAGE_ventas = New TabControl()
        Me.ventas_historico = New TabPage()
        Me.ventas_cliente = New TabPage()
        Me.Label10 = New Label()
        Me.page_clientes = New TabControl()
        Me.clie_catalogo = New TabPage()
        Me.mov_clientes = New TabPage()
        Me.ventas_departamento = New TabPage()
        Me.ventas_producto = New TabPage()
        Me.ven_ticket = New TabPage()
        Me.ven_periodo = New TabPage()
        Me.ven_cajero = New TabPage()
        Me.datos_generales = New Button()
        Me.responsable = New TextBox()
        Me.telefono = New TextBox()
        Me.domicilio = New TextBox()
        Me.NEGOCIO = New TextBox()
        Me.Label7 = New Label()
        Me.Label6 = New Label()
        Me.Label5 = New Label()
        Me.Label4 = New Label()
        Me.Panel3 = New Panel()
        Me.cajeroc = New Label()
        Me.PictureBox3 = New PictureBox()
        Me.Button35 = New Button()
        Me.Button34 = New Button()
        Me.cajeroGrid = New DataGridView()
        Me.Panel7 = New Panel()
        Me.Button5 = New Button()
        Me.otros = New TabPage()
        Me.GroupBox1 = New GroupBox()
        Me.hventas = New DataGridView()
        Me.INV_BAJO = New DataGridView()
        Me.estadisticas = New TabPage()
        Me.VCLIENTE = New DataGridView()
        Me.vdepa = New DataGridView()
        Me.vproductog = New DataGridView()
        Me.tventa = New DataGridView()
        Me.vperiodo = New DataGridView()
        Me.Panel10 = New Panel()
        Me.cli_modificar = New Button()
        Me.cli_eliminar = New Button()
        Me.Button19 = New Button()
        Me.cli_agregar = New Button()
        Me.GroupBox2 = New GroupBox()
        Me.Label18 = New Label()
        Me.FB = New DateTimePicker()
        Me.FA = New DateTimePicker()
        Me.Label19 = New Label()
        Me.Button25 = New Button()
        Me.GroupBox3 = New GroupBox()
        Me.GroupBox5 = New GroupBox()
        Me.GroupBox6 = New GroupBox()
        Me.fcliente2 = New DateTimePicker()
        Me.fcliente1 = New DateTimePicker()
        Me.Label24 = New Label()
        Me.Label26 = New Label()
        Me.CLIENTES_VENTAS = New ComboBox()
        Me.Button41 = New Button()
        Me.vcajero = New DataGridView()
        Me.GroupBox7 = New GroupBox()
        Me.fdepa2 = New DateTimePicker()
        Me.fdepa1 = New DateTimePicker()
        Me.Label28 = New Label()
        Me.Label29 = New Label()
        Me.departamentos_ventas = New ComboBox()
        Me.Button39 = New Button()
        Me.GroupBox8 = New GroupBox()
        Me.fproducto2 = New DateTimePicker()
        Me.fproducto1 = New DateTimePicker()
        Me.Label31 = New Label()
        Me.Label32 = New Label()
        Me.vproducto = New ComboBox()
        Me.Button44 = New Button()
        Me.GroupBox9 = New GroupBox()
        Me.Label34 = New Label()
        Me.vticket = New TextBox()
        Me.BtnBuscarNumero = New Button()
        Me.GroupBox10 = New GroupBox()
        Me.fperiodo2 = New DateTimePicker()
        Me.fperiodo1 = New DateTimePicker()
        Me.Label35 = New Label()
        Me.Label37 = New Label()
        Me.BtnBuscarFechas = New Button()
        Me.graf_periodo = New Button()
        Me.GroupBox11 = New GroupBox()
        Me.fcajero2 = New DateTimePicker()
        Me.fcajero1 = New DateTimePicker()
        Me.Label39 = New Label()
        Me.Label40 = New Label()
        Me.vcajeros = New ComboBox()
        Me.Button50 = New Button()
        Me.nombrecajero = New Label()
        Me.PictureBox5 = New PictureBox()
        Me.lasrecargas = New TabPage()
        Me.GroupBox13 = New GroupBox()
        Me.RadioButton1 = New RadioButton()
        Me.GroupBox12 = New GroupBox()
        Me.cajero = New TextBox()
        Me.pass = New TextBox()
        Me.cliente = New TextBox()
        Me.Button55 = New Button()
        Me.Label50 = New Label()
        Me.Label49 = New Label()
        Me.Label48 = New Label()
        Me.Label47 = New Label()
        Me.Button56 = New Button()
        Me.GroupBox14 = New GroupBox()
        Me.inv_cantidad = New Label()
        Me.valor_inv = New Label()
        Me.Gridcaja = New DataGridView()
        Me.impuesto = New Button()
        Me.cliGrid = New DataGridView()
        Me.Panel1 = New Panel()
        Me.Panel2 = New Panel()
        Me.autorizacion = New TextBox()
        Me.Label3 = New Label()
        Me.rfc = New TextBox()
        Me.Label42 = New Label()
        Me.Button16 = New Button()
        Me.ven_efectivo = New TabPage()
        Me.GroupBox15 = New GroupBox()
        Me.ffin_efectivo = New DateTimePicker()
        Me.finicio_efectivo = New DateTimePicker()
        Me.Label16 = New Label()
        Me.Label43 = New Label()
        Me.Button57 = New Button()
        Me.GridEfectivo = New DataGridView()
        Me.inv_bajo_total = New Label()
        Me.Button24 = New Button()
        Me.Label20 = New Label()
        Me.GroupBox16 = New GroupBox()
        Me.logo = New TextBox()
        Me.Button37 = New Button()
        Me.flogo = New PictureBox()
        Me.GroupBox17 = New GroupBox()
        Me.ffin1 = New DateTimePicker()
        Me.finicio1 = New DateTimePicker()
        Me.Label21 = New Label()
        Me.Label22 = New Label()
        Me.clie_mov = New ComboBox()
        Me.Button38 = New Button()
        Me.movGrid = New DataGridView()
        Me.tcreditos = New Label()
        Me.tabonos = New Label()
        Me.mov_periodo = New TabPage()
        Me.Gridmovc = New DataGridView()
        Me.GroupBox18 = New GroupBox()
        Me.tcreditos1 = New Label()
        Me.tabonos1 = New Label()
        Me.ffin2 = New DateTimePicker()
        Me.finicio2 = New DateTimePicker()
        Me.Label30 = New Label()
        Me.Label33 = New Label()
        Me.Button42 = New Button()
        Me.Guarda_privilegios = New Button()
        Me.Panel6 = New Panel()
        Me.Button26 = New Button()
        Me.Button23 = New Button()
        Me.Panel12 = New Panel()
        Me.Ticket4 = New TextBox()
        Me.Label55 = New Label()
        Me.Label54 = New Label()
        Me.Label53 = New Label()
        Me.Label52 = New Label()
        Me.Label51 = New Label()
        Me.Label41 = New Label()
        Me.Label38 = New Label()
        Me.Label25 = New Label()
        Me.Label23 = New Label()
        Me.Label8 = New Label()
        Me.Ticket7 = New TextBox()
        Me.Label44 = New Label()
        Me.espacios = New NumericUpDown()
        Me.Ticket5 = New TextBox()
        Me.Ticket6 = New TextBox()
        Me.Ticket3 = New TextBox()
        Me.Ticket2 = New TextBox()
        Me.Ticket1 = New TextBox()
        Me.Panel11 = New Panel()
        Me.Label57 = New Label()
        Me.fuentes = New ComboBox()
        Me.Label56 = New Label()
        Me.imp_instaladas = New ComboBox()
        Me.Panel13 = New Panel()
        Me.PictureBox4 = New PictureBox()
        Me.Button27 = New Button()
        Me.Timer1 = New Timer(Me.components)
        Me.Button51 = New Button()
        Me.TmrParpadeo = New Timer(Me.components)
        Me.PictureBox1 = New PictureBox()
        Me.precargada = New CheckBox()
        Me.suficiente = New CheckBox()
        Me.PictureBox6 = New PictureBox()
        Me.inv_importar = New Button()
        Me.Label1 = New Label()
        Me.ancho = New NumericUpDown()
        Me.GroupBox4 = New GroupBox()
        Me.CheckBox4 = New CheckBox()
        Me.Label2bascula = New Label()
        Me.puertos = New ComboBox()
        Me.bproducto = New TextBox()
        Me.por_clave = New RadioButton()
        Me.por_nombre = New RadioButton()
        Me.PictureBox7 = New PictureBox()
        Me.GroupBox19 = New GroupBox()
        Me.PictureBox8 = New PictureBox()
        Me.bcliente = New TextBox()
        Me.TCLIENTES = New Label()
        Me.Label46 = New Label()
        Me.Label58 = New Label()
        Me.Label59 = New Label()
        Me.utotalH = New Label()
        Me.vtotalH = New Label()
        Me.UTcliente = New Label()
        Me.VTcliente = New Label()
        Me.UDTOTAL = New Label()
        Me.VDTOTAL = New Label()
        Me.UPTOTAL = New Label()
        Me.vPTOTAL = New Label()
        Me.uttotal = New Label()
        Me.vttotal = New Label()
        Me.upptotal = New Label()
        Me.vpptotal = New Label()
        Me.uctotal = New Label()
        Me.vctotal = New Label()
        Me.satotal = New Label()
        Me.entotal = New Label()
        Me.leyenda = New RichTextBox()
        Me.PictureBox10 = New PictureBox()
        Me.GroupBox20 = New GroupBox()
        Me.inv_mas_vendidos = New DataGridView()
        Me.GroupBox22 = New GroupBox()
        Me.inv_mas_productivos = New DataGridView()
        Me.GroupBox21 = New GroupBox()
        Me.inv_menos_vendidos = New DataGridView()
        Me.Label14 = New Label()
        Me.Label2 = New Label()
        Me.mas_vendidos = New Button()
        Me.fecha2 = New DateTimePicker()
        Me.fecha1 = New DateTimePicker()
        Me.Label61 = New Label()
        Me.Label62 = New Label()
        Me.Button6 = New Button()
        Me.fecha222 = New DateTimePicker()
        Me.fecha111 = New DateTimePicker()
        Me.Label15 = New Label()
        Me.Label60 = New Label()
        Me.Button4 = New Button()
        Me.FECHA22 = New DateTimePicker()
        Me.FECHA11 = New DateTimePicker()
        Me.facil = New Button()
        Me.PictureBox11 = New PictureBox()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.permisos = New TabControl()
        Me.TabPage2 = New TabPage()
        Me.TabPage5 = New TabPage()
        Me.cinventario = New GroupBox()
        Me.PictureBox13 = New PictureBox()
        Me.cinv_bajo = New CheckBox()
        Me.minventario = New CheckBox()
        Me.cajustes = New CheckBox()
        Me.ctranspasos = New CheckBox()
        Me.cdepartamentos = New CheckBox()
        Me.cimpuestos = New CheckBox()
        Me.cinveliminar = New CheckBox()
        Me.cinvmodificar = New CheckBox()
        Me.cinvagregar = New CheckBox()
        Me.TabPage13 = New TabPage()
        Me.cventas = New GroupBox()
        Me.PictureBox14 = New PictureBox()
        Me.cvenperiodo = New CheckBox()
        Me.cventicket = New CheckBox()
        Me.modulo_ventas = New CheckBox()
        Me.centsalid = New CheckBox()
        Me.cvencajero = New CheckBox()
        Me.cvenproducto = New CheckBox()
        Me.cvendepartamento = New CheckBox()
        Me.cvencliente = New CheckBox()
        Me.cvenhistorico = New CheckBox()
        Me.TabPage14 = New TabPage()
        Me.cclientes = New GroupBox()
        Me.PictureBox15 = New PictureBox()
        Me.catalogo_clientes = New CheckBox()
        Me.cmovperiodo = New CheckBox()
        Me.cmovcliente = New CheckBox()
        Me.cclieeliminar = New CheckBox()
        Me.ccliemodificar = New CheckBox()
        Me.ccliagregar = New CheckBox()
        Me.TabPage15 = New TabPage()
        Me.cconfiguracion = New GroupBox()
        Me.PictureBox16 = New PictureBox()
        Me.crecargas = New CheckBox()
        Me.cotros = New CheckBox()
        Me.cbase = New CheckBox()
        Me.ccajeros = New CheckBox()
        Me.cticket = New CheckBox()
        Me.cgenerales = New CheckBox()
        Me.modulo_configuracion = New CheckBox()
        Me.inv_ajustes = New DataGridView()
        Me.Button7 = New Button()
        Me.Button8 = New Button()
        Me.Button9 = New Button()
        Me.Button10 = New Button()
        Me.Button11 = New Button()
        Me.b_producto = New Button()
        Me.PictureBox17 = New PictureBox()
        Me.Panel8 = New Panel()
        Me.ticket_activo = New Label()
        Me.labelact = New Label()
        Me.HORA = New Label()
        Me.GroupBox23 = New GroupBox()
        Me.Button2 = New Button()
        Me.cancelar_ticket = New Button()
        Me.Button52 = New Button()
        Me.Button40 = New Button()
        Me.Button12 = New Button()
        Me.corte = New Button()
        Me.Button13 = New Button()
        Me.fondo_caja = New Button()
        Me.abrir_cajon = New Button()
        Me.cli_facturar = New Button()
        Me.devoluciones = New TabPage()
        Me.DEVOLUCION = New DataGridView()
        Me.GroupBox24 = New GroupBox()
        Me.MDEVOLUCION = New Label()
        Me.FDEV1 = New DateTimePicker()
        Me.FDEV = New DateTimePicker()
        Me.Label65 = New Label()
        Me.Label66 = New Label()
        Me.devo = New Button()
        Me.Label63 = New Label()
        Me.TabPage7 = New TabPage()
        Me.GroupBox25 = New GroupBox()
        Me.Label64 = New Label()
        Me.Label67 = New Label()
        Me.PictureBox32 = New PictureBox()
        Me.Label79 = New Label()
        Me.PictureBox31 = New PictureBox()
        Me.Label78 = New Label()
        Me.Label77 = New Label()
        Me.Label76 = New Label()
        Me.PictureBox30 = New PictureBox()
        Me.Label74 = New Label()
        Me.PictureBox29 = New PictureBox()
        Me.Label75 = New Label()
        Me.PictureBox28 = New PictureBox()
        Me.Label73 = New Label()
        Me.Label72 = New Label()
        Me.PictureBox18 = New PictureBox()
        Me.encabezado = New Label()
        Me.encabezado2 = New Label()
        Me.encabezado3 = New Label()
        Me.desglosar = New CheckBox()
        Me.PictureBox19 = New PictureBox()
        Me.cantidad = New Label()
        Me.imp_logo = New CheckBox()
        Me.Label45 = New Label()
        Me.Button15 = New Button()
        Me.max_descripcion = New NumericUpDown()
        Me.truncar = New CheckBox()
        Me.tfuente = New NumericUpDown()
        Me.Button17 = New Button()
        Me.Label68 = New Label()
        Me.moneda = New TextBox()
        Me.Label69 = New Label()
        Me.PictureBox9 = New PictureBox()
        Me.tipo_cambio = New NumericUpDown()
        Me.Label17 = New Label()
        Me.total_venta = New Label()
        Me.subtot_caja = New Label()
        Me.cliente_caja = New Label()
        Me.Button14 = New Button()
        Me.ShapeContainer3 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.ToolTip1 = New ToolTip(Me.components)
        Me.Button20 = New Button()
        Me.Button21 = New Button()
        Me.Button22 = New Button()
        Me.Button28 = New Button()
        Me.Button29 = New Button()
        Me.Button30 = New Button()
        Me.Button32 = New Button()
        Me.Button33 = New Button()
        Me.Button43 = New Button()
        Me.Button45 = New Button()
        Me.Button47 = New Button()
        Me.Button49 = New Button()
        Me.Button53 = New Button()
        Me.Button54 = New Button()
        Me.Button58 = New Button()
        Me.Label70 = New Label()
        Me.PictureBox2 = New PictureBox()
        Me.rutad = New TextBox()
        Me.Label13 = New Label()
        Me.Button59 = New Button()
        Me.ok = New Button()
        Me.Panel9 = New Panel()
        Me.PictureBox20 = New PictureBox()
        Me.Button1 = New Button()
        Me.rutab = New FolderBrowserDialog()
        Me.descuento1 = New Button()
        Me.Label71 = New Label()
        Me.decimales = New NumericUpDown()
        Me.cestadisticas = New CheckBox()
        Me.cdevoluciones = New CheckBox()
        Me.ccaja = New GroupBox()
        Me.descuent = New CheckBox()
        Me.PictureBox12 = New PictureBox()
        Me.ccorte = New CheckBox()
        Me.cabonos = New CheckBox()
        Me.cprecios = New CheckBox()
        Me.csalidas = New CheckBox()
        Me.centradas = New CheckBox()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.cargar_base = New CheckBox()
        Me.momento = New PictureBox()
        Me.Label82 = New Label()
        Me.Label81 = New Label()
        Me.Label80 = New Label()
        Me.PictureBox22 = New PictureBox()
        Me.PictureBox23 = New PictureBox()
        Me.PictureBox24 = New PictureBox()
        Me.PictureBox25 = New PictureBox()
        Me.PictureBox26 = New PictureBox()
        Me.PictureBox27 = New PictureBox()
        Me.publiciad = New TabPage()
        Me.PictureBox33 = New PictureBox()
        Me.PictureBox34 = New PictureBox()
        Me.Label91 = New Label()
        Me.Label90 = New Label()
        Me.Label89 = New Label()
        Me.Label88 = New Label()
        Me.Label87 = New Label()
        Me.Label86 = New Label()
        Me.Label85 = New Label()
        Me.Label83 = New Label()
        Me.Label84 = New Label()
        Me.CheckBox1 = New CheckBox()
        Me.lblMensaje = New Label()
        Me.PictureBox35 = New PictureBox()
        Me.Label92 = New Label()
        Me.encabezados = New CheckBox()
        Me.Button3 = New Button()
        Me.GroupBox26 = New GroupBox()
        Me.PictureBox21 = New PictureBox()
        Me.Label93 = New Label()
        Me.cajon = New CheckBox()
        Me.barras1 = New PictureBox()
        Me.Button18 = New Button()
        Me.Label95 = New Label()
        Me.Label97 = New Label()
        Me.Label96 = New Label()
        Me.ShapeContainer4 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape5 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.ciudad = New ComboBox()
        Me.Label94 = New Label()
        Me.Label100 = New Label()
        Me.Label99 = New Label()
        Me.Label98 = New Label()
        Me.Button31 = New Button()
        Me.Label101 = New Label()
        Me.PictureBox36 = New PictureBox()
        Me.Bascula = New TabPage()
        Me.PictureBox37 = New PictureBox()
        Me.Label103 = New Label()
        Me.iniciales = New TextBox()
        Me.Label102 = New Label()
        Me.Button36 = New Button()
        Me.bascula_precio = New RadioButton()
        Me.bascula_peso = New RadioButton()
        Me.Label109 = New Label()
        Me.Label108 = New Label()
        Me.Label107 = New Label()
        Me.Label106 = New Label()
        Me.Label105 = New Label()
        Me.Label104 = New Label()
        Me.FechaHastaCheques = New DateTimePicker()
        Me.FechaDesdeCheques = New DateTimePicker()
        Me.Label160 = New Label()
        Me.Label159 = New Label()
        Me.ComboBox5 = New ComboBox()
        Me.Label161 = New Label()
        Me.TextBox4 = New TextBox()
        Me.FechaCierre_Hasta = New DateTimePicker()
        Me.FechaCierre_Desde = New DateTimePicker()
        Me.Label244 = New Label()
        Me.Label162 = New Label()
        Me.BotonCierre = New Button()
        Me.DateTimePicker8 = New DateTimePicker()
        Me.DateTimePicker5 = New DateTimePicker()
        Me.Label130 = New Label()
        Me.ComboBox4 = New ComboBox()
        Me.Button99 = New Button()
        Me.TabPage18 = New TabPage()
        Me.RadioButton4 = New RadioButton()
        Me.TextBox46 = New TextBox()
        Me.TextBox44 = New TextBox()
        Me.TextBox43 = New TextBox()
        Me.Label316 = New Label()
        Me.Button97 = New Button()
        Me.DataGridView4 = New DataGridView()
        Me.DataGridView3 = New DataGridView()
        Me.Panel95 = New Panel()
        Me.Panel92 = New Panel()
        Me.TextBox65 = New TextBox()
        Me.Label128 = New Label()
        Me.TextBox64 = New TextBox()
        Me.Label127 = New Label()
        Me.TabPage79 = New TabPage()
        Me.DateTimePicker13 = New DateTimePicker()
        Me.DateTimePicker1 = New DateTimePicker()
        Me.Label131 = New Label()
        Me.DataGridView11 = New DataGridView()
        Me.Label237 = New Label()
        Me.Button194 = New Button()
        Me.Label177 = New Label()
        Me.TabControl_GenerarOrdenesTrabajo = New TabControl()
        Me.TabPage_Reciclaje = New TabPage()
        Me.TabPage_Poda = New TabPage()
        Me.GroupBox_Hoja52 = New GroupBox()
        Me.PictureBox_hoja47 = New PictureBox()
        Me.H5_4_like_the_new_video = New CheckBox()
        Me.H5_3_notice_a_printer_problem = New CheckBox()
        Me.H5_2_change_the_ink_cartridge = New CheckBox()
        Me.H5_1_think_the_email_was_from_the_library = New CheckBox()
        Me.H5CheckBox_26_doing_email_as_a_student = New CheckBox()
        Me.h5_27_insert_a_flash_drive_to_move_file_from_one_computer_to_another = New CheckBox()
        Me.H5_28_mg_remove_memory_card_from_camera_to_look_at_pictures = New CheckBox()
        Me.H5_30_use_paint_to_cut_and_paste_a_picture = New CheckBox()
        Me.H5_31_use_paint_to_make_a_banner = New CheckBox()
        Me.TabPage_Jardineria = New TabPage()
        Me.GroupBox_Hoja74 = New GroupBox()
        Me.PictureBox_Hoja74 = New PictureBox()
        Me.H7_13_study_in_a_fb_group = New CheckBox()
        Me.H7_10_get_a_texting_to_0n_on_fb = New CheckBox()
        Me.H7_9_make_mistake_in_online_calendar = New CheckBox()
        Me.H5_29_use_paint_to_draw_a_picture = New CheckBox()
        Me.H5_22_look_up_who_holds_an_office = New CheckBox()
        Me.H5_20_view_results_of_balloting_on_election_night = New CheckBox()
        Me.H5_15_vote_in_mock_election = New CheckBox()
        Me.H5_19_use_voting_machine = New CheckBox()
        Me.H5_25_replace_broken_power_cord = New CheckBox()
        Me.TabPage_Mantenimiento = New TabPage()
        Me.GroupBox_Hoja75 = New GroupBox()
        Me.PictureBox_Hoja75 = New PictureBox()
        Me.CheckBox_Hoja75_06_calificar_ingreso = New CheckBox()
        Me.CheckBox_Hoja75_03_bloqueo_personal = New CheckBox()
        Me.CheckBox_Hoja75_02_perdida_objetos = New CheckBox()
        Me.CheckBox_Hoja75_01 = New CheckBox()
        Me.CheckBox_Hoja75_07_traslado_interno = New CheckBox()
        Me.CheckBox_Hoja75_08_calificar_traslado_interno = New CheckBox()
        Me.TabPage_Granja = New TabPage()
        Me.GroupBox_Hoja76 = New GroupBox()
        Me.PictureBox_Hoja76 = New PictureBox()
        Me.CheckBox_Hoja75_09_traslado_externo = New CheckBox()
        Me.CheckBox_Hoja75_10_calificar_traslado_externo = New CheckBox()
        Me.CheckBox_Hoja75_04_oficios_empleados = New CheckBox()
        Me.CheckBox_Hoja75_05_calificar_ingreso = New CheckBox()
        Me.CheckBox_Hoja76_01 = New CheckBox()
        Me.CheckBox_Hoja76_02 = New CheckBox()
        Me.CheckBox_Hoja76_03 = New CheckBox()
        Me.DataGridView_PermisosSupervisor = New DataGridView()
        Me.Button_PermisosSupervisor_GenerarPdf = New Button()
        Me.Button_PermisosSupervisor_Previsualizacion = New Button()
        Me.Button_PermisosSupervisor_GenerarExcel = New Button()
        Me.Button_PermisosSupervisor_Enviar = New Button()
        Me.Button_PermisosSupervisor_Imprimir = New Button()
        Me.Button_PermisosSupervisor_Cerrar = New Button()
        Me.PictureBox_PermisosSupervisor_Logo = New PictureBox()
        Me.Label_PermisosSupervisor_NumeroPaginas = New Label()
        Me.Label_PermisosSupervisor_NumeroRegistros = New Label()
        Me.Label_PermisosSupervisor_DescripcionFiltros = New Label()
        Me.GroupBox_PermisosSupervisor = New GroupBox()
        Me.Button_PermisosSupervisor_Limpiar = New Button()
        Me.Button_PermisosSupervisor_Consultar = New Button()
        Me.Button_FiltrosAvanzadosNucleoFamiliar_Agregar = New Button()
        Me.Button_FiltrosAvanzadosNucleoFamiliar_Aplicar = New Button()
        Me.Button_FiltrosAvanzadosNucleoFamiliar_Quitar = New Button()
        Me.Button_FiltrosAvanzadosNucleoFamiliar_Limpiar = New Button()
        Me.btnConsultarRegistros = New Button()
        Me.tbpRegistros = New TabPage()
        Me.dgvRegistros = New DataGridView()
        Me.grbFiltrosRegistros = New GroupBox()
        Me.lblRegistrosHasta = New Label()
        Me.dtpRegistrosHasta = New DateTimePicker()
        Me.dtpRegistrosDesde = New DateTimePicker()
        Me.lblRegistrosDesde = New Label()
        Me.lblRegistrosFecha = New Label()
        Me.btnLimpiarFiltrosRegistros = New Button()
        Me.lblRegistrosFiltros = New Label()
        Me.tbpDetalle = New TabPage()
        Me.grbFiltrosDetalle = New GroupBox()
        Me.lblDetalle1 = New Label()
        Me.lblDetalle2 = New Label()
        Me.picDetalle1 = New PictureBox()
        Me.lblDetalle3 = New Label()
        Me.picDetalle2 = New PictureBox()
        Me.lblDetalle4 = New Label()
        Me.lblDetalle5 = New Label()
        Me.lblDetalle6 = New Label()
        Me.picDetalle3 = New PictureBox()
        Me.lblDetalle7 = New Label()
        Me.picDetalle4 = New PictureBox()
        Me.lblDetalle8 = New Label()
        Me.picDetalle5 = New PictureBox()
        Me.lblDetalle9 = New Label()
        Me.lblDetalle10 = New Label()
        Me.picDetalle6 = New PictureBox()
        Me.lblDetalle11 = New Label()
        Me.lblDetalle12 = New Label()
        Me.lblDetalle13 = New Label()
        Me.chbFiltrosInternoDetalle = New CheckBox()
        Me.picDetalle7 = New PictureBox()
        Me.lblDetalle14 = New Label()
        Me.chbMostrarCostosDetalle = New CheckBox()
        Me.lblDetalle15 = New Label()
        Me.btnDetalleExcel = New Button()
        Me.nudHastaDetalle = New NumericUpDown()
        Me.chbDesdeDetalle = New CheckBox()
        Me.nudDesdeDetalle = New NumericUpDown()
        Me.btnHoyDetalle = New Button()
        Me.lblDetalle16 = New Label()
        Me.txtCodigoDetalle = New TextBox()
        Me.lblDetalle17 = New Label()
        Me.picBotonInfoDetalle = New PictureBox()
        Me.nudCaravanaDetalle = New NumericUpDown()
        Me.lblDetalle18 = New Label()
        Me.lblDetalle19 = New Label()
        Me.lblDetalle20 = New Label()
        Me.lblAyudaDetalle = New Label()
        Me.btnConsultarDetalle = New Button()
        Me.shcDetalle = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.rcsDetalle = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.ttpDetalle = New ToolTip(Me.components)
        Me.btnDetalleAccion1 = New Button()
        Me.btnDetalleAccion2 = New Button()
        Me.btnDetalleAccion3 = New Button()
        Me.btnDetalleAccion4 = New Button()
        Me.btnDetalleAccion5 = New Button()
        Me.txtBuscaTicket = New TextBox()
        Me.LogoPic = New PictureBox()
        Me.pestanas = New TabControl()
        Me.pagInfoLibGrid = New TabPage()
        Me.lblFacturacionGrid = New Label()
        Me.gridBuscaTickets = New DataGridView()
        Me.txtRutaLogo = New TextBox()
        Me.LogoEnPiePic = New PictureBox()
        Me.dpkHastaFechaGrid = New DateTimePicker()
        Me.dpkDesdeFechaGrid = New DateTimePicker()
        Me.cboTipoVentaGrid = New ComboBox()
        Me.gridLibVentas = New DataGridView()
        Me.lblBalanceGrid = New Label()
        Me.lbImporteVentas = New Label()
        Me.gridControlesCaja = New DataGridView()
        Me.lbGananciaDiaria = New Label()
        Me.lbImporteCompras = New Label()
        Me.dpkFechaFinalBalance = New DateTimePicker()
        Me.dpkFechaInicioBalance = New DateTimePicker()
        Me.txtProvinciaEmpresa = New TextBox()
        Me.txtUltimaLineaPie = New TextBox()
        Me.nmupTamLetraTicket = New NumericUpDown()
        Me.txtPieTicket = New TextBox()
        Me.txtFrasePieTicket = New TextBox()
        Me.txtLocalidadEmpresa = New TextBox()
        Me.txtCifEmpresa = New TextBox()
        Me.txtCalleEmpresa = New TextBox()
        Me.cboImpresoraTicket = New ComboBox()
        Me.nmupAnchoTicket = New NumericUpDown()
        Me.ckbMostrarBrutoNeto = New CheckBox()
        Me.ckbLogoEnTicket = New CheckBox()
        Me.txtSimboloDivisa = New TextBox()
        Me.TextBox15 = New TextBox()
        Me.DgvTcomodinConsultaxCedula = New DataGridView()
        Me.DgvDefuncionConsultaxCedula = New DataGridView()
        Me.DgvMatrimoniosConsultaxCedula = New DataGridView()
        Me.DtpConsultaxCedulaFechadeDefuncion = New DateTimePicker()
        Me.DtpConsultaxCedulaFechadeMatrimonio = New DateTimePicker()
        Me.CmbConsultaxCedulaMatrimonio = New ComboBox()
        Me.DtpConsultaxCedulaFechadeTcomodin = New DateTimePicker()
        Me.DtpConsultaxCedulaTcomodinHasta = New DateTimePicker()
        Me.CmbConsultaxCedulaTcomodin = New ComboBox()
        Me.DtpConsultaxCedulaFechadeDefuncionHasta = New DateTimePicker()
        Me.DtpConsultaxCedulaFechadeDefuncionDesde = New DateTimePicker()
        Me.CmbConsultaxCedulaDefuncionAccidente = New ComboBox()
        Me.dgvConsultaCedula = New DataGridView()
        Me.rCedu = New Label()
        Me.tCedu = New TextBox()
        Me.TabControl5 = New TabControl()
        Me.TabControl4 = New TabControl()
        Me.CheckBoxGlompsesManuales = New CheckBox()
        Me.TabPage11 = New TabPage()
        Me.CheckBoxNoRedondeaCero = New CheckBox()
        Me.TextBoxNResponsable = New TextBox()
        Me.RadioButtonNResponsable = New RadioButton()
        Me.txtNro = New Label()
        Me.btnEmitidas = New Button()
        Me.btnRecibidas = New Button()
        Me.btnNuevo = New Button()
        Me.btnTablas = New Button()
        Me.btnImprimir = New Button()
        Me.btnDelivery = New Button()
        Me.btnQuitarProducto = New Button()
        Me.btnActualizarRegistro = New Button()
        Me.btnModificarDatos = New Button()
        Me.btnAplicarAjusteInventario = New Button()
        Me.btnBuscarDiferenciaFecha = New Button()
        Me.btnDevolucionesCliente = New Button()
        Me.btnImprimirComprasClientes = New Button()
        Me.btnListaPrecioVentaImprimir = New Button()
        Me.btnImprimirRequisicion = New Button()
        Me.menuInventario = New ContextMenuStrip(Me.components)
        Me.BuscarProductoToolStripMenuItem = New ToolStripMenuItem()
        Me.ReportesPendientesMas = New Button()
        Me.dgProductos = New DataGridView()
        Me.dtgProductosFaltantes = New DataGridView()
        Me.dtgRegistro = New DataGridView()
        Me.dtgReporteRequisicion = New DataGridView()
        Me.txtDescripcion = New TextBox()
        Me.txtExistenciaFisica = New TextBox()
        Me.txtCantidad = New TextBox()
        Me.txtCodigoProducto = New TextBox()
        Me.txtActualizar1 = New TextBox()
        Me.txtActualizar2 = New TextBox()
        Me.txtActualizar3 = New TextBox()
        Me.txtActualizar4 = New TextBox()
        Me.txtActualizar5 = New TextBox()
        Me.txtActualizar6 = New TextBox()
        Me.txtModificar1 = New TextBox()
        Me.txtModificar2 = New TextBox()
        Me.txtModificar3 = New TextBox()
        Me.txtModificar4 = New TextBox()
        Me.txtFechaInicio = New DateTimePicker()
        Me.txtFechaFin = New DateTimePicker()
        Me.txtFechaRequision = New DateTimePicker()
        Me.txtFechaRequisionFin = New DateTimePicker()
        Me.lblCantidadDiferencia = New Label()
        Me.lblDiferencia = New Label()
        Me.lblObservaciones = New Label()
        Me.lblExistenciaFisicaVerificado = New Label()
        Me.lblDiferenciaGeneral2 = New Label()
        Me.lblTipoNotaVenta = New Label()
        Me.pnlPendientes = New Panel()
        Me.pnlUbicacion = New Panel()
        Me.pnlEnvios = New Panel()
        Me.btnBuscaLibVenta = New Button()
        Me.btnBuscaBalance = New Button()
        Me.btnCargaLogo = New Button()
        Me.btnGuardaDatos = New Button()
        Me.btnImprimePrueba1 = New Button()
        Me.btnBuscarTicket1 = New Button()
        Me.CmdConsultaxCedulaBuscarTcomodin = New Button()
        Me.BtnEliminarRegistro = New Button()
        Me.BtnAbrirSecundario = New Button()
        Me.BtnAbrirAuxiliar = New Button()
        Me.LblAviso1 = New Label()
        Me.LblAviso2 = New Label()
        Me.CmbSeleccion = New ComboBox()
        Me.CheckBoxOcultaPestana = New CheckBox()
        Me.DataGridView1 = New DataGridView()
        Me.CheckBox7 = New CheckBox()
        Me.CheckBox11 = New CheckBox()
        Me.CheckBox17 = New CheckBox()
        Me.CheckBox21 = New CheckBox()
        Me.CheckBox25 = New CheckBox()
        Me.CheckBox28 = New CheckBox()
        Me.CheckBox30 = New CheckBox()
        Me.ComboBox1 = New ComboBox()
        Me.ComboBox3 = New ComboBox()
        Me.ComboBox7 = New ComboBox()
        Me.ComboBox18 = New ComboBox()
        Me.DataGridView2 = New DataGridView()
        Me.Label27 = New Label()
        Me.NumericUpDown12 = New NumericUpDown()
        Me.NumericUpDown13 = New NumericUpDown()
        Me.NumericUpDown15 = New NumericUpDown()
        Me.Numero1 = New NumericUpDown()
        Me.numero1_aqui = New NumericUpDown()
        Me.Panel29 = New Panel()
        Me.TextBox1 = New TextBox()
        Me.TextBox2 = New TextBox()
        Me.TextBox3 = New TextBox()
        Me.TextBox5 = New TextBox()
        Me.TextBox7 = New TextBox()
        Me.TextBox8 = New TextBox()
        Me.TextBox9 = New TextBox()
        Me.TextBox11 = New TextBox()
        Me.TextBox12 = New TextBox()
        Me.TextBox13 = New TextBox()
        Me.TextBox14 = New TextBox()
        Me.TextBox16 = New TextBox()
        Me.TextBox17 = New TextBox()
        Me.TextBox18 = New TextBox()
        Me.TextBox19 = New TextBox()
        Me.TextBox20 = New TextBox()
        Me.TextBox26 = New TextBox()
        Me.TextBox73 = New TextBox()
        Me.TextBox74 = New TextBox()
        Me.TextBox75 = New TextBox()
        Me.TextBox76 = New TextBox()
        Me.TextBox79 = New TextBox()
        Me.SuspendLayout()
        Me.Timer1.Interval = 1000
        Me.Timer1.Enabled = True
        Me.menuInventario.Items.Add(Me.BuscarProductoToolStripMenuItem)
        Me.BuscarProductoToolStripMenuItem.Text = "Buscar producto"
        Me.inventario.ContextMenuStrip = Me.menuInventario
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape4, Me.LineShape3})
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape2, Me.LineShape1})
        Me.ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape1})
        Me.ShapeContainer4.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape5})
        Me.shcDetalle.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.rcsDetalle})
        '
        'FICHAS
        '
        Me.FICHAS.Controls.AddRange(New Control() {Me.TabPage1, Me.F2INVENTARIO, Me.TabPage3, Me.TabPage4, Me.configuracion, Me.estadisticas, Me.devoluciones})
        Me.TabPage1.Text = "CAJA"
        Me.F2INVENTARIO.Text = "INVENTARIO"
        Me.TabPage3.Text = "VENTAS"
        Me.TabPage4.Text = "CLIENTES"
        Me.configuracion.Text = "CONFIGURACIÓN"
        Me.estadisticas.Text = "ESTADÍSTICAS"
        Me.devoluciones.Text = "DEVOLUCIONES"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.AddRange(New Control() {Me.Panel8, Me.LOGOP, Me.negocio_caja, Me.PictureBox17, Me.Panel5, Me.Gridcaja, Me.GroupBox23, Me.Panel4, Me.Label17, Me.tipo_cambio, Me.cliente_caja, Me.subtot_caja, Me.total_venta, Me.txtNro, Me.PictureBox9, Me.ShapeContainer3, Me.btnNuevo, Me.btnTablas, Me.btnImprimir, Me.btnDelivery, Me.Button14, Me.lblMensaje})
        Me.Panel8.SetBounds(6, 6, 420, 42)
        Me.LOGOP.SetBounds(432, 6, 60, 50)
        Me.negocio_caja.SetBounds(498, 6, 300, 24)
        Me.negocio_caja.Text = "Negocio"
        Me.PictureBox17.SetBounds(804, 6, 40, 40)
        Me.Panel5.SetBounds(6, 62, 700, 46)
        Me.Gridcaja.SetBounds(6, 114, 700, 300)
        Me.Gridcaja.AllowUserToAddRows = False
        Me.GroupBox23.SetBounds(712, 114, 262, 264)
        Me.GroupBox23.Text = "GroupBox23"
        Me.Panel4.SetBounds(6, 420, 960, 46)
        Me.Label17.SetBounds(6, 472, 111, 20)
        Me.Label17.Text = "Tipo de cambio:"
        Me.tipo_cambio.SetBounds(123, 472, 80, 20)
        Me.cliente_caja.SetBounds(209, 472, 200, 24)
        Me.cliente_caja.Text = "Cliente"
        Me.subtot_caja.SetBounds(415, 472, 140, 24)
        Me.subtot_caja.Text = "Subtotal"
        Me.total_venta.SetBounds(561, 472, 200, 24)
        Me.total_venta.Text = "Total"
        Me.txtNro.SetBounds(767, 472, 60, 24)
        Me.txtNro.Text = "Artículos"
        Me.PictureBox9.SetBounds(833, 472, 40, 40)
        Me.btnNuevo.SetBounds(6, 534, 110, 28)
        Me.btnNuevo.Text = "Nuevo (F6)"
        Me.btnTablas.SetBounds(122, 534, 110, 28)
        Me.btnTablas.Text = "Tablas (F7)"
        Me.btnImprimir.SetBounds(238, 534, 110, 28)
        Me.btnImprimir.Text = "Imprimir (F8)"
        Me.btnDelivery.SetBounds(354, 534, 110, 28)
        Me.btnDelivery.Text = "Entrega (F9)"
        Me.Button14.SetBounds(470, 534, 110, 28)
        Me.Button14.Text = "Producción"
        Me.lblMensaje.SetBounds(586, 534, 400, 24)
        Me.lblMensaje.Text = ""
        Me.lblMensaje.Visible = False
        '
        'Panel8
        '
        Me.Panel8.Controls.AddRange(New Control() {Me.ticket_activo, Me.labelact, Me.HORA})
        Me.ticket_activo.SetBounds(6, 6, 120, 24)
        Me.ticket_activo.Text = "Ticket"
        Me.labelact.SetBounds(132, 6, 120, 24)
        Me.labelact.Text = "Activo"
        Me.HORA.SetBounds(258, 6, 120, 24)
        Me.HORA.Text = "Hora"
        '
        'Panel5
        '
        Me.Panel5.Controls.AddRange(New Control() {Me.barras, Me.clav, Me.ok_caja, Me.b_producto})
        Me.barras.SetBounds(6, 6, 55, 20)
        Me.barras.Text = "Código:"
        Me.clav.SetBounds(67, 6, 300, 20)
        Me.ok_caja.SetBounds(373, 6, 110, 28)
        Me.ok_caja.Text = "Agregar"
        Me.b_producto.SetBounds(489, 6, 121, 28)
        Me.b_producto.Text = "Buscar producto"
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.AddRange(New Control() {Me.Button2, Me.cancelar_ticket, Me.Button52, Me.Button40, Me.Button12, Me.corte, Me.Button13, Me.fondo_caja, Me.abrir_cajon})
        Me.Button2.SetBounds(6, 20, 110, 28)
        Me.Button2.Text = "Cobrar"
        Me.cancelar_ticket.SetBounds(6, 54, 121, 28)
        Me.cancelar_ticket.Text = "Cancelar ticket"
        Me.Button52.SetBounds(6, 88, 110, 28)
        Me.Button52.Text = "Tipo de cambio"
        Me.Button40.SetBounds(6, 122, 110, 28)
        Me.Button40.Text = "Notas pendientes"
        Me.Button12.SetBounds(6, 156, 110, 28)
        Me.Button12.Text = "Varios"
        Me.corte.SetBounds(6, 190, 110, 28)
        Me.corte.Text = "Corte de caja"
        Me.Button13.SetBounds(6, 224, 110, 28)
        Me.Button13.Text = "Cliente"
        Me.fondo_caja.SetBounds(133, 20, 121, 28)
        Me.fondo_caja.Text = "Dinero inicial"
        Me.abrir_cajon.SetBounds(133, 54, 121, 28)
        Me.abrir_cajon.Text = "Abrir cajón"
        '
        'Panel4
        '
        Me.Panel4.Controls.AddRange(New Control() {Me.cancelar, Me.borrar, Me.e_efectivo, Me.s_efectivo, Me.precios, Me.abonos})
        Me.cancelar.SetBounds(6, 6, 114, 28)
        Me.cancelar.Text = "Cancelar venta"
        Me.borrar.SetBounds(126, 6, 121, 28)
        Me.borrar.Text = "Borrar artículo"
        Me.e_efectivo.SetBounds(253, 6, 149, 28)
        Me.e_efectivo.Text = "Entrada de efectivo"
        Me.s_efectivo.SetBounds(408, 6, 142, 28)
        Me.s_efectivo.Text = "Salida de efectivo"
        Me.precios.SetBounds(556, 6, 110, 28)
        Me.precios.Text = "Precios"
        Me.abonos.SetBounds(672, 6, 110, 28)
        Me.abonos.Text = "Abonos"
        '
        'F2INVENTARIO
        '
        Me.F2INVENTARIO.Controls.AddRange(New Control() {Me.pag_inventario})
        Me.pag_inventario.DrawMode = TabDrawMode.OwnerDrawFixed
        Me.pag_inventario.Dock = DockStyle.Fill
        '
        'pag_inventario
        '
        Me.pag_inventario.Controls.AddRange(New Control() {Me.pagina_inventario, Me.r_ajustes_inv, Me.r_inv_bajo1})
        Me.pagina_inventario.Text = "Inventario"
        Me.r_ajustes_inv.Text = "Ajustes de inventario"
        Me.r_inv_bajo1.Text = "Inventario bajo"
        '
        'pagina_inventario
        '
        Me.pagina_inventario.Controls.AddRange(New Control() {Me.bproducto, Me.por_clave, Me.por_nombre, Me.PictureBox7, Me.Panel1, Me.inventario, Me.GroupBox14, Me.btnEmitidas, Me.btnRecibidas})
        Me.bproducto.SetBounds(6, 6, 300, 20)
        Me.por_clave.SetBounds(312, 6, 93, 24)
        Me.por_clave.Text = "Por clave"
        Me.por_nombre.SetBounds(411, 6, 100, 24)
        Me.por_nombre.Text = "Por nombre"
        Me.PictureBox7.SetBounds(517, 6, 40, 40)
        Me.Panel1.SetBounds(6, 52, 960, 80)
        Me.inventario.SetBounds(6, 138, 940, 330)
        Me.inventario.AllowUserToAddRows = False
        Me.GroupBox14.SetBounds(6, 474, 400, 56)
        Me.GroupBox14.Text = "Valor del inventario"
        Me.btnEmitidas.SetBounds(412, 474, 110, 28)
        Me.btnEmitidas.Text = "Emitidas (F9)"
        Me.btnRecibidas.SetBounds(528, 474, 121, 28)
        Me.btnRecibidas.Text = "Recibidas (F10)"
        '
        'Panel1
        '
        Me.Panel1.Controls.AddRange(New Control() {Me.a_inventario, Me.m_inventario, Me.e_inventario, Me.transpasar, Me.departamentos, Me.almacenes, Me.ajustar, Me.inv_importar, Me.impuesto, Me.Button7, Me.Button8, Me.Button9, Me.Button10, Me.Button11})
        Me.a_inventario.SetBounds(6, 6, 110, 28)
        Me.a_inventario.Text = "Agregar"
        Me.m_inventario.SetBounds(122, 6, 110, 28)
        Me.m_inventario.Text = "Modificar"
        Me.e_inventario.SetBounds(238, 6, 110, 28)
        Me.e_inventario.Text = "Eliminar"
        Me.transpasar.SetBounds(354, 6, 110, 28)
        Me.transpasar.Text = "Traspasar"
        Me.departamentos.SetBounds(470, 6, 110, 28)
        Me.departamentos.Text = "Departamentos"
        Me.almacenes.SetBounds(586, 6, 110, 28)
        Me.almacenes.Text = "Almacenes"
        Me.ajustar.SetBounds(702, 6, 110, 28)
        Me.ajustar.Text = "Ajustar"
        Me.inv_importar.SetBounds(6, 40, 110, 28)
        Me.inv_importar.Text = "Importar"
        Me.impuesto.SetBounds(122, 40, 110, 28)
        Me.impuesto.Text = "Impuestos"
        Me.Button7.SetBounds(238, 40, 110, 28)
        Me.Button7.Text = "Button7"
        Me.Button8.SetBounds(354, 40, 110, 28)
        Me.Button8.Text = "Button8"
        Me.Button9.SetBounds(470, 40, 110, 28)
        Me.Button9.Text = "Button9"
        Me.Button10.SetBounds(586, 40, 110, 28)
        Me.Button10.Text = "Button10"
        Me.Button11.SetBounds(702, 40, 110, 28)
        Me.Button11.Text = "Button11"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.AddRange(New Control() {Me.inv_cantidad, Me.valor_inv})
        Me.inv_cantidad.SetBounds(6, 20, 180, 24)
        Me.inv_cantidad.Text = "inv_cantidad"
        Me.valor_inv.SetBounds(192, 20, 180, 24)
        Me.valor_inv.Text = "valor_inv"
        '
        'r_ajustes_inv
        '
        Me.r_ajustes_inv.Controls.AddRange(New Control() {Me.inv_ajustes, Me.txtCodigoProducto, Me.txtDescripcion, Me.txtExistenciaFisica, Me.txtCantidad, Me.btnQuitarProducto, Me.lblCantidadDiferencia, Me.lblDiferencia, Me.lblObservaciones, Me.dgProductos, Me.txtFechaInicio, Me.txtFechaFin, Me.btnBuscarDiferenciaFecha, Me.lblExistenciaFisicaVerificado, Me.lblDiferenciaGeneral2, Me.dtgRegistro, Me.txtActualizar1, Me.txtActualizar2, Me.txtActualizar3, Me.txtActualizar4, Me.txtActualizar5, Me.txtActualizar6, Me.btnActualizarRegistro, Me.txtModificar1, Me.txtModificar2, Me.txtModificar3, Me.txtModificar4, Me.btnModificarDatos, Me.btnAplicarAjusteInventario})
        Me.inv_ajustes.SetBounds(6, 6, 940, 150)
        Me.inv_ajustes.AllowUserToAddRows = False
        Me.txtCodigoProducto.SetBounds(6, 162, 150, 20)
        Me.txtDescripcion.SetBounds(162, 162, 150, 20)
        Me.txtExistenciaFisica.SetBounds(318, 162, 150, 20)
        Me.txtCantidad.SetBounds(474, 162, 150, 20)
        Me.btnQuitarProducto.SetBounds(630, 162, 121, 28)
        Me.btnQuitarProducto.Text = "Quitar producto"
        Me.lblCantidadDiferencia.SetBounds(6, 196, 200, 20)
        Me.lblCantidadDiferencia.Text = "lblCantidadDiferencia"
        Me.lblDiferencia.SetBounds(212, 196, 97, 20)
        Me.lblDiferencia.Text = "lblDiferencia"
        Me.lblObservaciones.SetBounds(315, 196, 300, 20)
        Me.lblObservaciones.Text = "lblObservaciones"
        Me.lblObservaciones.Visible = False
        Me.dgProductos.SetBounds(6, 222, 940, 100)
        Me.dgProductos.AllowUserToAddRows = False
        Me.txtFechaInicio.SetBounds(6, 328, 110, 20)
        Me.txtFechaInicio.Format = DateTimePickerFormat.Short
        Me.txtFechaFin.SetBounds(122, 328, 110, 20)
        Me.txtFechaFin.Format = DateTimePickerFormat.Short
        Me.btnBuscarDiferenciaFecha.SetBounds(238, 328, 142, 28)
        Me.btnBuscarDiferenciaFecha.Text = "Buscar diferencias"
        Me.lblExistenciaFisicaVerificado.SetBounds(386, 328, 280, 20)
        Me.lblExistenciaFisicaVerificado.Text = "lblExistenciaFisicaVerificado"
        Me.lblDiferenciaGeneral2.SetBounds(672, 328, 200, 20)
        Me.lblDiferenciaGeneral2.Text = "lblDiferenciaGeneral2"
        Me.dtgRegistro.SetBounds(6, 362, 940, 100)
        Me.dtgRegistro.AllowUserToAddRows = False
        Me.txtActualizar1.SetBounds(6, 468, 150, 20)
        Me.txtActualizar2.SetBounds(162, 468, 150, 20)
        Me.txtActualizar3.SetBounds(318, 468, 150, 20)
        Me.txtActualizar4.SetBounds(474, 468, 150, 20)
        Me.txtActualizar5.SetBounds(630, 468, 150, 20)
        Me.txtActualizar6.SetBounds(786, 468, 150, 20)
        Me.btnActualizarRegistro.SetBounds(6, 494, 149, 28)
        Me.btnActualizarRegistro.Text = "Actualizar registro"
        Me.txtModificar1.SetBounds(6, 528, 150, 20)
        Me.txtModificar2.SetBounds(162, 528, 150, 20)
        Me.txtModificar3.SetBounds(318, 528, 150, 20)
        Me.txtModificar4.SetBounds(474, 528, 150, 20)
        Me.btnModificarDatos.SetBounds(630, 528, 121, 28)
        Me.btnModificarDatos.Text = "Modificar datos"
        Me.btnAplicarAjusteInventario.SetBounds(757, 528, 114, 28)
        Me.btnAplicarAjusteInventario.Text = "Aplicar ajuste"
        '
        'r_inv_bajo1
        '
        Me.r_inv_bajo1.Controls.AddRange(New Control() {Me.Label20, Me.inv_bajo_total, Me.Button24, Me.INV_BAJO, Me.ReportesPendientesMas, Me.pnlPendientes, Me.pnlUbicacion, Me.pnlEnvios, Me.dtgProductosFaltantes, Me.txtFechaRequision, Me.txtFechaRequisionFin, Me.btnImprimirRequisicion, Me.dtgReporteRequisicion})
        Me.Label20.SetBounds(6, 6, 216, 20)
        Me.Label20.Text = "Productos con inventario bajo:"
        Me.inv_bajo_total.SetBounds(228, 6, 200, 24)
        Me.inv_bajo_total.Text = "inv_bajo_total"
        Me.Button24.SetBounds(434, 6, 110, 28)
        Me.Button24.Text = "Button24"
        Me.INV_BAJO.SetBounds(6, 40, 940, 170)
        Me.INV_BAJO.AllowUserToAddRows = False
        Me.ReportesPendientesMas.SetBounds(6, 216, 110, 28)
        Me.ReportesPendientesMas.Text = "Pendientes"
        Me.pnlPendientes.SetBounds(122, 216, 150, 40)
        Me.pnlUbicacion.SetBounds(278, 216, 150, 40)
        Me.pnlEnvios.SetBounds(434, 216, 150, 40)
        Me.dtgProductosFaltantes.SetBounds(6, 262, 940, 110)
        Me.dtgProductosFaltantes.AllowUserToAddRows = False
        Me.txtFechaRequision.SetBounds(6, 378, 110, 20)
        Me.txtFechaRequision.Format = DateTimePickerFormat.Short
        Me.txtFechaRequisionFin.SetBounds(122, 378, 110, 20)
        Me.txtFechaRequisionFin.Format = DateTimePickerFormat.Short
        Me.btnImprimirRequisicion.SetBounds(238, 378, 110, 28)
        Me.btnImprimirRequisicion.Text = "Requisición"
        Me.dtgReporteRequisicion.SetBounds(6, 412, 940, 110)
        Me.dtgReporteRequisicion.AllowUserToAddRows = False
        '
        'TabPage3
        '
        Me.TabPage3.Controls.AddRange(New Control() {Me.PAGE_ventas})
        Me.PAGE_ventas.DrawMode = TabDrawMode.OwnerDrawFixed
        Me.PAGE_ventas.Dock = DockStyle.Fill
        '
        'PAGE_ventas
        '
        Me.PAGE_ventas.Controls.AddRange(New Control() {Me.ventas_historico, Me.ventas_cliente, Me.ventas_departamento, Me.ventas_producto, Me.ven_ticket, Me.ven_periodo, Me.ven_cajero, Me.ven_efectivo})
        Me.ventas_historico.Text = "Histórico"
        Me.ventas_cliente.Text = "Por cliente"
        Me.ventas_departamento.Text = "Por departamento"
        Me.ventas_producto.Text = "Por producto"
        Me.ven_ticket.Text = "Por ticket"
        Me.ven_periodo.Text = "Por periodo"
        Me.ven_cajero.Text = "Por cajero"
        Me.ven_efectivo.Text = "Entradas y salidas"
        '
        'ventas_historico
        '
        Me.ventas_historico.Controls.AddRange(New Control() {Me.GroupBox2, Me.hventas, Me.utotalH, Me.vtotalH, Me.GroupBox3, Me.GroupBox5})
        Me.GroupBox2.SetBounds(6, 6, 920, 60)
        Me.GroupBox2.Text = "Ventas del periodo"
        Me.hventas.SetBounds(6, 72, 920, 330)
        Me.hventas.AllowUserToAddRows = False
        Me.utotalH.SetBounds(6, 408, 200, 24)
        Me.utotalH.Text = "utotalH"
        Me.vtotalH.SetBounds(212, 408, 200, 24)
        Me.vtotalH.Text = "vtotalH"
        Me.GroupBox3.SetBounds(418, 408, 300, 26)
        Me.GroupBox3.Text = "GroupBox3"
        Me.GroupBox5.SetBounds(6, 440, 300, 26)
        Me.GroupBox5.Text = "GroupBox5"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New Control() {Me.Label18, Me.FA, Me.Label19, Me.FB, Me.Button25})
        Me.Label18.SetBounds(6, 20, 50, 20)
        Me.Label18.Text = "Desde:"
        Me.FA.SetBounds(62, 20, 110, 20)
        Me.FA.Format = DateTimePickerFormat.Short
        Me.Label19.SetBounds(178, 20, 50, 20)
        Me.Label19.Text = "Hasta:"
        Me.FB.SetBounds(234, 20, 110, 20)
        Me.FB.Format = DateTimePickerFormat.Short
        Me.Button25.SetBounds(350, 20, 110, 28)
        Me.Button25.Text = "Buscar"
        '
        'ventas_cliente
        '
        Me.ventas_cliente.Controls.AddRange(New Control() {Me.GroupBox6, Me.VCLIENTE, Me.UTcliente, Me.VTcliente})
        Me.GroupBox6.SetBounds(6, 6, 920, 60)
        Me.GroupBox6.Text = "Ventas por cliente"
        Me.VCLIENTE.SetBounds(6, 72, 920, 360)
        Me.VCLIENTE.AllowUserToAddRows = False
        Me.UTcliente.SetBounds(6, 438, 200, 24)
        Me.UTcliente.Text = "UTcliente"
        Me.VTcliente.SetBounds(212, 438, 200, 24)
        Me.VTcliente.Text = "VTcliente"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.AddRange(New Control() {Me.Label24, Me.fcliente1, Me.Label26, Me.fcliente2, Me.CLIENTES_VENTAS, Me.Button41})
        Me.Label24.SetBounds(6, 20, 50, 20)
        Me.Label24.Text = "Desde:"
        Me.fcliente1.SetBounds(62, 20, 110, 20)
        Me.fcliente1.Format = DateTimePickerFormat.Short
        Me.Label26.SetBounds(178, 20, 50, 20)
        Me.Label26.Text = "Hasta:"
        Me.fcliente2.SetBounds(234, 20, 110, 20)
        Me.fcliente2.Format = DateTimePickerFormat.Short
        Me.CLIENTES_VENTAS.SetBounds(350, 20, 150, 21)
        Me.Button41.SetBounds(506, 20, 110, 28)
        Me.Button41.Text = "Buscar"
        '
        'ventas_departamento
        '
        Me.ventas_departamento.Controls.AddRange(New Control() {Me.GroupBox7, Me.vdepa, Me.UDTOTAL, Me.VDTOTAL})
        Me.GroupBox7.SetBounds(6, 6, 920, 60)
        Me.GroupBox7.Text = "Ventas por departamento"
        Me.vdepa.SetBounds(6, 72, 920, 360)
        Me.vdepa.AllowUserToAddRows = False
        Me.UDTOTAL.SetBounds(6, 438, 200, 24)
        Me.UDTOTAL.Text = "UDTOTAL"
        Me.VDTOTAL.SetBounds(212, 438, 200, 24)
        Me.VDTOTAL.Text = "VDTOTAL"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.AddRange(New Control() {Me.Label28, Me.fdepa1, Me.Label29, Me.fdepa2, Me.departamentos_ventas, Me.Button39})
        Me.Label28.SetBounds(6, 20, 50, 20)
        Me.Label28.Text = "Desde:"
        Me.fdepa1.SetBounds(62, 20, 110, 20)
        Me.fdepa1.Format = DateTimePickerFormat.Short
        Me.Label29.SetBounds(178, 20, 50, 20)
        Me.Label29.Text = "Hasta:"
        Me.fdepa2.SetBounds(234, 20, 110, 20)
        Me.fdepa2.Format = DateTimePickerFormat.Short
        Me.departamentos_ventas.SetBounds(350, 20, 150, 21)
        Me.Button39.SetBounds(506, 20, 110, 28)
        Me.Button39.Text = "Buscar"
        '
        'ventas_producto
        '
        Me.ventas_producto.Controls.AddRange(New Control() {Me.GroupBox8, Me.vproductog, Me.UPTOTAL, Me.vPTOTAL})
        Me.GroupBox8.SetBounds(6, 6, 920, 60)
        Me.GroupBox8.Text = "Ventas por producto"
        Me.vproductog.SetBounds(6, 72, 920, 360)
        Me.vproductog.AllowUserToAddRows = False
        Me.UPTOTAL.SetBounds(6, 438, 200, 24)
        Me.UPTOTAL.Text = "UPTOTAL"
        Me.vPTOTAL.SetBounds(212, 438, 200, 24)
        Me.vPTOTAL.Text = "vPTOTAL"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.AddRange(New Control() {Me.Label31, Me.fproducto1, Me.Label32, Me.fproducto2, Me.vproducto, Me.Button44})
        Me.Label31.SetBounds(6, 20, 50, 20)
        Me.Label31.Text = "Desde:"
        Me.fproducto1.SetBounds(62, 20, 110, 20)
        Me.fproducto1.Format = DateTimePickerFormat.Short
        Me.Label32.SetBounds(178, 20, 50, 20)
        Me.Label32.Text = "Hasta:"
        Me.fproducto2.SetBounds(234, 20, 110, 20)
        Me.fproducto2.Format = DateTimePickerFormat.Short
        Me.vproducto.SetBounds(350, 20, 150, 21)
        Me.Button44.SetBounds(506, 20, 110, 28)
        Me.Button44.Text = "Buscar"
        '
        'ven_ticket
        '
        Me.ven_ticket.Controls.AddRange(New Control() {Me.GroupBox9, Me.tventa, Me.uttotal, Me.vttotal})
        Me.GroupBox9.SetBounds(6, 6, 920, 60)
        Me.GroupBox9.Text = "Ventas por ticket"
        Me.tventa.SetBounds(6, 72, 920, 360)
        Me.tventa.AllowUserToAddRows = False
        Me.uttotal.SetBounds(6, 438, 200, 24)
        Me.uttotal.Text = "uttotal"
        Me.vttotal.SetBounds(212, 438, 200, 24)
        Me.vttotal.Text = "vttotal"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.AddRange(New Control() {Me.Label34, Me.vticket, Me.BtnBuscarNumero})
        Me.Label34.SetBounds(6, 20, 55, 20)
        Me.Label34.Text = "Ticket:"
        Me.vticket.SetBounds(67, 20, 150, 20)
        Me.BtnBuscarNumero.SetBounds(223, 20, 110, 28)
        Me.BtnBuscarNumero.Text = "Buscar"
        '
        'ven_periodo
        '
        Me.ven_periodo.Controls.AddRange(New Control() {Me.GroupBox10, Me.vperiodo, Me.upptotal, Me.vpptotal})
        Me.GroupBox10.SetBounds(6, 6, 920, 60)
        Me.GroupBox10.Text = "Ventas por periodo"
        Me.vperiodo.SetBounds(6, 72, 920, 360)
        Me.vperiodo.AllowUserToAddRows = False
        Me.upptotal.SetBounds(6, 438, 200, 24)
        Me.upptotal.Text = "upptotal"
        Me.vpptotal.SetBounds(212, 438, 200, 24)
        Me.vpptotal.Text = "vpptotal"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.AddRange(New Control() {Me.Label35, Me.fperiodo1, Me.Label37, Me.fperiodo2, Me.BtnBuscarFechas, Me.graf_periodo})
        Me.Label35.SetBounds(6, 20, 50, 20)
        Me.Label35.Text = "Desde:"
        Me.fperiodo1.SetBounds(62, 20, 110, 20)
        Me.fperiodo1.Format = DateTimePickerFormat.Short
        Me.Label37.SetBounds(178, 20, 50, 20)
        Me.Label37.Text = "Hasta:"
        Me.fperiodo2.SetBounds(234, 20, 110, 20)
        Me.fperiodo2.Format = DateTimePickerFormat.Short
        Me.BtnBuscarFechas.SetBounds(350, 20, 110, 28)
        Me.BtnBuscarFechas.Text = "Buscar"
        Me.graf_periodo.SetBounds(470, 20, 110, 28)
        Me.graf_periodo.Text = "Gráfica"
        '
        'ven_cajero
        '
        Me.ven_cajero.Controls.AddRange(New Control() {Me.GroupBox11, Me.vcajero, Me.uctotal, Me.vctotal, Me.nombrecajero, Me.PictureBox5})
        Me.GroupBox11.SetBounds(6, 6, 920, 60)
        Me.GroupBox11.Text = "Ventas por cajero"
        Me.vcajero.SetBounds(6, 72, 920, 360)
        Me.vcajero.AllowUserToAddRows = False
        Me.uctotal.SetBounds(6, 438, 200, 24)
        Me.uctotal.Text = "uctotal"
        Me.vctotal.SetBounds(212, 438, 200, 24)
        Me.vctotal.Text = "vctotal"
        Me.nombrecajero.SetBounds(418, 438, 200, 24)
        Me.nombrecajero.Text = "nombrecajero"
        Me.PictureBox5.SetBounds(624, 438, 40, 40)
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.AddRange(New Control() {Me.Label39, Me.fcajero1, Me.Label40, Me.fcajero2, Me.vcajeros, Me.Button50})
        Me.Label39.SetBounds(6, 20, 50, 20)
        Me.Label39.Text = "Desde:"
        Me.fcajero1.SetBounds(62, 20, 110, 20)
        Me.fcajero1.Format = DateTimePickerFormat.Short
        Me.Label40.SetBounds(178, 20, 50, 20)
        Me.Label40.Text = "Hasta:"
        Me.fcajero2.SetBounds(234, 20, 110, 20)
        Me.fcajero2.Format = DateTimePickerFormat.Short
        Me.vcajeros.SetBounds(350, 20, 150, 21)
        Me.Button50.SetBounds(506, 20, 110, 28)
        Me.Button50.Text = "Buscar"
        '
        'ven_efectivo
        '
        Me.ven_efectivo.Controls.AddRange(New Control() {Me.GroupBox15, Me.GridEfectivo, Me.satotal, Me.entotal})
        Me.GroupBox15.SetBounds(6, 6, 920, 60)
        Me.GroupBox15.Text = "Entradas y salidas de efectivo"
        Me.GridEfectivo.SetBounds(6, 72, 920, 360)
        Me.GridEfectivo.AllowUserToAddRows = False
        Me.satotal.SetBounds(6, 438, 200, 24)
        Me.satotal.Text = "satotal"
        Me.entotal.SetBounds(212, 438, 200, 24)
        Me.entotal.Text = "entotal"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.AddRange(New Control() {Me.Label16, Me.finicio_efectivo, Me.Label43, Me.ffin_efectivo, Me.Button57})
        Me.Label16.SetBounds(6, 20, 50, 20)
        Me.Label16.Text = "Desde:"
        Me.finicio_efectivo.SetBounds(62, 20, 110, 20)
        Me.finicio_efectivo.Format = DateTimePickerFormat.Short
        Me.Label43.SetBounds(178, 20, 50, 20)
        Me.Label43.Text = "Hasta:"
        Me.ffin_efectivo.SetBounds(234, 20, 110, 20)
        Me.ffin_efectivo.Format = DateTimePickerFormat.Short
        Me.Button57.SetBounds(350, 20, 110, 28)
        Me.Button57.Text = "Buscar"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.AddRange(New Control() {Me.page_clientes})
        Me.page_clientes.DrawMode = TabDrawMode.OwnerDrawFixed
        Me.page_clientes.Dock = DockStyle.Fill
        '
        'page_clientes
        '
        Me.page_clientes.Controls.AddRange(New Control() {Me.clie_catalogo, Me.mov_clientes, Me.mov_periodo})
        Me.clie_catalogo.Text = "Catálogo"
        Me.mov_clientes.Text = "Movimientos por cliente"
        Me.mov_periodo.Text = "Movimientos por periodo"
        '
        'clie_catalogo
        '
        Me.clie_catalogo.Controls.AddRange(New Control() {Me.GroupBox19, Me.PictureBox8, Me.Panel10, Me.cliGrid, Me.TCLIENTES, Me.Label46, Me.Label58, Me.Label59, Me.btnImprimirComprasClientes, Me.btnListaPrecioVentaImprimir})
        Me.GroupBox19.SetBounds(6, 6, 500, 52)
        Me.GroupBox19.Text = "Buscar cliente"
        Me.PictureBox8.SetBounds(512, 6, 40, 40)
        Me.Panel10.SetBounds(6, 64, 920, 46)
        Me.cliGrid.SetBounds(6, 116, 920, 330)
        Me.cliGrid.AllowUserToAddRows = False
        Me.TCLIENTES.SetBounds(6, 452, 250, 24)
        Me.TCLIENTES.Text = "Clientes"
        Me.Label46.SetBounds(262, 452, 55, 20)
        Me.Label46.Text = "Label46"
        Me.Label58.SetBounds(323, 452, 55, 20)
        Me.Label58.Text = "Label58"
        Me.Label59.SetBounds(384, 452, 55, 20)
        Me.Label59.Text = "Label59"
        Me.btnImprimirComprasClientes.SetBounds(445, 452, 149, 28)
        Me.btnImprimirComprasClientes.Text = "Compras del cliente"
        Me.btnListaPrecioVentaImprimir.SetBounds(600, 452, 128, 28)
        Me.btnListaPrecioVentaImprimir.Text = "Lista de precios"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.AddRange(New Control() {Me.bcliente})
        Me.bcliente.SetBounds(6, 20, 300, 20)
        '
        'Panel10
        '
        Me.Panel10.Controls.AddRange(New Control() {Me.cli_agregar, Me.cli_modificar, Me.cli_eliminar, Me.Button19, Me.cli_facturar})
        Me.cli_agregar.SetBounds(6, 6, 110, 28)
        Me.cli_agregar.Text = "Agregar"
        Me.cli_modificar.SetBounds(122, 6, 110, 28)
        Me.cli_modificar.Text = "Modificar"
        Me.cli_eliminar.SetBounds(238, 6, 110, 28)
        Me.cli_eliminar.Text = "Eliminar"
        Me.Button19.SetBounds(354, 6, 110, 28)
        Me.Button19.Text = "Importar"
        Me.cli_facturar.SetBounds(470, 6, 110, 28)
        Me.cli_facturar.Text = "Facturar"
        '
        'mov_clientes
        '
        Me.mov_clientes.Controls.AddRange(New Control() {Me.GroupBox17, Me.movGrid, Me.tcreditos, Me.tabonos})
        Me.GroupBox17.SetBounds(6, 6, 920, 60)
        Me.GroupBox17.Text = "Movimientos del cliente"
        Me.movGrid.SetBounds(6, 72, 920, 360)
        Me.movGrid.AllowUserToAddRows = False
        Me.tcreditos.SetBounds(6, 438, 200, 24)
        Me.tcreditos.Text = "tcreditos"
        Me.tabonos.SetBounds(212, 438, 200, 24)
        Me.tabonos.Text = "tabonos"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.AddRange(New Control() {Me.Label21, Me.finicio1, Me.Label22, Me.ffin1, Me.clie_mov, Me.Button38})
        Me.Label21.SetBounds(6, 20, 50, 20)
        Me.Label21.Text = "Desde:"
        Me.finicio1.SetBounds(62, 20, 110, 20)
        Me.finicio1.Format = DateTimePickerFormat.Short
        Me.Label22.SetBounds(178, 20, 50, 20)
        Me.Label22.Text = "Hasta:"
        Me.ffin1.SetBounds(234, 20, 110, 20)
        Me.ffin1.Format = DateTimePickerFormat.Short
        Me.clie_mov.SetBounds(350, 20, 150, 21)
        Me.Button38.SetBounds(506, 20, 110, 28)
        Me.Button38.Text = "Buscar"
        '
        'mov_periodo
        '
        Me.mov_periodo.Controls.AddRange(New Control() {Me.GroupBox18, Me.Gridmovc, Me.tcreditos1, Me.tabonos1})
        Me.GroupBox18.SetBounds(6, 6, 920, 60)
        Me.GroupBox18.Text = "Movimientos del periodo"
        Me.Gridmovc.SetBounds(6, 72, 920, 360)
        Me.Gridmovc.AllowUserToAddRows = False
        Me.tcreditos1.SetBounds(6, 438, 200, 24)
        Me.tcreditos1.Text = "tcreditos1"
        Me.tabonos1.SetBounds(212, 438, 200, 24)
        Me.tabonos1.Text = "tabonos1"
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.AddRange(New Control() {Me.Label30, Me.finicio2, Me.Label33, Me.ffin2, Me.Button42})
        Me.Label30.SetBounds(6, 20, 50, 20)
        Me.Label30.Text = "Desde:"
        Me.finicio2.SetBounds(62, 20, 110, 20)
        Me.finicio2.Format = DateTimePickerFormat.Short
        Me.Label33.SetBounds(178, 20, 50, 20)
        Me.Label33.Text = "Hasta:"
        Me.ffin2.SetBounds(234, 20, 110, 20)
        Me.ffin2.Format = DateTimePickerFormat.Short
        Me.Button42.SetBounds(350, 20, 110, 28)
        Me.Button42.Text = "Buscar"
        '
        'configuracion
        '
        Me.configuracion.Controls.AddRange(New Control() {Me.paginas_configuracion})
        Me.paginas_configuracion.DrawMode = TabDrawMode.OwnerDrawFixed
        Me.paginas_configuracion.Dock = DockStyle.Fill
        '
        'paginas_configuracion
        '
        Me.paginas_configuracion.Controls.AddRange(New Control() {Me.general, Me.TabPage10, Me.TabPage7, Me.loscajeros, Me.labase, Me.otros, Me.lasrecargas, Me.Bascula, Me.publiciad, Me.TabPage11, Me.TabPage18, Me.TabPage79})
        Me.general.Text = "General"
        Me.TabPage10.Text = "Ticket"
        Me.TabPage7.Text = "Impresión"
        Me.loscajeros.Text = "Cajeros"
        Me.labase.Text = "Base de datos"
        Me.otros.Text = "Otros"
        Me.lasrecargas.Text = "Recargas"
        Me.Bascula.Text = "Báscula"
        Me.publiciad.Text = "Publicidad"
        Me.TabPage11.Text = "Impresión y folios"
        Me.TabPage11.AutoScroll = True
        Me.TabPage18.Text = "Cheques y cierre"
        Me.TabPage18.AutoScroll = True
        Me.TabPage79.Text = "Órdenes"
        '
        'general
        '
        Me.general.Controls.AddRange(New Control() {Me.Label9, Me.Label11, Me.Label12, Me.Panel2, Me.GroupBox16, Me.Label68, Me.moneda, Me.Label69, Me.Label71, Me.decimales, Me.descuento1, Me.datos_generales})
        Me.Label9.SetBounds(6, 6, 300, 24)
        Me.Label9.Text = "Label9"
        Me.Label11.SetBounds(312, 6, 300, 24)
        Me.Label11.Text = "Label11"
        Me.Label12.SetBounds(618, 6, 300, 24)
        Me.Label12.Text = "Label12"
        Me.Panel2.SetBounds(6, 36, 520, 195)
        Me.GroupBox16.SetBounds(532, 36, 380, 146)
        Me.GroupBox16.Text = "Logotipo"
        Me.Label68.SetBounds(6, 237, 55, 20)
        Me.Label68.Text = "Moneda:"
        Me.moneda.SetBounds(67, 237, 60, 20)
        Me.Label69.SetBounds(133, 237, 55, 20)
        Me.Label69.Text = "Label69"
        Me.Label71.SetBounds(194, 237, 76, 20)
        Me.Label71.Text = "Decimales:"
        Me.decimales.SetBounds(276, 237, 80, 20)
        Me.descuento1.SetBounds(362, 237, 110, 28)
        Me.descuento1.Text = "Descuento"
        Me.datos_generales.SetBounds(478, 237, 110, 28)
        Me.datos_generales.Text = "Guardar datos"
        '
        'Panel2
        '
        Me.Panel2.Controls.AddRange(New Control() {Me.Label4, Me.NEGOCIO, Me.Label5, Me.domicilio, Me.Label6, Me.telefono, Me.Label7, Me.responsable, Me.Label42, Me.rfc, Me.Label3, Me.autorizacion, Me.Label94, Me.ciudad})
        Me.Label4.SetBounds(6, 6, 62, 20)
        Me.Label4.Text = "Negocio:"
        Me.NEGOCIO.SetBounds(74, 6, 300, 20)
        Me.Label5.SetBounds(6, 32, 76, 20)
        Me.Label5.Text = "Domicilio:"
        Me.domicilio.SetBounds(88, 32, 300, 20)
        Me.Label6.SetBounds(6, 58, 69, 20)
        Me.Label6.Text = "Teléfono:"
        Me.telefono.SetBounds(81, 58, 300, 20)
        Me.Label7.SetBounds(6, 84, 90, 20)
        Me.Label7.Text = "Responsable:"
        Me.responsable.SetBounds(102, 84, 300, 20)
        Me.Label42.SetBounds(6, 110, 50, 20)
        Me.Label42.Text = "RFC:"
        Me.rfc.SetBounds(62, 110, 300, 20)
        Me.Label3.SetBounds(6, 136, 97, 20)
        Me.Label3.Text = "Autorización:"
        Me.autorizacion.SetBounds(109, 136, 300, 20)
        Me.Label94.SetBounds(6, 162, 55, 20)
        Me.Label94.Text = "Ciudad:"
        Me.ciudad.SetBounds(67, 162, 150, 21)
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.AddRange(New Control() {Me.logo, Me.Button37, Me.flogo})
        Me.logo.SetBounds(6, 20, 220, 20)
        Me.Button37.SetBounds(232, 20, 110, 28)
        Me.Button37.Text = "Examinar"
        Me.flogo.SetBounds(6, 54, 120, 80)
        '
        'TabPage10
        '
        Me.TabPage10.Controls.AddRange(New Control() {Me.Panel12, Me.Panel11, Me.Panel13, Me.Panel6, Me.Button26, Me.Button23, Me.Button16, Me.Button27, Me.Button51})
        Me.Panel12.SetBounds(6, 6, 560, 220)
        Me.Panel11.SetBounds(572, 6, 380, 66)
        Me.Panel13.SetBounds(6, 232, 300, 58)
        Me.Panel6.SetBounds(312, 232, 560, 38)
        Me.Button26.SetBounds(6, 296, 110, 28)
        Me.Button26.Text = "Button26"
        Me.Button23.SetBounds(122, 296, 110, 28)
        Me.Button23.Text = "Datos de factura"
        Me.Button16.SetBounds(238, 296, 110, 28)
        Me.Button16.Text = "Folios"
        Me.Button27.SetBounds(354, 296, 110, 28)
        Me.Button27.Text = "Lotes"
        Me.Button51.SetBounds(470, 296, 110, 28)
        Me.Button51.Text = "Button51"
        '
        'Panel12
        '
        Me.Panel12.Controls.AddRange(New Control() {Me.Label8, Me.Ticket1, Me.Label23, Me.Ticket2, Me.Label25, Me.Ticket3, Me.Label38, Me.Ticket4, Me.Label41, Me.Ticket5, Me.Label51, Me.Ticket6, Me.Label52, Me.Ticket7, Me.Label53, Me.Label54, Me.Label55, Me.Label44, Me.espacios})
        Me.Label8.SetBounds(6, 6, 50, 20)
        Me.Label8.Text = "Label8"
        Me.Ticket1.SetBounds(62, 6, 380, 20)
        Me.Label23.SetBounds(6, 32, 55, 20)
        Me.Label23.Text = "Label23"
        Me.Ticket2.SetBounds(67, 32, 380, 20)
        Me.Label25.SetBounds(6, 58, 55, 20)
        Me.Label25.Text = "Label25"
        Me.Ticket3.SetBounds(67, 58, 380, 20)
        Me.Label38.SetBounds(6, 84, 55, 20)
        Me.Label38.Text = "Label38"
        Me.Ticket4.SetBounds(67, 84, 380, 20)
        Me.Label41.SetBounds(6, 110, 55, 20)
        Me.Label41.Text = "Label41"
        Me.Ticket5.SetBounds(67, 110, 380, 20)
        Me.Label51.SetBounds(6, 136, 55, 20)
        Me.Label51.Text = "Label51"
        Me.Ticket6.SetBounds(67, 136, 380, 20)
        Me.Label52.SetBounds(6, 162, 55, 20)
        Me.Label52.Text = "Label52"
        Me.Ticket7.SetBounds(67, 162, 380, 20)
        Me.Label53.SetBounds(6, 188, 55, 20)
        Me.Label53.Text = "Label53"
        Me.Label54.SetBounds(67, 188, 55, 20)
        Me.Label54.Text = "Label54"
        Me.Label55.SetBounds(128, 188, 55, 20)
        Me.Label55.Text = "Label55"
        Me.Label44.SetBounds(189, 188, 55, 20)
        Me.Label44.Text = "Label44"
        Me.espacios.SetBounds(250, 188, 80, 20)
        '
        'Panel11
        '
        Me.Panel11.Controls.AddRange(New Control() {Me.Label56, Me.imp_instaladas, Me.Label57, Me.fuentes})
        Me.Label56.SetBounds(6, 6, 76, 20)
        Me.Label56.Text = "Impresora:"
        Me.imp_instaladas.SetBounds(88, 6, 200, 21)
        Me.Label57.SetBounds(6, 33, 55, 20)
        Me.Label57.Text = "Fuente:"
        Me.fuentes.SetBounds(67, 33, 200, 21)
        '
        'Panel13
        '
        Me.Panel13.Controls.AddRange(New Control() {Me.PictureBox4, Me.PictureBox1, Me.PictureBox6, Me.PictureBox10, Me.PictureBox11})
        Me.PictureBox4.SetBounds(6, 6, 40, 40)
        Me.PictureBox1.SetBounds(52, 6, 40, 40)
        Me.PictureBox6.SetBounds(98, 6, 40, 40)
        Me.PictureBox10.SetBounds(144, 6, 40, 40)
        Me.PictureBox11.SetBounds(190, 6, 40, 40)
        '
        'Panel6
        '
        Me.Panel6.Controls.AddRange(New Control() {Me.Label1, Me.ancho, Me.Label13})
        Me.Label1.SetBounds(6, 6, 50, 20)
        Me.Label1.Text = "Label1"
        Me.ancho.SetBounds(62, 6, 80, 20)
        Me.Label13.SetBounds(148, 6, 55, 20)
        Me.Label13.Text = "Label13"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.AddRange(New Control() {Me.GroupBox25})
        Me.GroupBox25.SetBounds(6, 6, 940, 188)
        Me.GroupBox25.Text = "Opciones de impresión"
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.AddRange(New Control() {Me.encabezado, Me.encabezado2, Me.encabezado3, Me.desglosar, Me.imp_logo, Me.truncar, Me.encabezados, Me.cantidad, Me.Label45, Me.max_descripcion, Me.Label64, Me.tfuente, Me.Label67, Me.Button15, Me.Button17, Me.PictureBox18, Me.PictureBox19, Me.PictureBox28, Me.PictureBox29, Me.PictureBox30, Me.PictureBox31, Me.PictureBox32, Me.Label72, Me.Label73, Me.Label74, Me.Label75, Me.Label76, Me.Label77, Me.Label78, Me.Label79})
        Me.encabezado.SetBounds(6, 20, 250, 20)
        Me.encabezado.Text = "encabezado"
        Me.encabezado2.SetBounds(262, 20, 250, 20)
        Me.encabezado2.Text = "encabezado2"
        Me.encabezado3.SetBounds(518, 20, 250, 20)
        Me.encabezado3.Text = "encabezado3"
        Me.desglosar.SetBounds(6, 46, 93, 24)
        Me.desglosar.Text = "Desglosar"
        Me.imp_logo.SetBounds(105, 46, 121, 24)
        Me.imp_logo.Text = "Imprimir logo"
        Me.truncar.SetBounds(232, 46, 163, 24)
        Me.truncar.Text = "Truncar descripción"
        Me.encabezados.SetBounds(401, 46, 107, 24)
        Me.encabezados.Text = "Encabezados"
        Me.cantidad.SetBounds(514, 46, 62, 20)
        Me.cantidad.Text = "cantidad"
        Me.Label45.SetBounds(6, 76, 125, 20)
        Me.Label45.Text = "Descripción máx.:"
        Me.max_descripcion.SetBounds(137, 76, 80, 20)
        Me.Label64.SetBounds(223, 76, 125, 20)
        Me.Label64.Text = "Tamaño de fuente:"
        Me.tfuente.SetBounds(354, 76, 80, 20)
        Me.Label67.SetBounds(440, 76, 55, 20)
        Me.Label67.Text = "Label67"
        Me.Button15.SetBounds(501, 76, 110, 28)
        Me.Button15.Text = "Button15"
        Me.Button17.SetBounds(617, 76, 110, 28)
        Me.Button17.Text = "Button17"
        Me.PictureBox18.SetBounds(6, 110, 40, 40)
        Me.PictureBox19.SetBounds(52, 110, 40, 40)
        Me.PictureBox28.SetBounds(98, 110, 40, 40)
        Me.PictureBox29.SetBounds(144, 110, 40, 40)
        Me.PictureBox30.SetBounds(190, 110, 40, 40)
        Me.PictureBox31.SetBounds(236, 110, 40, 40)
        Me.PictureBox32.SetBounds(282, 110, 40, 40)
        Me.Label72.SetBounds(6, 156, 55, 20)
        Me.Label72.Text = "Label72"
        Me.Label72.Visible = False
        Me.Label73.SetBounds(67, 156, 55, 20)
        Me.Label73.Text = "Label73"
        Me.Label74.SetBounds(128, 156, 55, 20)
        Me.Label74.Text = "Label74"
        Me.Label75.SetBounds(189, 156, 55, 20)
        Me.Label75.Text = "Label75"
        Me.Label76.SetBounds(250, 156, 55, 20)
        Me.Label76.Text = "Label76"
        Me.Label77.SetBounds(311, 156, 55, 20)
        Me.Label77.Text = "Label77"
        Me.Label78.SetBounds(372, 156, 55, 20)
        Me.Label78.Text = "Label78"
        Me.Label79.SetBounds(433, 156, 55, 20)
        Me.Label79.Text = "Label79"
        '
        'loscajeros
        '
        Me.loscajeros.Controls.AddRange(New Control() {Me.Panel3, Me.Panel7, Me.cajeroGrid, Me.permisos, Me.Guarda_privilegios, Me.ShapeContainer2})
        Me.Panel3.SetBounds(6, 6, 450, 58)
        Me.Panel7.SetBounds(462, 6, 480, 46)
        Me.cajeroGrid.SetBounds(6, 70, 450, 300)
        Me.cajeroGrid.AllowUserToAddRows = False
        Me.permisos.SetBounds(462, 70, 480, 300)
        Me.Guarda_privilegios.SetBounds(6, 376, 149, 28)
        Me.Guarda_privilegios.Text = "Guardar privilegios"
        '
        'Panel3
        '
        Me.Panel3.Controls.AddRange(New Control() {Me.cajeroc, Me.PictureBox3, Me.Button34, Me.Button35})
        Me.cajeroc.SetBounds(6, 6, 55, 20)
        Me.cajeroc.Text = "cajeroc"
        Me.PictureBox3.SetBounds(67, 6, 40, 40)
        Me.Button34.SetBounds(113, 6, 114, 28)
        Me.Button34.Text = "Agregar cajero"
        Me.Button35.SetBounds(233, 6, 121, 28)
        Me.Button35.Text = "Eliminar cajero"
        '
        'Panel7
        '
        Me.Panel7.Controls.AddRange(New Control() {Me.Button5})
        Me.Button5.SetBounds(6, 6, 110, 28)
        Me.Button5.Text = "Button5"
        '
        'permisos
        '
        Me.permisos.Controls.AddRange(New Control() {Me.TabPage2, Me.TabPage5, Me.TabPage13, Me.TabPage14, Me.TabPage15})
        Me.TabPage2.Text = "Caja"
        Me.TabPage5.Text = "Inventario"
        Me.TabPage13.Text = "Ventas"
        Me.TabPage14.Text = "Clientes"
        Me.TabPage15.Text = "Configuración"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.AddRange(New Control() {Me.ccaja})
        Me.ccaja.SetBounds(6, 6, 460, 132)
        Me.ccaja.Text = "Caja"
        '
        'ccaja
        '
        Me.ccaja.Controls.AddRange(New Control() {Me.PictureBox12, Me.centradas, Me.csalidas, Me.cprecios, Me.cabonos, Me.ccorte, Me.descuent, Me.cestadisticas, Me.cdevoluciones})
        Me.PictureBox12.SetBounds(6, 20, 40, 40)
        Me.centradas.SetBounds(52, 20, 93, 24)
        Me.centradas.Text = "centradas"
        Me.csalidas.SetBounds(151, 20, 86, 24)
        Me.csalidas.Text = "csalidas"
        Me.cprecios.SetBounds(243, 20, 86, 24)
        Me.cprecios.Text = "cprecios"
        Me.cabonos.SetBounds(6, 66, 79, 24)
        Me.cabonos.Text = "cabonos"
        Me.ccorte.SetBounds(91, 66, 72, 24)
        Me.ccorte.Text = "ccorte"
        Me.descuent.SetBounds(169, 66, 86, 24)
        Me.descuent.Text = "descuent"
        Me.cestadisticas.SetBounds(261, 66, 121, 24)
        Me.cestadisticas.Text = "cestadisticas"
        Me.cdevoluciones.SetBounds(6, 96, 121, 24)
        Me.cdevoluciones.Text = "cdevoluciones"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.AddRange(New Control() {Me.cinventario})
        Me.cinventario.SetBounds(6, 6, 460, 162)
        Me.cinventario.Text = "Inventario"
        '
        'cinventario
        '
        Me.cinventario.Controls.AddRange(New Control() {Me.PictureBox13, Me.minventario, Me.cinvagregar, Me.cinvmodificar, Me.cinveliminar, Me.cimpuestos, Me.cdepartamentos, Me.ctranspasos, Me.cajustes, Me.cinv_bajo})
        Me.PictureBox13.SetBounds(6, 20, 40, 40)
        Me.minventario.SetBounds(52, 20, 107, 24)
        Me.minventario.Text = "minventario"
        Me.cinvagregar.SetBounds(165, 20, 107, 24)
        Me.cinvagregar.Text = "cinvagregar"
        Me.cinvmodificar.SetBounds(278, 20, 121, 24)
        Me.cinvmodificar.Text = "cinvmodificar"
        Me.cinveliminar.SetBounds(6, 66, 114, 24)
        Me.cinveliminar.Text = "cinveliminar"
        Me.cimpuestos.SetBounds(126, 66, 100, 24)
        Me.cimpuestos.Text = "cimpuestos"
        Me.cdepartamentos.SetBounds(232, 66, 128, 24)
        Me.cdepartamentos.Text = "cdepartamentos"
        Me.ctranspasos.SetBounds(6, 96, 107, 24)
        Me.ctranspasos.Text = "ctranspasos"
        Me.cajustes.SetBounds(6, 126, 86, 24)
        Me.cajustes.Text = "cajustes"
        Me.cinv_bajo.SetBounds(98, 126, 93, 24)
        Me.cinv_bajo.Text = "cinv_bajo"
        '
        'TabPage13
        '
        Me.TabPage13.Controls.AddRange(New Control() {Me.cventas})
        Me.cventas.SetBounds(6, 6, 460, 162)
        Me.cventas.Text = "Ventas"
        '
        'cventas
        '
        Me.cventas.Controls.AddRange(New Control() {Me.PictureBox14, Me.modulo_ventas, Me.cvenhistorico, Me.cvencliente, Me.cvendepartamento, Me.cvenproducto, Me.cventicket, Me.cvenperiodo, Me.cvencajero, Me.centsalid})
        Me.PictureBox14.SetBounds(6, 20, 40, 40)
        Me.modulo_ventas.SetBounds(52, 20, 121, 24)
        Me.modulo_ventas.Text = "modulo_ventas"
        Me.cvenhistorico.SetBounds(179, 20, 121, 24)
        Me.cvenhistorico.Text = "cvenhistorico"
        Me.cvencliente.SetBounds(306, 20, 107, 24)
        Me.cvencliente.Text = "cvencliente"
        Me.cvendepartamento.SetBounds(6, 66, 142, 24)
        Me.cvendepartamento.Text = "cvendepartamento"
        Me.cvenproducto.SetBounds(154, 66, 114, 24)
        Me.cvenproducto.Text = "cvenproducto"
        Me.cventicket.SetBounds(274, 66, 100, 24)
        Me.cventicket.Text = "cventicket"
        Me.cvenperiodo.SetBounds(6, 96, 107, 24)
        Me.cvenperiodo.Text = "cvenperiodo"
        Me.cvencajero.SetBounds(6, 126, 100, 24)
        Me.cvencajero.Text = "cvencajero"
        Me.centsalid.SetBounds(112, 126, 93, 24)
        Me.centsalid.Text = "centsalid"
        '
        'TabPage14
        '
        Me.TabPage14.Controls.AddRange(New Control() {Me.cclientes})
        Me.cclientes.SetBounds(6, 6, 460, 102)
        Me.cclientes.Text = "Clientes"
        '
        'cclientes
        '
        Me.cclientes.Controls.AddRange(New Control() {Me.PictureBox15, Me.catalogo_clientes, Me.ccliagregar, Me.ccliemodificar, Me.cclieeliminar, Me.cmovcliente, Me.cmovperiodo})
        Me.PictureBox15.SetBounds(6, 20, 40, 40)
        Me.catalogo_clientes.SetBounds(52, 20, 149, 24)
        Me.catalogo_clientes.Text = "catalogo_clientes"
        Me.ccliagregar.SetBounds(207, 20, 107, 24)
        Me.ccliagregar.Text = "ccliagregar"
        Me.ccliemodificar.SetBounds(320, 20, 128, 24)
        Me.ccliemodificar.Text = "ccliemodificar"
        Me.cclieeliminar.SetBounds(6, 66, 121, 24)
        Me.cclieeliminar.Text = "cclieeliminar"
        Me.cmovcliente.SetBounds(133, 66, 107, 24)
        Me.cmovcliente.Text = "cmovcliente"
        Me.cmovperiodo.SetBounds(246, 66, 107, 24)
        Me.cmovperiodo.Text = "cmovperiodo"
        '
        'TabPage15
        '
        Me.TabPage15.Controls.AddRange(New Control() {Me.cconfiguracion})
        Me.cconfiguracion.SetBounds(6, 6, 460, 102)
        Me.cconfiguracion.Text = "Configuración"
        '
        'cconfiguracion
        '
        Me.cconfiguracion.Controls.AddRange(New Control() {Me.PictureBox16, Me.modulo_configuracion, Me.cgenerales, Me.cticket, Me.ccajeros, Me.cbase, Me.cotros, Me.crecargas})
        Me.PictureBox16.SetBounds(6, 20, 40, 40)
        Me.modulo_configuracion.SetBounds(52, 20, 170, 24)
        Me.modulo_configuracion.Text = "modulo_configuracion"
        Me.cgenerales.SetBounds(228, 20, 100, 24)
        Me.cgenerales.Text = "cgenerales"
        Me.cticket.SetBounds(334, 20, 79, 24)
        Me.cticket.Text = "cticket"
        Me.ccajeros.SetBounds(6, 66, 86, 24)
        Me.ccajeros.Text = "ccajeros"
        Me.cbase.SetBounds(98, 66, 65, 24)
        Me.cbase.Text = "cbase"
        Me.cotros.SetBounds(169, 66, 72, 24)
        Me.cotros.Text = "cotros"
        Me.crecargas.SetBounds(247, 66, 93, 24)
        Me.crecargas.Text = "crecargas"
        '
        'labase
        '
        Me.labase.Controls.AddRange(New Control() {Me.Label70, Me.rutad, Me.Button59, Me.ok, Me.PictureBox2, Me.Panel9, Me.cargar_base, Me.momento, Me.Label80, Me.Label81, Me.Label82, Me.PictureBox22, Me.PictureBox23, Me.PictureBox24, Me.PictureBox25, Me.PictureBox26, Me.PictureBox27})
        Me.Label70.SetBounds(6, 6, 132, 20)
        Me.Label70.Text = "Ruta del respaldo:"
        Me.rutad.SetBounds(144, 6, 400, 20)
        Me.Button59.SetBounds(550, 6, 110, 28)
        Me.Button59.Text = "Button59"
        Me.ok.SetBounds(666, 6, 110, 28)
        Me.ok.Text = "Respaldar"
        Me.PictureBox2.SetBounds(782, 6, 40, 40)
        Me.Panel9.SetBounds(6, 52, 400, 58)
        Me.cargar_base.SetBounds(412, 52, 107, 24)
        Me.cargar_base.Text = "cargar_base"
        Me.momento.SetBounds(525, 52, 40, 40)
        Me.Label80.SetBounds(6, 116, 55, 20)
        Me.Label80.Text = "Label80"
        Me.Label81.SetBounds(67, 116, 55, 20)
        Me.Label81.Text = "Label81"
        Me.Label82.SetBounds(128, 116, 55, 20)
        Me.Label82.Text = "Label82"
        Me.PictureBox22.SetBounds(6, 142, 40, 40)
        Me.PictureBox23.SetBounds(52, 142, 40, 40)
        Me.PictureBox24.SetBounds(98, 142, 40, 40)
        Me.PictureBox25.SetBounds(144, 142, 40, 40)
        Me.PictureBox26.SetBounds(190, 142, 40, 40)
        Me.PictureBox27.SetBounds(236, 142, 40, 40)
        '
        'Panel9
        '
        Me.Panel9.Controls.AddRange(New Control() {Me.PictureBox20, Me.Button1})
        Me.PictureBox20.SetBounds(6, 6, 40, 40)
        Me.Button1.SetBounds(52, 6, 110, 28)
        Me.Button1.Text = "Button1"
        '
        'otros
        '
        Me.otros.Controls.AddRange(New Control() {Me.GroupBox1, Me.GroupBox4, Me.GroupBox26, Me.Label95, Me.Label96, Me.Label97, Me.ShapeContainer4})
        Me.GroupBox1.SetBounds(6, 6, 940, 60)
        Me.GroupBox1.Text = "Opciones de venta"
        Me.GroupBox4.SetBounds(6, 72, 940, 56)
        Me.GroupBox4.Text = "Báscula"
        Me.GroupBox26.SetBounds(6, 134, 940, 72)
        Me.GroupBox26.Text = "GroupBox26"
        Me.Label95.SetBounds(6, 212, 55, 20)
        Me.Label95.Text = "Label95"
        Me.Label96.SetBounds(67, 212, 55, 20)
        Me.Label96.Text = "Label96"
        Me.Label97.SetBounds(128, 212, 55, 20)
        Me.Label97.Text = "Label97"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New Control() {Me.precargada, Me.suficiente, Me.cajon, Me.Button18, Me.facil})
        Me.precargada.SetBounds(6, 20, 100, 24)
        Me.precargada.Text = "Precargada"
        Me.suficiente.SetBounds(112, 20, 289, 24)
        Me.suficiente.Text = "Vender sólo con existencia suficiente"
        Me.cajon.SetBounds(407, 20, 177, 24)
        Me.cajon.Text = "Abrir cajón al cobrar"
        Me.Button18.SetBounds(590, 20, 110, 28)
        Me.Button18.Text = "Button18"
        Me.facil.SetBounds(706, 20, 110, 28)
        Me.facil.Text = "Fácil"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.AddRange(New Control() {Me.CheckBox4, Me.Label2bascula, Me.puertos})
        Me.CheckBox4.SetBounds(6, 20, 114, 24)
        Me.CheckBox4.Text = "Usar báscula"
        Me.Label2bascula.SetBounds(126, 20, 55, 20)
        Me.Label2bascula.Text = "Puerto:"
        Me.puertos.SetBounds(187, 20, 150, 21)
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.AddRange(New Control() {Me.PictureBox21, Me.Label93, Me.barras1, Me.Label98, Me.Label99, Me.Label100, Me.Label101, Me.Button31, Me.PictureBox36})
        Me.PictureBox21.SetBounds(6, 20, 40, 40)
        Me.Label93.SetBounds(52, 20, 55, 20)
        Me.Label93.Text = "Label93"
        Me.barras1.SetBounds(113, 20, 40, 40)
        Me.Label98.SetBounds(159, 20, 55, 20)
        Me.Label98.Text = "Label98"
        Me.Label99.SetBounds(220, 20, 55, 20)
        Me.Label99.Text = "Label99"
        Me.Label100.SetBounds(281, 20, 62, 20)
        Me.Label100.Text = "Label100"
        Me.Label101.SetBounds(349, 20, 62, 20)
        Me.Label101.Text = "Label101"
        Me.Button31.SetBounds(417, 20, 110, 28)
        Me.Button31.Text = "Button31"
        Me.PictureBox36.SetBounds(533, 20, 40, 40)
        '
        'lasrecargas
        '
        Me.lasrecargas.Controls.AddRange(New Control() {Me.GroupBox13, Me.GroupBox12})
        Me.GroupBox13.SetBounds(6, 6, 600, 56)
        Me.GroupBox13.Text = "GroupBox13"
        Me.GroupBox12.SetBounds(6, 68, 600, 138)
        Me.GroupBox12.Text = "Recarga"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.AddRange(New Control() {Me.RadioButton1})
        Me.RadioButton1.SetBounds(6, 20, 114, 24)
        Me.RadioButton1.Text = "RadioButton1"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.AddRange(New Control() {Me.Label47, Me.cajero, Me.Label48, Me.pass, Me.Label49, Me.cliente, Me.Label50, Me.Button55, Me.Button56})
        Me.Label47.SetBounds(6, 20, 55, 20)
        Me.Label47.Text = "Cajero:"
        Me.cajero.SetBounds(67, 20, 150, 20)
        Me.Label48.SetBounds(6, 46, 83, 20)
        Me.Label48.Text = "Contraseña:"
        Me.pass.SetBounds(95, 46, 150, 20)
        Me.Label49.SetBounds(6, 72, 62, 20)
        Me.Label49.Text = "Cliente:"
        Me.cliente.SetBounds(74, 72, 150, 20)
        Me.Label50.SetBounds(6, 98, 55, 20)
        Me.Label50.Text = "Label50"
        Me.Button55.SetBounds(67, 98, 110, 28)
        Me.Button55.Text = "Button55"
        Me.Button56.SetBounds(183, 98, 110, 28)
        Me.Button56.Text = "Button56"
        '
        'Bascula
        '
        Me.Bascula.Controls.AddRange(New Control() {Me.PictureBox37, Me.Label102, Me.Label103, Me.iniciales, Me.bascula_precio, Me.bascula_peso, Me.Button36, Me.Label104, Me.Label105, Me.Label106, Me.Label107, Me.Label108, Me.Label109})
        Me.PictureBox37.SetBounds(6, 6, 40, 40)
        Me.Label102.SetBounds(52, 6, 139, 20)
        Me.Label102.Text = "Prefijo del código:"
        Me.Label103.SetBounds(197, 6, 62, 20)
        Me.Label103.Text = "Label103"
        Me.iniciales.SetBounds(265, 6, 150, 20)
        Me.bascula_precio.SetBounds(6, 52, 149, 24)
        Me.bascula_precio.Text = "Código con precio"
        Me.bascula_peso.SetBounds(161, 52, 135, 24)
        Me.bascula_peso.Text = "Código con peso"
        Me.Button36.SetBounds(302, 52, 110, 28)
        Me.Button36.Text = "Button36"
        Me.Label104.SetBounds(6, 86, 62, 20)
        Me.Label104.Text = "Label104"
        Me.Label105.SetBounds(74, 86, 62, 20)
        Me.Label105.Text = "Label105"
        Me.Label106.SetBounds(142, 86, 62, 20)
        Me.Label106.Text = "Label106"
        Me.Label107.SetBounds(210, 86, 62, 20)
        Me.Label107.Text = "Label107"
        Me.Label108.SetBounds(278, 86, 62, 20)
        Me.Label108.Text = "Label108"
        Me.Label109.SetBounds(346, 86, 62, 20)
        Me.Label109.Text = "Label109"
        '
        'publiciad
        '
        Me.publiciad.Controls.AddRange(New Control() {Me.PictureBox33, Me.PictureBox34, Me.PictureBox35, Me.Label83, Me.Label84, Me.Label85, Me.Label86, Me.Label87, Me.Label88, Me.Label89, Me.Label90, Me.Label91, Me.Label92, Me.CheckBox1, Me.Button3, Me.leyenda, Me.Button20, Me.Button21, Me.Button22, Me.Button28, Me.Button29, Me.Button30, Me.Button32, Me.Button33, Me.Button43, Me.Button45, Me.Button47, Me.Button49, Me.Button53, Me.Button54, Me.Button58})
        Me.PictureBox33.SetBounds(6, 6, 40, 40)
        Me.PictureBox34.SetBounds(52, 6, 40, 40)
        Me.PictureBox35.SetBounds(98, 6, 40, 40)
        Me.Label83.SetBounds(6, 52, 55, 20)
        Me.Label83.Text = "Label83"
        Me.Label84.SetBounds(67, 52, 55, 20)
        Me.Label84.Text = "Label84"
        Me.Label85.SetBounds(128, 52, 55, 20)
        Me.Label85.Text = "Label85"
        Me.Label86.SetBounds(189, 52, 55, 20)
        Me.Label86.Text = "Label86"
        Me.Label87.SetBounds(250, 52, 55, 20)
        Me.Label87.Text = "Label87"
        Me.Label88.SetBounds(6, 78, 55, 20)
        Me.Label88.Text = "Label88"
        Me.Label89.SetBounds(67, 78, 55, 20)
        Me.Label89.Text = "Label89"
        Me.Label90.SetBounds(128, 78, 55, 20)
        Me.Label90.Text = "Label90"
        Me.Label91.SetBounds(189, 78, 55, 20)
        Me.Label91.Text = "Label91"
        Me.Label92.SetBounds(250, 78, 55, 20)
        Me.Label92.Text = "Label92"
        Me.CheckBox1.SetBounds(6, 104, 93, 24)
        Me.CheckBox1.Text = "CheckBox1"
        Me.Button3.SetBounds(105, 104, 110, 28)
        Me.Button3.Text = "Button3"
        Me.leyenda.SetBounds(6, 138, 600, 100)
        Me.Button20.SetBounds(6, 244, 110, 28)
        Me.Button20.Text = "Button20"
        Me.Button21.SetBounds(122, 244, 110, 28)
        Me.Button21.Text = "Button21"
        Me.Button22.SetBounds(238, 244, 110, 28)
        Me.Button22.Text = "Button22"
        Me.Button28.SetBounds(354, 244, 110, 28)
        Me.Button28.Text = "Button28"
        Me.Button29.SetBounds(470, 244, 110, 28)
        Me.Button29.Text = "Button29"
        Me.Button30.SetBounds(586, 244, 110, 28)
        Me.Button30.Text = "Button30"
        Me.Button32.SetBounds(702, 244, 110, 28)
        Me.Button32.Text = "Button32"
        Me.Button33.SetBounds(818, 244, 110, 28)
        Me.Button33.Text = "Button33"
        Me.Button43.SetBounds(6, 278, 110, 28)
        Me.Button43.Text = "Button43"
        Me.Button45.SetBounds(122, 278, 110, 28)
        Me.Button45.Text = "Button45"
        Me.Button47.SetBounds(238, 278, 110, 28)
        Me.Button47.Text = "Button47"
        Me.Button49.SetBounds(354, 278, 110, 28)
        Me.Button49.Text = "Button49"
        Me.Button53.SetBounds(470, 278, 110, 28)
        Me.Button53.Text = "Button53"
        Me.Button54.SetBounds(586, 278, 110, 28)
        Me.Button54.Text = "Button54"
        Me.Button58.SetBounds(702, 278, 110, 28)
        Me.Button58.Text = "Button58"
        '
        'TabPage11
        '
        Me.TabPage11.Controls.AddRange(New Control() {Me.CheckBoxGlompsesManuales, Me.CheckBoxNoRedondeaCero, Me.CheckBoxOcultaPestana, Me.RadioButtonNResponsable, Me.TextBoxNResponsable, Me.Label27, Me.Numero1, Me.numero1_aqui, Me.NumericUpDown12, Me.NumericUpDown13, Me.NumericUpDown15, Me.Panel29, Me.CheckBox7, Me.CheckBox11, Me.CheckBox17, Me.CheckBox21, Me.CheckBox25, Me.CheckBox28, Me.CheckBox30, Me.ComboBox1, Me.ComboBox3, Me.ComboBox4, Me.ComboBox5, Me.ComboBox7, Me.ComboBox18, Me.TextBox4, Me.TextBox1, Me.TextBox2, Me.TextBox3, Me.TextBox5, Me.TextBox7, Me.TextBox8, Me.TextBox9, Me.TextBox11, Me.TextBox12, Me.TextBox13, Me.TextBox14, Me.TextBox15, Me.TextBox16, Me.TextBox17, Me.TextBox18, Me.TextBox19, Me.TextBox20, Me.TextBox26, Me.TextBox73, Me.TextBox74, Me.TextBox75, Me.TextBox76, Me.TextBox79, Me.DataGridView2, Me.DataGridView1, Me.pestanas})
        Me.CheckBoxGlompsesManuales.SetBounds(6, 6, 198, 24)
        Me.CheckBoxGlompsesManuales.Text = "CheckBoxGlompsesManuales"
        Me.CheckBoxNoRedondeaCero.SetBounds(210, 6, 184, 24)
        Me.CheckBoxNoRedondeaCero.Text = "CheckBoxNoRedondeaCero"
        Me.CheckBoxOcultaPestana.SetBounds(400, 6, 135, 24)
        Me.CheckBoxOcultaPestana.Text = "Ocultar pestaña"
        Me.RadioButtonNResponsable.SetBounds(541, 6, 191, 24)
        Me.RadioButtonNResponsable.Text = "RadioButtonNResponsable"
        Me.TextBoxNResponsable.SetBounds(738, 6, 150, 20)
        Me.Label27.SetBounds(6, 36, 55, 20)
        Me.Label27.Text = "Label27"
        Me.Numero1.SetBounds(67, 36, 80, 20)
        Me.Numero1.Maximum = New Decimal(1000000)
        Me.numero1_aqui.SetBounds(153, 36, 80, 20)
        Me.numero1_aqui.Maximum = New Decimal(1000000)
        Me.NumericUpDown12.SetBounds(239, 36, 80, 20)
        Me.NumericUpDown12.Maximum = New Decimal(1000000)
        Me.NumericUpDown13.SetBounds(325, 36, 80, 20)
        Me.NumericUpDown13.Maximum = New Decimal(1000000)
        Me.NumericUpDown15.SetBounds(411, 36, 80, 20)
        Me.NumericUpDown15.Maximum = New Decimal(1000000)
        Me.Panel29.SetBounds(497, 36, 120, 30)
        Me.CheckBox7.SetBounds(6, 72, 93, 24)
        Me.CheckBox7.Text = "CheckBox7"
        Me.CheckBox11.SetBounds(105, 72, 100, 24)
        Me.CheckBox11.Text = "CheckBox11"
        Me.CheckBox17.SetBounds(211, 72, 100, 24)
        Me.CheckBox17.Text = "CheckBox17"
        Me.CheckBox21.SetBounds(317, 72, 100, 24)
        Me.CheckBox21.Text = "CheckBox21"
        Me.CheckBox25.SetBounds(423, 72, 100, 24)
        Me.CheckBox25.Text = "CheckBox25"
        Me.CheckBox28.SetBounds(529, 72, 100, 24)
        Me.CheckBox28.Text = "CheckBox28"
        Me.CheckBox30.SetBounds(635, 72, 100, 24)
        Me.CheckBox30.Text = "CheckBox30"
        Me.ComboBox1.SetBounds(6, 102, 150, 21)
        Me.ComboBox3.SetBounds(162, 102, 150, 21)
        Me.ComboBox4.SetBounds(318, 102, 150, 21)
        Me.ComboBox5.SetBounds(474, 102, 150, 21)
        Me.ComboBox7.SetBounds(630, 102, 150, 21)
        Me.ComboBox18.SetBounds(786, 102, 150, 21)
        Me.TextBox4.SetBounds(6, 129, 150, 20)
        Me.TextBox1.SetBounds(6, 155, 150, 20)
        Me.TextBox2.SetBounds(162, 155, 150, 20)
        Me.TextBox3.SetBounds(318, 155, 150, 20)
        Me.TextBox5.SetBounds(474, 155, 150, 20)
        Me.TextBox7.SetBounds(630, 155, 150, 20)
        Me.TextBox8.SetBounds(786, 155, 150, 20)
        Me.TextBox9.SetBounds(6, 181, 150, 20)
        Me.TextBox11.SetBounds(162, 181, 150, 20)
        Me.TextBox12.SetBounds(6, 207, 150, 20)
        Me.TextBox13.SetBounds(162, 207, 150, 20)
        Me.TextBox14.SetBounds(318, 207, 150, 20)
        Me.TextBox15.SetBounds(474, 207, 150, 20)
        Me.TextBox16.SetBounds(630, 207, 150, 20)
        Me.TextBox17.SetBounds(786, 207, 150, 20)
        Me.TextBox18.SetBounds(6, 233, 150, 20)
        Me.TextBox19.SetBounds(162, 233, 150, 20)
        Me.TextBox20.SetBounds(6, 259, 150, 20)
        Me.TextBox26.SetBounds(162, 259, 150, 20)
        Me.TextBox73.SetBounds(318, 259, 150, 20)
        Me.TextBox74.SetBounds(474, 259, 150, 20)
        Me.TextBox75.SetBounds(630, 259, 150, 20)
        Me.TextBox76.SetBounds(786, 259, 150, 20)
        Me.TextBox79.SetBounds(6, 285, 150, 20)
        Me.DataGridView2.SetBounds(6, 311, 460, 120)
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView1.SetBounds(472, 311, 460, 120)
        Me.DataGridView1.AllowUserToAddRows = False
        Me.pestanas.SetBounds(6, 437, 940, 300)
        '
        'pestanas
        '
        Me.pestanas.Controls.AddRange(New Control() {Me.pagInfoLibGrid})
        Me.pagInfoLibGrid.Text = "Libro de ventas"
        Me.pagInfoLibGrid.AutoScroll = True
        '
        'pagInfoLibGrid
        '
        Me.pagInfoLibGrid.Controls.AddRange(New Control() {Me.cboTipoVentaGrid, Me.dpkDesdeFechaGrid, Me.dpkHastaFechaGrid, Me.btnBuscaLibVenta, Me.lbImporteVentas, Me.lblBalanceGrid, Me.gridLibVentas, Me.dpkFechaInicioBalance, Me.dpkFechaFinalBalance, Me.btnBuscaBalance, Me.lbImporteCompras, Me.lbGananciaDiaria, Me.gridControlesCaja, Me.txtBuscaTicket, Me.btnBuscarTicket1, Me.lblFacturacionGrid, Me.txtRutaLogo, Me.btnCargaLogo, Me.LogoPic, Me.LogoEnPiePic, Me.gridBuscaTickets, Me.txtCalleEmpresa, Me.txtCifEmpresa, Me.txtLocalidadEmpresa, Me.txtProvinciaEmpresa, Me.txtSimboloDivisa, Me.txtPieTicket, Me.txtFrasePieTicket, Me.txtUltimaLineaPie, Me.nmupTamLetraTicket, Me.nmupAnchoTicket, Me.cboImpresoraTicket, Me.ckbLogoEnTicket, Me.ckbMostrarBrutoNeto, Me.btnGuardaDatos, Me.btnImprimePrueba1})
        Me.cboTipoVentaGrid.SetBounds(6, 6, 150, 21)
        Me.dpkDesdeFechaGrid.SetBounds(162, 6, 110, 20)
        Me.dpkDesdeFechaGrid.Format = DateTimePickerFormat.Short
        Me.dpkHastaFechaGrid.SetBounds(278, 6, 110, 20)
        Me.dpkHastaFechaGrid.Format = DateTimePickerFormat.Short
        Me.btnBuscaLibVenta.SetBounds(394, 6, 110, 28)
        Me.btnBuscaLibVenta.Text = "Buscar ventas"
        Me.lbImporteVentas.SetBounds(510, 6, 220, 20)
        Me.lbImporteVentas.Text = "lbImporteVentas"
        Me.lblBalanceGrid.SetBounds(6, 40, 220, 20)
        Me.lblBalanceGrid.Text = "lblBalanceGrid"
        Me.gridLibVentas.SetBounds(6, 66, 900, 80)
        Me.gridLibVentas.AllowUserToAddRows = False
        Me.dpkFechaInicioBalance.SetBounds(6, 152, 110, 20)
        Me.dpkFechaInicioBalance.Format = DateTimePickerFormat.Short
        Me.dpkFechaFinalBalance.SetBounds(122, 152, 110, 20)
        Me.dpkFechaFinalBalance.Format = DateTimePickerFormat.Short
        Me.btnBuscaBalance.SetBounds(238, 152, 110, 28)
        Me.btnBuscaBalance.Text = "Balance"
        Me.lbImporteCompras.SetBounds(354, 152, 200, 20)
        Me.lbImporteCompras.Text = "lbImporteCompras"
        Me.lbGananciaDiaria.SetBounds(560, 152, 200, 20)
        Me.lbGananciaDiaria.Text = "lbGananciaDiaria"
        Me.gridControlesCaja.SetBounds(6, 186, 900, 80)
        Me.gridControlesCaja.AllowUserToAddRows = False
        Me.txtBuscaTicket.SetBounds(6, 272, 150, 20)
        Me.btnBuscarTicket1.SetBounds(162, 272, 110, 28)
        Me.btnBuscarTicket1.Text = "Ver ticket"
        Me.lblFacturacionGrid.SetBounds(278, 272, 200, 20)
        Me.lblFacturacionGrid.Text = "lblFacturacionGrid"
        Me.txtRutaLogo.SetBounds(484, 272, 150, 20)
        Me.btnCargaLogo.SetBounds(640, 272, 110, 28)
        Me.btnCargaLogo.Text = "Cargar logo"
        Me.LogoPic.SetBounds(756, 272, 40, 40)
        Me.LogoEnPiePic.SetBounds(802, 272, 40, 40)
        Me.gridBuscaTickets.SetBounds(6, 318, 900, 60)
        Me.gridBuscaTickets.AllowUserToAddRows = False
        Me.txtCalleEmpresa.SetBounds(6, 384, 150, 20)
        Me.txtCifEmpresa.SetBounds(162, 384, 150, 20)
        Me.txtLocalidadEmpresa.SetBounds(318, 384, 150, 20)
        Me.txtProvinciaEmpresa.SetBounds(474, 384, 150, 20)
        Me.txtSimboloDivisa.SetBounds(630, 384, 50, 20)
        Me.txtPieTicket.SetBounds(6, 410, 150, 20)
        Me.txtFrasePieTicket.SetBounds(162, 410, 150, 20)
        Me.txtUltimaLineaPie.SetBounds(318, 410, 150, 20)
        Me.nmupTamLetraTicket.SetBounds(474, 410, 80, 20)
        Me.nmupAnchoTicket.SetBounds(560, 410, 80, 20)
        Me.cboImpresoraTicket.SetBounds(6, 436, 150, 21)
        Me.ckbLogoEnTicket.SetBounds(162, 436, 128, 24)
        Me.ckbLogoEnTicket.Text = "Logo en ticket"
        Me.ckbMostrarBrutoNeto.SetBounds(296, 436, 170, 24)
        Me.ckbMostrarBrutoNeto.Text = "Mostrar bruto y neto"
        Me.btnGuardaDatos.SetBounds(472, 436, 110, 28)
        Me.btnGuardaDatos.Text = "Guardar datos"
        Me.btnImprimePrueba1.SetBounds(588, 436, 121, 28)
        Me.btnImprimePrueba1.Text = "Imprimir prueba"
        '
        'TabPage18
        '
        Me.TabPage18.Controls.AddRange(New Control() {Me.FechaDesdeCheques, Me.FechaHastaCheques, Me.Label159, Me.Label160, Me.Label161, Me.FechaCierre_Desde, Me.FechaCierre_Hasta, Me.Label162, Me.Label244, Me.BotonCierre, Me.DateTimePicker5, Me.DateTimePicker8, Me.Label130, Me.Button99, Me.RadioButton4, Me.TextBox43, Me.TextBox44, Me.TextBox46, Me.Label316, Me.Button97, Me.Panel92, Me.Panel95, Me.Label127, Me.TextBox64, Me.Label128, Me.TextBox65, Me.DataGridView3, Me.DataGridView4, Me.TabControl4})
        Me.FechaDesdeCheques.SetBounds(6, 6, 110, 20)
        Me.FechaDesdeCheques.Format = DateTimePickerFormat.Short
        Me.FechaHastaCheques.SetBounds(122, 6, 110, 20)
        Me.FechaHastaCheques.Format = DateTimePickerFormat.Short
        Me.Label159.SetBounds(238, 6, 62, 20)
        Me.Label159.Text = "Label159"
        Me.Label160.SetBounds(306, 6, 62, 20)
        Me.Label160.Text = "Label160"
        Me.Label161.SetBounds(374, 6, 62, 20)
        Me.Label161.Text = "Label161"
        Me.FechaCierre_Desde.SetBounds(6, 32, 110, 20)
        Me.FechaCierre_Desde.Format = DateTimePickerFormat.Short
        Me.FechaCierre_Hasta.SetBounds(122, 32, 110, 20)
        Me.FechaCierre_Hasta.Format = DateTimePickerFormat.Short
        Me.Label162.SetBounds(238, 32, 62, 20)
        Me.Label162.Text = "Label162"
        Me.Label244.SetBounds(306, 32, 62, 20)
        Me.Label244.Text = "Label244"
        Me.BotonCierre.SetBounds(374, 32, 110, 28)
        Me.BotonCierre.Text = "BotonCierre"
        Me.DateTimePicker5.SetBounds(6, 66, 110, 20)
        Me.DateTimePicker5.Format = DateTimePickerFormat.Short
        Me.DateTimePicker8.SetBounds(122, 66, 110, 20)
        Me.DateTimePicker8.Format = DateTimePickerFormat.Short
        Me.Label130.SetBounds(238, 66, 62, 20)
        Me.Label130.Text = "Label130"
        Me.Button99.SetBounds(306, 66, 110, 28)
        Me.Button99.Text = "Button99"
        Me.RadioButton4.SetBounds(6, 100, 114, 24)
        Me.RadioButton4.Text = "RadioButton4"
        Me.TextBox43.SetBounds(126, 100, 150, 20)
        Me.TextBox44.SetBounds(282, 100, 150, 20)
        Me.TextBox46.SetBounds(438, 100, 150, 20)
        Me.Label316.SetBounds(594, 100, 62, 20)
        Me.Label316.Text = "Label316"
        Me.Button97.SetBounds(662, 100, 110, 28)
        Me.Button97.Text = "Button97"
        Me.Panel92.SetBounds(6, 134, 120, 30)
        Me.Panel95.SetBounds(132, 134, 120, 30)
        Me.Label127.SetBounds(258, 134, 62, 20)
        Me.Label127.Text = "Label127"
        Me.TextBox64.SetBounds(326, 134, 150, 20)
        Me.Label128.SetBounds(482, 134, 62, 20)
        Me.Label128.Text = "Label128"
        Me.TextBox65.SetBounds(550, 134, 150, 20)
        Me.DataGridView3.SetBounds(6, 170, 450, 100)
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView4.SetBounds(462, 170, 450, 100)
        Me.DataGridView4.AllowUserToAddRows = False
        Me.TabControl4.DrawMode = TabDrawMode.OwnerDrawFixed
        Me.TabControl4.SetBounds(6, 276, 940, 330)
        '
        'TabControl4
        '
        Me.TabControl4.Controls.AddRange(New Control() {Me.tbpRegistros, Me.tbpDetalle})
        Me.tbpRegistros.Text = "Registros"
        Me.tbpRegistros.AutoScroll = True
        Me.tbpDetalle.Text = "Detalle"
        Me.tbpDetalle.AutoScroll = True
        '
        'tbpRegistros
        '
        Me.tbpRegistros.Controls.AddRange(New Control() {Me.grbFiltrosRegistros, Me.btnConsultarRegistros, Me.BtnEliminarRegistro, Me.BtnAbrirSecundario, Me.BtnAbrirAuxiliar, Me.CmbSeleccion, Me.LblAviso1, Me.LblAviso2, Me.dgvRegistros, Me.tCedu, Me.rCedu, Me.CmdConsultaxCedulaBuscarTcomodin, Me.DtpConsultaxCedulaFechadeMatrimonio, Me.DtpConsultaxCedulaFechadeDefuncion, Me.CmbConsultaxCedulaMatrimonio, Me.DtpConsultaxCedulaTcomodinHasta, Me.DtpConsultaxCedulaFechadeTcomodin, Me.CmbConsultaxCedulaTcomodin, Me.DtpConsultaxCedulaFechadeDefuncionDesde, Me.DtpConsultaxCedulaFechadeDefuncionHasta, Me.CmbConsultaxCedulaDefuncionAccidente, Me.dgvConsultaCedula, Me.DgvTcomodinConsultaxCedula, Me.DgvDefuncionConsultaxCedula, Me.DgvMatrimoniosConsultaxCedula})
        Me.grbFiltrosRegistros.SetBounds(6, 6, 900, 86)
        Me.grbFiltrosRegistros.Text = "grbFiltrosRegistros"
        Me.btnConsultarRegistros.SetBounds(6, 98, 163, 28)
        Me.btnConsultarRegistros.Text = "btnConsultarRegistros"
        Me.BtnEliminarRegistro.SetBounds(175, 98, 135, 28)
        Me.BtnEliminarRegistro.Text = "Eliminar registro"
        Me.BtnAbrirSecundario.SetBounds(316, 98, 110, 28)
        Me.BtnAbrirSecundario.Text = "Secundario"
        Me.BtnAbrirAuxiliar.SetBounds(432, 98, 110, 28)
        Me.BtnAbrirAuxiliar.Text = "Auxiliar"
        Me.CmbSeleccion.SetBounds(548, 98, 150, 21)
        Me.LblAviso1.SetBounds(704, 98, 69, 20)
        Me.LblAviso1.Text = "LblAviso1"
        Me.LblAviso2.SetBounds(779, 98, 69, 20)
        Me.LblAviso2.Text = "LblAviso2"
        Me.dgvRegistros.SetBounds(6, 132, 900, 60)
        Me.dgvRegistros.AllowUserToAddRows = False
        Me.tCedu.SetBounds(6, 198, 150, 20)
        Me.rCedu.SetBounds(162, 198, 50, 20)
        Me.rCedu.Text = "rCedu"
        Me.CmdConsultaxCedulaBuscarTcomodin.SetBounds(218, 198, 110, 28)
        Me.CmdConsultaxCedulaBuscarTcomodin.Text = "Consultar"
        Me.DtpConsultaxCedulaFechadeMatrimonio.SetBounds(6, 232, 110, 20)
        Me.DtpConsultaxCedulaFechadeMatrimonio.Format = DateTimePickerFormat.Short
        Me.DtpConsultaxCedulaFechadeDefuncion.SetBounds(122, 232, 110, 20)
        Me.DtpConsultaxCedulaFechadeDefuncion.Format = DateTimePickerFormat.Short
        Me.CmbConsultaxCedulaMatrimonio.SetBounds(238, 232, 150, 21)
        Me.DtpConsultaxCedulaTcomodinHasta.SetBounds(6, 259, 110, 20)
        Me.DtpConsultaxCedulaTcomodinHasta.Format = DateTimePickerFormat.Short
        Me.DtpConsultaxCedulaFechadeTcomodin.SetBounds(122, 259, 110, 20)
        Me.DtpConsultaxCedulaFechadeTcomodin.Format = DateTimePickerFormat.Short
        Me.CmbConsultaxCedulaTcomodin.SetBounds(238, 259, 150, 21)
        Me.DtpConsultaxCedulaFechadeDefuncionDesde.SetBounds(6, 286, 110, 20)
        Me.DtpConsultaxCedulaFechadeDefuncionDesde.Format = DateTimePickerFormat.Short
        Me.DtpConsultaxCedulaFechadeDefuncionHasta.SetBounds(122, 286, 110, 20)
        Me.DtpConsultaxCedulaFechadeDefuncionHasta.Format = DateTimePickerFormat.Short
        Me.CmbConsultaxCedulaDefuncionAccidente.SetBounds(238, 286, 150, 21)
        Me.dgvConsultaCedula.SetBounds(6, 313, 440, 50)
        Me.dgvConsultaCedula.AllowUserToAddRows = False
        Me.DgvTcomodinConsultaxCedula.SetBounds(452, 313, 440, 50)
        Me.DgvTcomodinConsultaxCedula.AllowUserToAddRows = False
        Me.DgvDefuncionConsultaxCedula.SetBounds(6, 369, 440, 50)
        Me.DgvDefuncionConsultaxCedula.AllowUserToAddRows = False
        Me.DgvMatrimoniosConsultaxCedula.SetBounds(452, 369, 440, 50)
        Me.DgvMatrimoniosConsultaxCedula.AllowUserToAddRows = False
        '
        'grbFiltrosRegistros
        '
        Me.grbFiltrosRegistros.Controls.AddRange(New Control() {Me.lblRegistrosFecha, Me.lblRegistrosDesde, Me.dtpRegistrosDesde, Me.lblRegistrosHasta, Me.dtpRegistrosHasta, Me.lblRegistrosFiltros, Me.btnLimpiarFiltrosRegistros})
        Me.lblRegistrosFecha.SetBounds(6, 20, 125, 20)
        Me.lblRegistrosFecha.Text = "lblRegistrosFecha"
        Me.lblRegistrosDesde.SetBounds(137, 20, 125, 20)
        Me.lblRegistrosDesde.Text = "lblRegistrosDesde"
        Me.dtpRegistrosDesde.SetBounds(268, 20, 110, 20)
        Me.dtpRegistrosDesde.Format = DateTimePickerFormat.Short
        Me.lblRegistrosHasta.SetBounds(384, 20, 125, 20)
        Me.lblRegistrosHasta.Text = "lblRegistrosHasta"
        Me.dtpRegistrosHasta.SetBounds(515, 20, 110, 20)
        Me.dtpRegistrosHasta.Format = DateTimePickerFormat.Short
        Me.lblRegistrosFiltros.SetBounds(631, 20, 139, 20)
        Me.lblRegistrosFiltros.Text = "lblRegistrosFiltros"
        Me.btnLimpiarFiltrosRegistros.SetBounds(6, 46, 198, 28)
        Me.btnLimpiarFiltrosRegistros.Text = "btnLimpiarFiltrosRegistros"
        '
        'tbpDetalle
        '
        Me.tbpDetalle.Controls.AddRange(New Control() {Me.grbFiltrosDetalle, Me.btnDetalleAccion1, Me.btnDetalleAccion2, Me.btnDetalleAccion3, Me.btnDetalleAccion4, Me.btnDetalleAccion5, Me.btnDetalleExcel, Me.btnConsultarDetalle, Me.TabControl5, Me.shcDetalle})
        Me.grbFiltrosDetalle.SetBounds(6, 6, 900, 210)
        Me.grbFiltrosDetalle.Text = "grbFiltrosDetalle"
        Me.btnDetalleAccion1.SetBounds(6, 222, 135, 28)
        Me.btnDetalleAccion1.Text = "btnDetalleAccion1"
        Me.btnDetalleAccion2.SetBounds(147, 222, 135, 28)
        Me.btnDetalleAccion2.Text = "btnDetalleAccion2"
        Me.btnDetalleAccion3.SetBounds(288, 222, 135, 28)
        Me.btnDetalleAccion3.Text = "btnDetalleAccion3"
        Me.btnDetalleAccion4.SetBounds(429, 222, 135, 28)
        Me.btnDetalleAccion4.Text = "btnDetalleAccion4"
        Me.btnDetalleAccion5.SetBounds(570, 222, 135, 28)
        Me.btnDetalleAccion5.Text = "btnDetalleAccion5"
        Me.btnDetalleExcel.SetBounds(711, 222, 121, 28)
        Me.btnDetalleExcel.Text = "btnDetalleExcel"
        Me.btnConsultarDetalle.SetBounds(6, 256, 149, 28)
        Me.btnConsultarDetalle.Text = "btnConsultarDetalle"
        Me.TabControl5.DrawMode = TabDrawMode.OwnerDrawFixed
        Me.TabControl5.SetBounds(6, 290, 400, 60)
        '
        'grbFiltrosDetalle
        '
        Me.grbFiltrosDetalle.Controls.AddRange(New Control() {Me.lblDetalle1, Me.lblDetalle2, Me.lblDetalle3, Me.lblDetalle4, Me.lblDetalle5, Me.lblDetalle6, Me.lblDetalle7, Me.lblDetalle8, Me.lblDetalle9, Me.lblDetalle10, Me.lblDetalle11, Me.lblDetalle12, Me.lblDetalle13, Me.lblDetalle14, Me.lblDetalle15, Me.lblDetalle16, Me.lblDetalle17, Me.lblDetalle18, Me.lblDetalle19, Me.lblDetalle20, Me.lblAyudaDetalle, Me.picDetalle1, Me.picDetalle2, Me.picDetalle3, Me.picDetalle4, Me.picDetalle5, Me.picDetalle6, Me.picDetalle7, Me.picBotonInfoDetalle, Me.chbFiltrosInternoDetalle, Me.chbMostrarCostosDetalle, Me.chbDesdeDetalle, Me.nudDesdeDetalle, Me.nudHastaDetalle, Me.btnHoyDetalle, Me.txtCodigoDetalle, Me.nudCaravanaDetalle})
        Me.lblDetalle1.SetBounds(6, 20, 83, 20)
        Me.lblDetalle1.Text = "lblDetalle1"
        Me.lblDetalle2.SetBounds(95, 20, 83, 20)
        Me.lblDetalle2.Text = "lblDetalle2"
        Me.lblDetalle3.SetBounds(184, 20, 83, 20)
        Me.lblDetalle3.Text = "lblDetalle3"
        Me.lblDetalle4.SetBounds(273, 20, 83, 20)
        Me.lblDetalle4.Text = "lblDetalle4"
        Me.lblDetalle5.SetBounds(362, 20, 83, 20)
        Me.lblDetalle5.Text = "lblDetalle5"
        Me.lblDetalle6.SetBounds(451, 20, 83, 20)
        Me.lblDetalle6.Text = "lblDetalle6"
        Me.lblDetalle7.SetBounds(540, 20, 83, 20)
        Me.lblDetalle7.Text = "lblDetalle7"
        Me.lblDetalle8.SetBounds(6, 46, 83, 20)
        Me.lblDetalle8.Text = "lblDetalle8"
        Me.lblDetalle9.SetBounds(95, 46, 83, 20)
        Me.lblDetalle9.Text = "lblDetalle9"
        Me.lblDetalle10.SetBounds(184, 46, 90, 20)
        Me.lblDetalle10.Text = "lblDetalle10"
        Me.lblDetalle11.SetBounds(280, 46, 90, 20)
        Me.lblDetalle11.Text = "lblDetalle11"
        Me.lblDetalle12.SetBounds(376, 46, 90, 20)
        Me.lblDetalle12.Text = "lblDetalle12"
        Me.lblDetalle13.SetBounds(472, 46, 90, 20)
        Me.lblDetalle13.Text = "lblDetalle13"
        Me.lblDetalle14.SetBounds(568, 46, 90, 20)
        Me.lblDetalle14.Text = "lblDetalle14"
        Me.lblDetalle15.SetBounds(6, 72, 90, 20)
        Me.lblDetalle15.Text = "lblDetalle15"
        Me.lblDetalle16.SetBounds(102, 72, 90, 20)
        Me.lblDetalle16.Text = "lblDetalle16"
        Me.lblDetalle17.SetBounds(198, 72, 90, 20)
        Me.lblDetalle17.Text = "lblDetalle17"
        Me.lblDetalle18.SetBounds(294, 72, 90, 20)
        Me.lblDetalle18.Text = "lblDetalle18"
        Me.lblDetalle19.SetBounds(390, 72, 90, 20)
        Me.lblDetalle19.Text = "lblDetalle19"
        Me.lblDetalle20.SetBounds(486, 72, 90, 20)
        Me.lblDetalle20.Text = "lblDetalle20"
        Me.lblAyudaDetalle.SetBounds(582, 72, 111, 20)
        Me.lblAyudaDetalle.Text = "lblAyudaDetalle"
        Me.picDetalle1.SetBounds(6, 98, 40, 40)
        Me.picDetalle2.SetBounds(52, 98, 40, 40)
        Me.picDetalle3.SetBounds(98, 98, 40, 40)
        Me.picDetalle4.SetBounds(144, 98, 40, 40)
        Me.picDetalle5.SetBounds(190, 98, 40, 40)
        Me.picDetalle6.SetBounds(236, 98, 40, 40)
        Me.picDetalle7.SetBounds(282, 98, 40, 40)
        Me.picBotonInfoDetalle.SetBounds(328, 98, 40, 40)
        Me.chbFiltrosInternoDetalle.SetBounds(6, 144, 198, 24)
        Me.chbFiltrosInternoDetalle.Text = "chbFiltrosInternoDetalle"
        Me.chbMostrarCostosDetalle.SetBounds(210, 144, 191, 24)
        Me.chbMostrarCostosDetalle.Text = "chbMostrarCostosDetalle"
        Me.chbDesdeDetalle.SetBounds(407, 144, 135, 24)
        Me.chbDesdeDetalle.Text = "chbDesdeDetalle"
        Me.nudDesdeDetalle.SetBounds(548, 144, 80, 20)
        Me.nudHastaDetalle.SetBounds(634, 144, 80, 20)
        Me.btnHoyDetalle.SetBounds(720, 144, 110, 28)
        Me.btnHoyDetalle.Text = "btnHoyDetalle"
        Me.txtCodigoDetalle.SetBounds(6, 178, 150, 20)
        Me.nudCaravanaDetalle.SetBounds(162, 178, 80, 20)
        '
        'TabPage79
        '
        Me.TabPage79.Controls.AddRange(New Control() {Me.DateTimePicker1, Me.DateTimePicker13, Me.Label131, Me.Label237, Me.Label177, Me.Button194, Me.DataGridView11, Me.TabControl_GenerarOrdenesTrabajo})
        Me.DateTimePicker1.SetBounds(6, 6, 110, 20)
        Me.DateTimePicker1.Format = DateTimePickerFormat.Short
        Me.DateTimePicker13.SetBounds(122, 6, 110, 20)
        Me.DateTimePicker13.Format = DateTimePickerFormat.Short
        Me.Label131.SetBounds(238, 6, 62, 20)
        Me.Label131.Text = "Label131"
        Me.Label237.SetBounds(306, 6, 62, 20)
        Me.Label237.Text = "Label237"
        Me.Label177.SetBounds(374, 6, 62, 20)
        Me.Label177.Text = "Label177"
        Me.Button194.SetBounds(442, 6, 110, 28)
        Me.Button194.Text = "Button194"
        Me.DataGridView11.SetBounds(6, 40, 900, 80)
        Me.DataGridView11.AllowUserToAddRows = False
        Me.TabControl_GenerarOrdenesTrabajo.SetBounds(6, 126, 940, 300)
        '
        'TabControl_GenerarOrdenesTrabajo
        '
        Me.TabControl_GenerarOrdenesTrabajo.Controls.AddRange(New Control() {Me.TabPage_Reciclaje, Me.TabPage_Poda, Me.TabPage_Jardineria, Me.TabPage_Mantenimiento, Me.TabPage_Granja})
        Me.TabPage_Reciclaje.Text = "TabPage_Reciclaje"
        Me.TabPage_Reciclaje.AutoScroll = True
        Me.TabPage_Poda.Text = "TabPage_Poda"
        Me.TabPage_Jardineria.Text = "TabPage_Jardineria"
        Me.TabPage_Mantenimiento.Text = "TabPage_Mantenimiento"
        Me.TabPage_Granja.Text = "TabPage_Granja"
        '
        'TabPage_Reciclaje
        '
        Me.TabPage_Reciclaje.Controls.AddRange(New Control() {Me.DataGridView_PermisosSupervisor, Me.GroupBox_PermisosSupervisor, Me.PictureBox_PermisosSupervisor_Logo, Me.Label_PermisosSupervisor_NumeroPaginas, Me.Label_PermisosSupervisor_NumeroRegistros, Me.Label_PermisosSupervisor_DescripcionFiltros})
        Me.DataGridView_PermisosSupervisor.SetBounds(6, 6, 880, 100)
        Me.DataGridView_PermisosSupervisor.AllowUserToAddRows = False
        Me.GroupBox_PermisosSupervisor.SetBounds(6, 112, 880, 196)
        Me.GroupBox_PermisosSupervisor.Text = "GroupBox_PermisosSupervisor"
        Me.PictureBox_PermisosSupervisor_Logo.SetBounds(6, 314, 40, 40)
        Me.Label_PermisosSupervisor_NumeroPaginas.SetBounds(52, 314, 272, 20)
        Me.Label_PermisosSupervisor_NumeroPaginas.Text = "Label_PermisosSupervisor_NumeroPaginas"
        Me.Label_PermisosSupervisor_NumeroRegistros.SetBounds(330, 314, 286, 20)
        Me.Label_PermisosSupervisor_NumeroRegistros.Text = "Label_PermisosSupervisor_NumeroRegistros"
        Me.Label_PermisosSupervisor_DescripcionFiltros.SetBounds(6, 360, 307, 20)
        Me.Label_PermisosSupervisor_DescripcionFiltros.Text = "Label_PermisosSupervisor_DescripcionFiltros"
        '
        'GroupBox_PermisosSupervisor
        '
        Me.GroupBox_PermisosSupervisor.Controls.AddRange(New Control() {Me.Button_PermisosSupervisor_GenerarPdf, Me.Button_PermisosSupervisor_Previsualizacion, Me.Button_PermisosSupervisor_GenerarExcel, Me.Button_PermisosSupervisor_Enviar, Me.Button_PermisosSupervisor_Imprimir, Me.Button_PermisosSupervisor_Cerrar, Me.Button_PermisosSupervisor_Limpiar, Me.Button_PermisosSupervisor_Consultar, Me.Button_FiltrosAvanzadosNucleoFamiliar_Agregar, Me.Button_FiltrosAvanzadosNucleoFamiliar_Aplicar, Me.Button_FiltrosAvanzadosNucleoFamiliar_Quitar, Me.Button_FiltrosAvanzadosNucleoFamiliar_Limpiar})
        Me.Button_PermisosSupervisor_GenerarPdf.SetBounds(6, 20, 268, 28)
        Me.Button_PermisosSupervisor_GenerarPdf.Text = "Button_PermisosSupervisor_GenerarPdf"
        Me.Button_PermisosSupervisor_Previsualizacion.SetBounds(280, 20, 310, 28)
        Me.Button_PermisosSupervisor_Previsualizacion.Text = "Button_PermisosSupervisor_Previsualizacion"
        Me.Button_PermisosSupervisor_GenerarExcel.SetBounds(6, 54, 282, 28)
        Me.Button_PermisosSupervisor_GenerarExcel.Text = "Button_PermisosSupervisor_GenerarExcel"
        Me.Button_PermisosSupervisor_Enviar.SetBounds(294, 54, 240, 28)
        Me.Button_PermisosSupervisor_Enviar.Text = "Button_PermisosSupervisor_Enviar"
        Me.Button_PermisosSupervisor_Imprimir.SetBounds(540, 54, 254, 28)
        Me.Button_PermisosSupervisor_Imprimir.Text = "Button_PermisosSupervisor_Imprimir"
        Me.Button_PermisosSupervisor_Cerrar.SetBounds(6, 88, 240, 28)
        Me.Button_PermisosSupervisor_Cerrar.Text = "Button_PermisosSupervisor_Cerrar"
        Me.Button_PermisosSupervisor_Limpiar.SetBounds(252, 88, 247, 28)
        Me.Button_PermisosSupervisor_Limpiar.Text = "Button_PermisosSupervisor_Limpiar"
        Me.Button_PermisosSupervisor_Consultar.SetBounds(505, 88, 261, 28)
        Me.Button_PermisosSupervisor_Consultar.Text = "Button_PermisosSupervisor_Consultar"
        Me.Button_FiltrosAvanzadosNucleoFamiliar_Agregar.SetBounds(6, 122, 331, 28)
        Me.Button_FiltrosAvanzadosNucleoFamiliar_Agregar.Text = "Button_FiltrosAvanzadosNucleoFamiliar_Agregar"
        Me.Button_FiltrosAvanzadosNucleoFamiliar_Aplicar.SetBounds(343, 122, 331, 28)
        Me.Button_FiltrosAvanzadosNucleoFamiliar_Aplicar.Text = "Button_FiltrosAvanzadosNucleoFamiliar_Aplicar"
        Me.Button_FiltrosAvanzadosNucleoFamiliar_Quitar.SetBounds(6, 156, 324, 28)
        Me.Button_FiltrosAvanzadosNucleoFamiliar_Quitar.Text = "Button_FiltrosAvanzadosNucleoFamiliar_Quitar"
        Me.Button_FiltrosAvanzadosNucleoFamiliar_Limpiar.SetBounds(336, 156, 331, 28)
        Me.Button_FiltrosAvanzadosNucleoFamiliar_Limpiar.Text = "Button_FiltrosAvanzadosNucleoFamiliar_Limpiar"
        '
        'TabPage_Poda
        '
        Me.TabPage_Poda.Controls.AddRange(New Control() {Me.GroupBox_Hoja52})
        Me.GroupBox_Hoja52.SetBounds(6, 6, 880, 192)
        Me.GroupBox_Hoja52.Text = "GroupBox_Hoja52"
        '
        'GroupBox_Hoja52
        '
        Me.GroupBox_Hoja52.Controls.AddRange(New Control() {Me.PictureBox_hoja47, Me.H5_4_like_the_new_video, Me.H5_3_notice_a_printer_problem, Me.H5_2_change_the_ink_cartridge, Me.H5_1_think_the_email_was_from_the_library, Me.H5CheckBox_26_doing_email_as_a_student, Me.h5_27_insert_a_flash_drive_to_move_file_from_one_computer_to_another, Me.H5_28_mg_remove_memory_card_from_camera_to_look_at_pictures, Me.H5_30_use_paint_to_cut_and_paste_a_picture, Me.H5_31_use_paint_to_make_a_banner})
        Me.PictureBox_hoja47.SetBounds(6, 20, 40, 40)
        Me.H5_4_like_the_new_video.SetBounds(52, 20, 191, 24)
        Me.H5_4_like_the_new_video.Text = "H5_4_like_the_new_video"
        Me.H5_3_notice_a_printer_problem.SetBounds(249, 20, 233, 24)
        Me.H5_3_notice_a_printer_problem.Text = "H5_3_notice_a_printer_problem"
        Me.H5_2_change_the_ink_cartridge.SetBounds(6, 66, 233, 24)
        Me.H5_2_change_the_ink_cartridge.Text = "H5_2_change_the_ink_cartridge"
        Me.H5_1_think_the_email_was_from_the_library.SetBounds(245, 66, 317, 24)
        Me.H5_1_think_the_email_was_from_the_library.Text = "H5_1_think_the_email_was_from_the_library"
        Me.H5CheckBox_26_doing_email_as_a_student.SetBounds(6, 96, 296, 24)
        Me.H5CheckBox_26_doing_email_as_a_student.Text = "H5CheckBox_26_doing_email_as_a_student"
        Me.h5_27_insert_a_flash_drive_to_move_file_from_one_computer_to_another.SetBounds(308, 96, 506, 24)
        Me.h5_27_insert_a_flash_drive_to_move_file_from_one_computer_to_another.Text = "h5_27_insert_a_flash_drive_to_move_file_from_one_computer_to_another"
        Me.H5_28_mg_remove_memory_card_from_camera_to_look_at_pictures.SetBounds(6, 126, 443, 24)
        Me.H5_28_mg_remove_memory_card_from_camera_to_look_at_pictures.Text = "H5_28_mg_remove_memory_card_from_camera_to_look_at_pictures"
        Me.H5_30_use_paint_to_cut_and_paste_a_picture.SetBounds(455, 126, 324, 24)
        Me.H5_30_use_paint_to_cut_and_paste_a_picture.Text = "H5_30_use_paint_to_cut_and_paste_a_picture"
        Me.H5_31_use_paint_to_make_a_banner.SetBounds(6, 156, 254, 24)
        Me.H5_31_use_paint_to_make_a_banner.Text = "H5_31_use_paint_to_make_a_banner"
        '
        'TabPage_Jardineria
        '
        Me.TabPage_Jardineria.Controls.AddRange(New Control() {Me.GroupBox_Hoja74})
        Me.GroupBox_Hoja74.SetBounds(6, 6, 880, 162)
        Me.GroupBox_Hoja74.Text = "GroupBox_Hoja74"
        '
        'GroupBox_Hoja74
        '
        Me.GroupBox_Hoja74.Controls.AddRange(New Control() {Me.PictureBox_Hoja74, Me.H7_13_study_in_a_fb_group, Me.H7_10_get_a_texting_to_0n_on_fb, Me.H7_9_make_mistake_in_online_calendar, Me.H5_29_use_paint_to_draw_a_picture, Me.H5_22_look_up_who_holds_an_office, Me.H5_20_view_results_of_balloting_on_election_night, Me.H5_15_vote_in_mock_election, Me.H5_19_use_voting_machine, Me.H5_25_replace_broken_power_cord})
        Me.PictureBox_Hoja74.SetBounds(6, 20, 40, 40)
        Me.H7_13_study_in_a_fb_group.SetBounds(52, 20, 205, 24)
        Me.H7_13_study_in_a_fb_group.Text = "H7_13_study_in_a_fb_group"
        Me.H7_10_get_a_texting_to_0n_on_fb.SetBounds(263, 20, 247, 24)
        Me.H7_10_get_a_texting_to_0n_on_fb.Text = "H7_10_get_a_texting_to_0n_on_fb"
        Me.H7_9_make_mistake_in_online_calendar.SetBounds(6, 66, 282, 24)
        Me.H7_9_make_mistake_in_online_calendar.Text = "H7_9_make_mistake_in_online_calendar"
        Me.H5_29_use_paint_to_draw_a_picture.SetBounds(294, 66, 261, 24)
        Me.H5_29_use_paint_to_draw_a_picture.Text = "H5_29_use_paint_to_draw_a_picture"
        Me.H5_22_look_up_who_holds_an_office.SetBounds(6, 96, 261, 24)
        Me.H5_22_look_up_who_holds_an_office.Text = "H5_22_look_up_who_holds_an_office"
        Me.H5_20_view_results_of_balloting_on_election_night.SetBounds(273, 96, 373, 24)
        Me.H5_20_view_results_of_balloting_on_election_night.Text = "H5_20_view_results_of_balloting_on_election_night"
        Me.H5_15_vote_in_mock_election.SetBounds(6, 126, 219, 24)
        Me.H5_15_vote_in_mock_election.Text = "H5_15_vote_in_mock_election"
        Me.H5_19_use_voting_machine.SetBounds(231, 126, 198, 24)
        Me.H5_19_use_voting_machine.Text = "H5_19_use_voting_machine"
        Me.H5_25_replace_broken_power_cord.SetBounds(435, 126, 247, 24)
        Me.H5_25_replace_broken_power_cord.Text = "H5_25_replace_broken_power_cord"
        '
        'TabPage_Mantenimiento
        '
        Me.TabPage_Mantenimiento.Controls.AddRange(New Control() {Me.GroupBox_Hoja75})
        Me.GroupBox_Hoja75.SetBounds(6, 6, 880, 132)
        Me.GroupBox_Hoja75.Text = "GroupBox_Hoja75"
        '
        'GroupBox_Hoja75
        '
        Me.GroupBox_Hoja75.Controls.AddRange(New Control() {Me.PictureBox_Hoja75, Me.CheckBox_Hoja75_01, Me.CheckBox_Hoja75_02_perdida_objetos, Me.CheckBox_Hoja75_03_bloqueo_personal, Me.CheckBox_Hoja75_06_calificar_ingreso, Me.CheckBox_Hoja75_07_traslado_interno, Me.CheckBox_Hoja75_08_calificar_traslado_interno})
        Me.PictureBox_Hoja75.SetBounds(6, 20, 40, 40)
        Me.CheckBox_Hoja75_01.SetBounds(52, 20, 156, 24)
        Me.CheckBox_Hoja75_01.Text = "CheckBox_Hoja75_01"
        Me.CheckBox_Hoja75_02_perdida_objetos.SetBounds(214, 20, 268, 24)
        Me.CheckBox_Hoja75_02_perdida_objetos.Text = "CheckBox_Hoja75_02_perdida_objetos"
        Me.CheckBox_Hoja75_03_bloqueo_personal.SetBounds(6, 66, 275, 24)
        Me.CheckBox_Hoja75_03_bloqueo_personal.Text = "CheckBox_Hoja75_03_bloqueo_personal"
        Me.CheckBox_Hoja75_06_calificar_ingreso.SetBounds(287, 66, 282, 24)
        Me.CheckBox_Hoja75_06_calificar_ingreso.Text = "CheckBox_Hoja75_06_calificar_ingreso"
        Me.CheckBox_Hoja75_07_traslado_interno.SetBounds(6, 96, 275, 24)
        Me.CheckBox_Hoja75_07_traslado_interno.Text = "CheckBox_Hoja75_07_traslado_interno"
        Me.CheckBox_Hoja75_08_calificar_traslado_interno.SetBounds(287, 96, 345, 24)
        Me.CheckBox_Hoja75_08_calificar_traslado_interno.Text = "CheckBox_Hoja75_08_calificar_traslado_interno"
        '
        'TabPage_Granja
        '
        Me.TabPage_Granja.Controls.AddRange(New Control() {Me.GroupBox_Hoja76})
        Me.GroupBox_Hoja76.SetBounds(6, 6, 880, 132)
        Me.GroupBox_Hoja76.Text = "GroupBox_Hoja76"
        '
        'GroupBox_Hoja76
        '
        Me.GroupBox_Hoja76.Controls.AddRange(New Control() {Me.PictureBox_Hoja76, Me.CheckBox_Hoja75_04_oficios_empleados, Me.CheckBox_Hoja75_05_calificar_ingreso, Me.CheckBox_Hoja75_09_traslado_externo, Me.CheckBox_Hoja75_10_calificar_traslado_externo, Me.CheckBox_Hoja76_01, Me.CheckBox_Hoja76_02, Me.CheckBox_Hoja76_03})
        Me.PictureBox_Hoja76.SetBounds(6, 20, 40, 40)
        Me.CheckBox_Hoja75_04_oficios_empleados.SetBounds(52, 20, 282, 24)
        Me.CheckBox_Hoja75_04_oficios_empleados.Text = "CheckBox_Hoja75_04_oficios_empleados"
        Me.CheckBox_Hoja75_05_calificar_ingreso.SetBounds(340, 20, 282, 24)
        Me.CheckBox_Hoja75_05_calificar_ingreso.Text = "CheckBox_Hoja75_05_calificar_ingreso"
        Me.CheckBox_Hoja75_09_traslado_externo.SetBounds(6, 66, 275, 24)
        Me.CheckBox_Hoja75_09_traslado_externo.Text = "CheckBox_Hoja75_09_traslado_externo"
        Me.CheckBox_Hoja75_10_calificar_traslado_externo.SetBounds(287, 66, 345, 24)
        Me.CheckBox_Hoja75_10_calificar_traslado_externo.Text = "CheckBox_Hoja75_10_calificar_traslado_externo"
        Me.CheckBox_Hoja76_01.SetBounds(6, 96, 156, 24)
        Me.CheckBox_Hoja76_01.Text = "CheckBox_Hoja76_01"
        Me.CheckBox_Hoja76_02.SetBounds(168, 96, 156, 24)
        Me.CheckBox_Hoja76_02.Text = "CheckBox_Hoja76_02"
        Me.CheckBox_Hoja76_03.SetBounds(330, 96, 156, 24)
        Me.CheckBox_Hoja76_03.Text = "CheckBox_Hoja76_03"
        '
        'estadisticas
        '
        Me.estadisticas.Controls.AddRange(New Control() {Me.GroupBox20, Me.GroupBox22, Me.GroupBox21, Me.Label10, Me.Label14, Me.Label2, Me.ShapeContainer1})
        Me.GroupBox20.SetBounds(6, 6, 940, 186)
        Me.GroupBox20.Text = "Más vendidos"
        Me.GroupBox22.SetBounds(6, 198, 940, 186)
        Me.GroupBox22.Text = "Más productivos"
        Me.GroupBox21.SetBounds(6, 390, 940, 186)
        Me.GroupBox21.Text = "Menos vendidos"
        Me.Label10.SetBounds(6, 582, 55, 20)
        Me.Label10.Text = "Label10"
        Me.Label14.SetBounds(67, 582, 55, 20)
        Me.Label14.Text = "Label14"
        Me.Label2.SetBounds(128, 582, 50, 20)
        Me.Label2.Text = "Label2"
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.AddRange(New Control() {Me.Label61, Me.fecha1, Me.Label62, Me.fecha2, Me.mas_vendidos, Me.inv_mas_vendidos})
        Me.Label61.SetBounds(6, 20, 50, 20)
        Me.Label61.Text = "Desde:"
        Me.fecha1.SetBounds(62, 20, 110, 20)
        Me.fecha1.Format = DateTimePickerFormat.Short
        Me.Label62.SetBounds(178, 20, 50, 20)
        Me.Label62.Text = "Hasta:"
        Me.fecha2.SetBounds(234, 20, 110, 20)
        Me.fecha2.Format = DateTimePickerFormat.Short
        Me.mas_vendidos.SetBounds(350, 20, 110, 28)
        Me.mas_vendidos.Text = "Buscar"
        Me.inv_mas_vendidos.SetBounds(6, 54, 900, 120)
        Me.inv_mas_vendidos.AllowUserToAddRows = False
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.AddRange(New Control() {Me.Label15, Me.fecha111, Me.Label60, Me.fecha222, Me.Button6, Me.inv_mas_productivos})
        Me.Label15.SetBounds(6, 20, 50, 20)
        Me.Label15.Text = "Desde:"
        Me.fecha111.SetBounds(62, 20, 110, 20)
        Me.fecha111.Format = DateTimePickerFormat.Short
        Me.Label60.SetBounds(178, 20, 50, 20)
        Me.Label60.Text = "Hasta:"
        Me.fecha222.SetBounds(234, 20, 110, 20)
        Me.fecha222.Format = DateTimePickerFormat.Short
        Me.Button6.SetBounds(350, 20, 110, 28)
        Me.Button6.Text = "Buscar"
        Me.inv_mas_productivos.SetBounds(6, 54, 900, 120)
        Me.inv_mas_productivos.AllowUserToAddRows = False
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.AddRange(New Control() {Me.FECHA11, Me.FECHA22, Me.Button4, Me.inv_menos_vendidos})
        Me.FECHA11.SetBounds(6, 20, 110, 20)
        Me.FECHA11.Format = DateTimePickerFormat.Short
        Me.FECHA22.SetBounds(122, 20, 110, 20)
        Me.FECHA22.Format = DateTimePickerFormat.Short
        Me.Button4.SetBounds(238, 20, 110, 28)
        Me.Button4.Text = "Buscar"
        Me.inv_menos_vendidos.SetBounds(6, 54, 900, 120)
        Me.inv_menos_vendidos.AllowUserToAddRows = False
        '
        'devoluciones
        '
        Me.devoluciones.Controls.AddRange(New Control() {Me.GroupBox24, Me.DEVOLUCION, Me.Label63, Me.btnDevolucionesCliente, Me.lblTipoNotaVenta})
        Me.GroupBox24.SetBounds(6, 6, 940, 60)
        Me.GroupBox24.Text = "Devoluciones"
        Me.DEVOLUCION.SetBounds(6, 72, 940, 380)
        Me.DEVOLUCION.AllowUserToAddRows = False
        Me.Label63.SetBounds(6, 458, 55, 20)
        Me.Label63.Text = "Label63"
        Me.btnDevolucionesCliente.SetBounds(67, 458, 177, 28)
        Me.btnDevolucionesCliente.Text = "Devoluciones realizadas"
        Me.lblTipoNotaVenta.SetBounds(250, 458, 118, 20)
        Me.lblTipoNotaVenta.Text = "lblTipoNotaVenta"
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.AddRange(New Control() {Me.Label65, Me.FDEV, Me.Label66, Me.FDEV1, Me.devo, Me.MDEVOLUCION})
        Me.Label65.SetBounds(6, 20, 50, 20)
        Me.Label65.Text = "Desde:"
        Me.FDEV.SetBounds(62, 20, 110, 20)
        Me.FDEV.Format = DateTimePickerFormat.Short
        Me.Label66.SetBounds(178, 20, 50, 20)
        Me.Label66.Text = "Hasta:"
        Me.FDEV1.SetBounds(234, 20, 110, 20)
        Me.FDEV1.Format = DateTimePickerFormat.Short
        Me.devo.SetBounds(350, 20, 110, 28)
        Me.devo.Text = "Buscar"
        Me.MDEVOLUCION.SetBounds(466, 20, 200, 24)
        Me.MDEVOLUCION.Text = "MDEVOLUCION"
        '
        'Principal
        '
        Me.FICHAS.DrawMode = TabDrawMode.OwnerDrawFixed
        Me.FICHAS.Dock = DockStyle.Fill
        Me.ClientSize = New Size(1000, 700)
        Me.Controls.Add(Me.FICHAS)
        Me.KeyPreview = True
        Me.Text = "PelbeTia - Punto de venta"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents FICHAS As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents cancelar As System.Windows.Forms.Button
    Friend WithEvents F2INVENTARIO As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents configuracion As System.Windows.Forms.TabPage
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents ok_caja As System.Windows.Forms.Button
    Friend WithEvents barras As System.Windows.Forms.Label
    Friend WithEvents clav As System.Windows.Forms.TextBox
    Friend WithEvents negocio_caja As System.Windows.Forms.Label
    Friend WithEvents borrar As System.Windows.Forms.Button
    Friend WithEvents LOGOP As System.Windows.Forms.PictureBox
    Friend WithEvents s_efectivo As System.Windows.Forms.Button
    Friend WithEvents precios As System.Windows.Forms.Button
    Friend WithEvents abonos As System.Windows.Forms.Button
    Friend WithEvents e_efectivo As System.Windows.Forms.Button
    Friend WithEvents pag_inventario As System.Windows.Forms.TabControl
    Friend WithEvents pagina_inventario As System.Windows.Forms.TabPage
    Friend WithEvents m_inventario As System.Windows.Forms.Button
    Friend WithEvents e_inventario As System.Windows.Forms.Button
    Friend WithEvents transpasar As System.Windows.Forms.Button
    Friend WithEvents departamentos As System.Windows.Forms.Button
    Friend WithEvents almacenes As System.Windows.Forms.Button
    Friend WithEvents ajustar As System.Windows.Forms.Button
    Friend WithEvents a_inventario As System.Windows.Forms.Button
    Friend WithEvents inventario As System.Windows.Forms.DataGridView
    Friend WithEvents r_ajustes_inv As System.Windows.Forms.TabPage
    Friend WithEvents r_inv_bajo1 As System.Windows.Forms.TabPage
    Friend WithEvents paginas_configuracion As System.Windows.Forms.TabControl
    Friend WithEvents general As System.Windows.Forms.TabPage
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents loscajeros As System.Windows.Forms.TabPage
    Friend WithEvents labase As System.Windows.Forms.TabPage
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents PAGE_ventas As System.Windows.Forms.TabControl
    Friend WithEvents ventas_historico As System.Windows.Forms.TabPage
    Friend WithEvents ventas_cliente As System.Windows.Forms.TabPage
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents page_clientes As System.Windows.Forms.TabControl
    Friend WithEvents clie_catalogo As System.Windows.Forms.TabPage
    Friend WithEvents mov_clientes As System.Windows.Forms.TabPage
    Friend WithEvents ventas_departamento As System.Windows.Forms.TabPage
    Friend WithEvents ventas_producto As System.Windows.Forms.TabPage
    Friend WithEvents ven_ticket As System.Windows.Forms.TabPage
    Friend WithEvents ven_periodo As System.Windows.Forms.TabPage
    Friend WithEvents ven_cajero As System.Windows.Forms.TabPage
    Friend WithEvents datos_generales As System.Windows.Forms.Button
    Friend WithEvents responsable As System.Windows.Forms.TextBox
    Friend WithEvents telefono As System.Windows.Forms.TextBox
    Friend WithEvents domicilio As System.Windows.Forms.TextBox
    Friend WithEvents NEGOCIO As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents cajeroc As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Button35 As System.Windows.Forms.Button
    Friend WithEvents Button34 As System.Windows.Forms.Button
    Friend WithEvents cajeroGrid As System.Windows.Forms.DataGridView
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents otros As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents hventas As System.Windows.Forms.DataGridView
    Friend WithEvents INV_BAJO As System.Windows.Forms.DataGridView
    Friend WithEvents estadisticas As System.Windows.Forms.TabPage
    Friend WithEvents VCLIENTE As System.Windows.Forms.DataGridView
    Friend WithEvents vdepa As System.Windows.Forms.DataGridView
    Friend WithEvents vproductog As System.Windows.Forms.DataGridView
    Friend WithEvents tventa As System.Windows.Forms.DataGridView
    Friend WithEvents vperiodo As System.Windows.Forms.DataGridView
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents cli_modificar As System.Windows.Forms.Button
    Friend WithEvents cli_eliminar As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents cli_agregar As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents FB As System.Windows.Forms.DateTimePicker
    Friend WithEvents FA As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents fcliente2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents fcliente1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents CLIENTES_VENTAS As System.Windows.Forms.ComboBox
    Friend WithEvents Button41 As System.Windows.Forms.Button
    Friend WithEvents vcajero As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents fdepa2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents fdepa1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents departamentos_ventas As System.Windows.Forms.ComboBox
    Friend WithEvents Button39 As System.Windows.Forms.Button
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents fproducto2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents fproducto1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents vproducto As System.Windows.Forms.ComboBox
    Friend WithEvents Button44 As System.Windows.Forms.Button
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents vticket As System.Windows.Forms.TextBox
    Friend WithEvents BtnBuscarNumero As System.Windows.Forms.Button
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents fperiodo2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents fperiodo1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents BtnBuscarFechas As System.Windows.Forms.Button
    Friend WithEvents graf_periodo As System.Windows.Forms.Button
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents fcajero2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents fcajero1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents vcajeros As System.Windows.Forms.ComboBox
    Friend WithEvents Button50 As System.Windows.Forms.Button
    Friend WithEvents nombrecajero As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents lasrecargas As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents cajero As System.Windows.Forms.TextBox
    Friend WithEvents pass As System.Windows.Forms.TextBox
    Friend WithEvents cliente As System.Windows.Forms.TextBox
    Friend WithEvents Button55 As System.Windows.Forms.Button
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Button56 As System.Windows.Forms.Button
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents inv_cantidad As System.Windows.Forms.Label
    Friend WithEvents valor_inv As System.Windows.Forms.Label
    Friend WithEvents Gridcaja As System.Windows.Forms.DataGridView
    Friend WithEvents impuesto As System.Windows.Forms.Button
    Friend WithEvents cliGrid As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents autorizacion As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents rfc As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents ven_efectivo As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents ffin_efectivo As System.Windows.Forms.DateTimePicker
    Friend WithEvents finicio_efectivo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Button57 As System.Windows.Forms.Button
    Friend WithEvents GridEfectivo As System.Windows.Forms.DataGridView
    Friend WithEvents inv_bajo_total As System.Windows.Forms.Label
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents logo As System.Windows.Forms.TextBox
    Friend WithEvents Button37 As System.Windows.Forms.Button
    Friend WithEvents flogo As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents ffin1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents finicio1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents clie_mov As System.Windows.Forms.ComboBox
    Friend WithEvents Button38 As System.Windows.Forms.Button
    Friend WithEvents movGrid As System.Windows.Forms.DataGridView
    Friend WithEvents tcreditos As System.Windows.Forms.Label
    Friend WithEvents tabonos As System.Windows.Forms.Label
    Friend WithEvents mov_periodo As System.Windows.Forms.TabPage
    Friend WithEvents Gridmovc As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents tcreditos1 As System.Windows.Forms.Label
    Friend WithEvents tabonos1 As System.Windows.Forms.Label
    Friend WithEvents ffin2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents finicio2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Button42 As System.Windows.Forms.Button
    Friend WithEvents Guarda_privilegios As System.Windows.Forms.Button
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Ticket4 As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Ticket7 As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents espacios As System.Windows.Forms.NumericUpDown
    Friend WithEvents Ticket5 As System.Windows.Forms.TextBox
    Friend WithEvents Ticket6 As System.Windows.Forms.TextBox
    Friend WithEvents Ticket3 As System.Windows.Forms.TextBox
    Friend WithEvents Ticket2 As System.Windows.Forms.TextBox
    Friend WithEvents Ticket1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents fuentes As System.Windows.Forms.ComboBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents imp_instaladas As System.Windows.Forms.ComboBox
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button51 As System.Windows.Forms.Button
    Friend WithEvents TmrParpadeo As System.Windows.Forms.Timer
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents precargada As System.Windows.Forms.CheckBox
    Friend WithEvents suficiente As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents inv_importar As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ancho As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label2bascula As System.Windows.Forms.Label
    Friend WithEvents puertos As System.Windows.Forms.ComboBox
    Friend WithEvents bproducto As System.Windows.Forms.TextBox
    Friend WithEvents por_clave As System.Windows.Forms.RadioButton
    Friend WithEvents por_nombre As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents bcliente As System.Windows.Forms.TextBox
    Friend WithEvents TCLIENTES As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents utotalH As System.Windows.Forms.Label
    Friend WithEvents vtotalH As System.Windows.Forms.Label
    Friend WithEvents UTcliente As System.Windows.Forms.Label
    Friend WithEvents VTcliente As System.Windows.Forms.Label
    Friend WithEvents UDTOTAL As System.Windows.Forms.Label
    Friend WithEvents VDTOTAL As System.Windows.Forms.Label
    Friend WithEvents UPTOTAL As System.Windows.Forms.Label
    Friend WithEvents vPTOTAL As System.Windows.Forms.Label
    Friend WithEvents uttotal As System.Windows.Forms.Label
    Friend WithEvents vttotal As System.Windows.Forms.Label
    Friend WithEvents upptotal As System.Windows.Forms.Label
    Friend WithEvents vpptotal As System.Windows.Forms.Label
    Friend WithEvents uctotal As System.Windows.Forms.Label
    Friend WithEvents vctotal As System.Windows.Forms.Label
    Friend WithEvents satotal As System.Windows.Forms.Label
    Friend WithEvents entotal As System.Windows.Forms.Label
    Friend WithEvents leyenda As System.Windows.Forms.RichTextBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents inv_mas_vendidos As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents inv_mas_productivos As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents inv_menos_vendidos As System.Windows.Forms.DataGridView
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents mas_vendidos As System.Windows.Forms.Button
    Friend WithEvents fecha2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents fecha1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents fecha222 As System.Windows.Forms.DateTimePicker
    Friend WithEvents fecha111 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents FECHA22 As System.Windows.Forms.DateTimePicker
    Friend WithEvents FECHA11 As System.Windows.Forms.DateTimePicker
    Friend WithEvents facil As System.Windows.Forms.Button
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents permisos As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents cinventario As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents cinv_bajo As System.Windows.Forms.CheckBox
    Friend WithEvents minventario As System.Windows.Forms.CheckBox
    Friend WithEvents cajustes As System.Windows.Forms.CheckBox
    Friend WithEvents ctranspasos As System.Windows.Forms.CheckBox
    Friend WithEvents cdepartamentos As System.Windows.Forms.CheckBox
    Friend WithEvents cimpuestos As System.Windows.Forms.CheckBox
    Friend WithEvents cinveliminar As System.Windows.Forms.CheckBox
    Friend WithEvents cinvmodificar As System.Windows.Forms.CheckBox
    Friend WithEvents cinvagregar As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage13 As System.Windows.Forms.TabPage
    Friend WithEvents cventas As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents cvenperiodo As System.Windows.Forms.CheckBox
    Friend WithEvents cventicket As System.Windows.Forms.CheckBox
    Friend WithEvents modulo_ventas As System.Windows.Forms.CheckBox
    Friend WithEvents centsalid As System.Windows.Forms.CheckBox
    Friend WithEvents cvencajero As System.Windows.Forms.CheckBox
    Friend WithEvents cvenproducto As System.Windows.Forms.CheckBox
    Friend WithEvents cvendepartamento As System.Windows.Forms.CheckBox
    Friend WithEvents cvencliente As System.Windows.Forms.CheckBox
    Friend WithEvents cvenhistorico As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage14 As System.Windows.Forms.TabPage
    Friend WithEvents cclientes As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents catalogo_clientes As System.Windows.Forms.CheckBox
    Friend WithEvents cmovperiodo As System.Windows.Forms.CheckBox
    Friend WithEvents cmovcliente As System.Windows.Forms.CheckBox
    Friend WithEvents cclieeliminar As System.Windows.Forms.CheckBox
    Friend WithEvents ccliemodificar As System.Windows.Forms.CheckBox
    Friend WithEvents ccliagregar As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage15 As System.Windows.Forms.TabPage
    Friend WithEvents cconfiguracion As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents crecargas As System.Windows.Forms.CheckBox
    Friend WithEvents cotros As System.Windows.Forms.CheckBox
    Friend WithEvents cbase As System.Windows.Forms.CheckBox
    Friend WithEvents ccajeros As System.Windows.Forms.CheckBox
    Friend WithEvents cticket As System.Windows.Forms.CheckBox
    Friend WithEvents cgenerales As System.Windows.Forms.CheckBox
    Friend WithEvents modulo_configuracion As System.Windows.Forms.CheckBox
    Friend WithEvents inv_ajustes As System.Windows.Forms.DataGridView
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents b_producto As System.Windows.Forms.Button
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents ticket_activo As System.Windows.Forms.Label
    Friend WithEvents labelact As System.Windows.Forms.Label
    Friend WithEvents HORA As System.Windows.Forms.Label
    Friend WithEvents GroupBox23 As System.Windows.Forms.GroupBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents cancelar_ticket As System.Windows.Forms.Button
    Friend WithEvents Button52 As System.Windows.Forms.Button
    Friend WithEvents Button40 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents corte As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents fondo_caja, abrir_cajon, cli_facturar As System.Windows.Forms.Button
    Friend WithEvents devoluciones As System.Windows.Forms.TabPage
    Friend WithEvents DEVOLUCION As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox24 As System.Windows.Forms.GroupBox
    Friend WithEvents MDEVOLUCION As System.Windows.Forms.Label
    Friend WithEvents FDEV1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents FDEV As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents devo As System.Windows.Forms.Button
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox25 As System.Windows.Forms.GroupBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents PictureBox32 As System.Windows.Forms.PictureBox
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents PictureBox31 As System.Windows.Forms.PictureBox
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents PictureBox30 As System.Windows.Forms.PictureBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents PictureBox29 As System.Windows.Forms.PictureBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents PictureBox28 As System.Windows.Forms.PictureBox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents PictureBox18 As System.Windows.Forms.PictureBox
    Friend WithEvents encabezado As System.Windows.Forms.Label
    Friend WithEvents encabezado2 As System.Windows.Forms.Label
    Friend WithEvents encabezado3 As System.Windows.Forms.Label
    Friend WithEvents desglosar As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox19 As System.Windows.Forms.PictureBox
    Friend WithEvents cantidad As System.Windows.Forms.Label
    Friend WithEvents imp_logo As System.Windows.Forms.CheckBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents max_descripcion As System.Windows.Forms.NumericUpDown
    Friend WithEvents truncar As System.Windows.Forms.CheckBox
    Friend WithEvents tfuente As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents moneda As System.Windows.Forms.TextBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents tipo_cambio As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents total_venta As System.Windows.Forms.Label
    Friend WithEvents subtot_caja As System.Windows.Forms.Label
    Friend WithEvents cliente_caja As System.Windows.Forms.Label
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents ShapeContainer3 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents Button32 As System.Windows.Forms.Button
    Friend WithEvents Button33 As System.Windows.Forms.Button
    Friend WithEvents Button43 As System.Windows.Forms.Button
    Friend WithEvents Button45 As System.Windows.Forms.Button
    Friend WithEvents Button47 As System.Windows.Forms.Button
    Friend WithEvents Button49 As System.Windows.Forms.Button
    Friend WithEvents Button53 As System.Windows.Forms.Button
    Friend WithEvents Button54 As System.Windows.Forms.Button
    Friend WithEvents Button58 As System.Windows.Forms.Button
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents rutad As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Button59 As System.Windows.Forms.Button
    Friend WithEvents ok As System.Windows.Forms.Button
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox20 As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents rutab As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents descuento1 As System.Windows.Forms.Button
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents decimales As System.Windows.Forms.NumericUpDown
    Friend WithEvents cestadisticas As System.Windows.Forms.CheckBox
    Friend WithEvents cdevoluciones As System.Windows.Forms.CheckBox
    Friend WithEvents ccaja As System.Windows.Forms.GroupBox
    Friend WithEvents descuent As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents ccorte As System.Windows.Forms.CheckBox
    Friend WithEvents cabonos As System.Windows.Forms.CheckBox
    Friend WithEvents cprecios As System.Windows.Forms.CheckBox
    Friend WithEvents csalidas As System.Windows.Forms.CheckBox
    Friend WithEvents centradas As System.Windows.Forms.CheckBox
    Friend WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents cargar_base As System.Windows.Forms.CheckBox
    Friend WithEvents momento As System.Windows.Forms.PictureBox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents PictureBox22 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox23 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox24 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox25 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox26 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox27 As System.Windows.Forms.PictureBox
    Friend WithEvents publiciad As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox33 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox34 As System.Windows.Forms.PictureBox
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents lblMensaje As System.Windows.Forms.Label
    Friend WithEvents PictureBox35 As System.Windows.Forms.PictureBox
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents encabezados As System.Windows.Forms.CheckBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox26 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox21 As System.Windows.Forms.PictureBox
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents cajon As System.Windows.Forms.CheckBox
    Friend WithEvents barras1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer4 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape5 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ciudad As System.Windows.Forms.ComboBox
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Button31 As System.Windows.Forms.Button
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents PictureBox36 As System.Windows.Forms.PictureBox
    Friend WithEvents Bascula As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox37 As System.Windows.Forms.PictureBox
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents iniciales As System.Windows.Forms.TextBox
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Button36 As System.Windows.Forms.Button
    Friend WithEvents bascula_precio As System.Windows.Forms.RadioButton
    Friend WithEvents bascula_peso As System.Windows.Forms.RadioButton
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    'Controles que usan Principal*.vb y ningún diseñador declaraba
    Friend WithEvents txtNro As System.Windows.Forms.Label
    Friend WithEvents btnEmitidas As System.Windows.Forms.Button
    Friend WithEvents btnRecibidas As System.Windows.Forms.Button
    Friend WithEvents btnNuevo As System.Windows.Forms.Button
    Friend WithEvents btnTablas As System.Windows.Forms.Button
    Friend WithEvents btnImprimir As System.Windows.Forms.Button
    Friend WithEvents btnDelivery As System.Windows.Forms.Button
    Friend WithEvents btnQuitarProducto As System.Windows.Forms.Button
    Friend WithEvents btnActualizarRegistro As System.Windows.Forms.Button
    Friend WithEvents btnModificarDatos As System.Windows.Forms.Button
    Friend WithEvents btnAplicarAjusteInventario As System.Windows.Forms.Button
    Friend WithEvents btnBuscarDiferenciaFecha As System.Windows.Forms.Button
    Friend WithEvents btnDevolucionesCliente As System.Windows.Forms.Button
    Friend WithEvents btnImprimirComprasClientes As System.Windows.Forms.Button
    Friend WithEvents btnListaPrecioVentaImprimir As System.Windows.Forms.Button
    Friend WithEvents btnImprimirRequisicion As System.Windows.Forms.Button
    Friend WithEvents menuInventario As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents BuscarProductoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportesPendientesMas As System.Windows.Forms.Button
    Friend WithEvents dgProductos As System.Windows.Forms.DataGridView
    Friend WithEvents dtgProductosFaltantes As System.Windows.Forms.DataGridView
    Friend WithEvents dtgRegistro As System.Windows.Forms.DataGridView
    Friend WithEvents dtgReporteRequisicion As System.Windows.Forms.DataGridView
    Friend WithEvents txtDescripcion As System.Windows.Forms.TextBox
    Friend WithEvents txtExistenciaFisica As System.Windows.Forms.TextBox
    Friend WithEvents txtCantidad As System.Windows.Forms.TextBox
    Friend WithEvents txtCodigoProducto As System.Windows.Forms.TextBox
    Friend WithEvents txtActualizar1 As System.Windows.Forms.TextBox
    Friend WithEvents txtActualizar2 As System.Windows.Forms.TextBox
    Friend WithEvents txtActualizar3 As System.Windows.Forms.TextBox
    Friend WithEvents txtActualizar4 As System.Windows.Forms.TextBox
    Friend WithEvents txtActualizar5 As System.Windows.Forms.TextBox
    Friend WithEvents txtActualizar6 As System.Windows.Forms.TextBox
    Friend WithEvents txtModificar1 As System.Windows.Forms.TextBox
    Friend WithEvents txtModificar2 As System.Windows.Forms.TextBox
    Friend WithEvents txtModificar3 As System.Windows.Forms.TextBox
    Friend WithEvents txtModificar4 As System.Windows.Forms.TextBox
    Friend WithEvents txtFechaInicio As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtFechaFin As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtFechaRequision As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtFechaRequisionFin As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblCantidadDiferencia As System.Windows.Forms.Label
    Friend WithEvents lblDiferencia As System.Windows.Forms.Label
    Friend WithEvents lblObservaciones As System.Windows.Forms.Label
    Friend WithEvents lblExistenciaFisicaVerificado As System.Windows.Forms.Label
    Friend WithEvents lblDiferenciaGeneral2 As System.Windows.Forms.Label
    Friend WithEvents lblTipoNotaVenta As System.Windows.Forms.Label
    Friend WithEvents pnlPendientes As System.Windows.Forms.Panel
    Friend WithEvents pnlUbicacion As System.Windows.Forms.Panel
    Friend WithEvents pnlEnvios As System.Windows.Forms.Panel
    Friend WithEvents btnBuscaLibVenta As System.Windows.Forms.Button
    Friend WithEvents btnBuscaBalance As System.Windows.Forms.Button
    Friend WithEvents btnCargaLogo As System.Windows.Forms.Button
    Friend WithEvents btnGuardaDatos As System.Windows.Forms.Button
    Friend WithEvents btnImprimePrueba1 As System.Windows.Forms.Button
    Friend WithEvents btnBuscarTicket1 As System.Windows.Forms.Button
    Friend WithEvents CmdConsultaxCedulaBuscarTcomodin As System.Windows.Forms.Button
    Friend WithEvents BtnEliminarRegistro As System.Windows.Forms.Button
    Friend WithEvents BtnAbrirSecundario As System.Windows.Forms.Button
    Friend WithEvents BtnAbrirAuxiliar As System.Windows.Forms.Button
    Friend WithEvents LblAviso1 As System.Windows.Forms.Label
    Friend WithEvents LblAviso2 As System.Windows.Forms.Label
    Friend WithEvents CmbSeleccion As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxOcultaPestana As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox21 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox25 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox28 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox30 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox18 As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Numero1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numero1_aqui As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel29 As System.Windows.Forms.Panel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox73 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox74 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox75 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox76 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox79 As System.Windows.Forms.TextBox
End Class
