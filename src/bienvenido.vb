Imports System.Drawing.Printing
Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class bienvenido
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These fields are declared WithEvents, so Handles clauses in the other part of this class
    ''' attach to whatever object the field holds. Assigning a new object to a field detaches the
    ''' handlers from the old control and wires them to the new one.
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
    ''' <summary>
    ''' Reading a NumericUpDown's Value gives a Decimal. Setting it outside its Minimum/Maximum
    ''' range throws ArgumentOutOfRangeException instead of clamping, so loaded settings need to
    ''' stay within the configured range.
    ''' </summary>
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
    ''' <summary>
    ''' PowerPacks line shapes are not Controls. They draw only inside a ShapeContainer, so each
    ''' LineShape must keep its container as parent or it will not appear.
    ''' </summary>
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
    ''' This nested TabControl sits inside the cajeros step and has its own TabPages, separate from
    ''' the outer fichas pages. Code that selects or counts wizard steps should use fichas, not this
    ''' control.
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
    Friend WithEvents dolares As System.Windows.Forms.CheckBox
    Friend WithEvents credito As System.Windows.Forms.CheckBox
    Friend WithEvents vales As System.Windows.Forms.CheckBox
    Friend WithEvents tarjeta As System.Windows.Forms.CheckBox
    Friend WithEvents efectivo As System.Windows.Forms.CheckBox
    Friend WithEvents prapido As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    ''' <summary>
    ''' These two buttons move between the outer tab pages. The step order is whatever order the
    ''' pages hold in fichas.TabPages.
    ''' </summary>
    Friend WithEvents siguiente As System.Windows.Forms.Button
    Friend WithEvents atras As System.Windows.Forms.Button
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents logo As System.Windows.Forms.TextBox
    Friend WithEvents Button37 As System.Windows.Forms.Button
    Friend WithEvents P8 As System.Windows.Forms.PictureBox
    Friend WithEvents P9 As System.Windows.Forms.PictureBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents fuentes As System.Windows.Forms.ComboBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents imp_instaladas As System.Windows.Forms.ComboBox
    Friend WithEvents todos As System.Windows.Forms.Label
    Friend WithEvents cajero As System.Windows.Forms.Label

    ''' <summary>
    ''' Every control field below is Nothing until InitializeComponent has run, so any setup code
    ''' that touches the wizard pages must come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Form still releases its window handle and child
        ' controls even if disposing the component container throws.
        Try
            ' This field stays Nothing when no non-control components were added, so it is checked
            ' first. When disposing is False, the call comes from the finalizer, and other managed
            ' objects must not be touched then.
            If disposing AndAlso components IsNot Nothing Then
                ' The container holds only components registered with it. Controls such as the
                ' text boxes, grids and picture boxes are not in it; they are disposed through the
                ' form's Controls tree by MyBase.Dispose.
                components.Dispose()
            End If
        Finally
            ' This must run last and on every path, because the base class tears down the handle
            ' and the child controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
