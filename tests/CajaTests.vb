Imports System.Reflection
Imports PelbeTia

''' <summary>
''' The till's dialogs, run through their forms on rows laid out here. Message boxes are answered
''' with their first button (OK / Sí) and their texts kept in mensajes.
''' </summary>
Public Class CajaTests
    Implements IDisposable

    Private ReadOnly mensajes As New List(Of String)
    Private WithEvents reloj As New Windows.Forms.Timer With {.Interval = 50, .Enabled = True}
    Private ReadOnly hoy As String = Date.Today.ToString("yyyy-MM-dd")

    Public Sub New()
        Globales.caja_id = 1
        Globales.usuario = "ANA"
        Vaciar("config_caja")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        reloj.Dispose()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        Dim formas = Global.PelbeTia.My.MyProject.Forms
        formas.General = Nothing : formas.titulos = Nothing : formas.inventario = Nothing
        formas.registro_produccion = Nothing : formas.frmTicketAbono = Nothing : formas.caja = Nothing
        formas.caja_fuerte_entradas = Nothing : formas.TimbradoLote = Nothing
    End Sub

    Private Sub reloj_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles reloj.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Dim campo = Function(n As String) f.GetType().GetField(n, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
                mensajes.Add(CStr(campo("msgbox_text")))
                DirectCast(campo("buttons"), Button())(0).PerformClick()
            End If
        Next
    End Sub

    ''' <summary>A sale of 3 × 25.00 (stocked article A1) and 1 × 12.50 (miscellaneous) on till 1.</summary>
    Private Sub UnaVenta()
        Vaciar("VENTAS_DETALLE", "TICKET_CONCEPTOS", "ARTICULOS", "TABLA_MONEDAS")
        Ejecutar("INSERT INTO ARTICULOS VALUES ('A1','CAFE','BEBIDAS',10,'SI',50)")
        Ejecutar("INSERT INTO VENTAS_DETALLE (VEN_ID,CAJA,ART_ID,ART_DESCRIPCION,VEN_PRECIOPRODUCTO,VEN_CANTIDADPRODUCTO,total) VALUES (7,1,'A1','CAFE',25,3,75),(7,1,'VARI1','BOLSA',12.5,1,12.5)")
    End Sub

    Private Function Cobro() As cobrar
        Dim formas = Global.PelbeTia.My.MyProject.Forms
        formas.General.Show()
        Dim f As New cobrar
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub Cobrar_en_efectivo_guarda_el_ticket_y_da_el_cambio()
        UnaVenta()
        Dim f = Cobro()
        f.efectivo.Focus() : f.efectivo.Checked = True
        f.pago.Text = "100"
        Assert.Equal("$12.50", f.cambio.Text)
        f.OK.PerformClick()
        Assert.Equal(2L, Valor("SELECT COUNT(*) FROM TICKET_CONCEPTOS WHERE TICKET_FOLIO=1 AND TICKET_TIPO='EFECTIVO' AND TICKET_PAGO=100 AND TICKET_CAMBIO=12.5 AND TICKET_VENDEDOR='ANA'"))
        Assert.Equal(0L, Valor("SELECT COUNT(*) FROM VENTAS_DETALLE"))
        Assert.Equal(47D, CDec(Valor("SELECT ART_EXISTENCIA FROM ARTICULOS WHERE ART_ID='A1'")))
    End Sub

    <Fact>
    Public Sub Cobrar_menos_que_el_total_no_deja_cobrar()
        UnaVenta()
        Dim f = Cobro()
        f.efectivo.Focus() : f.efectivo.Checked = True
        f.pago.Text = "80"
        Assert.False(f.OK.Enabled)
        Assert.False(f.ok2.Enabled)
        Assert.Equal("", f.cambio.Text)
    End Sub
End Class
