Imports System.Drawing.Printing

''' <summary>
''' A receipt: header lines (with an optional logo), sub-header lines, item lines, totals and footer
''' lines, printed in one column on the printer whose name ImprimeTicket is given.
''' </summary>
Public Class ticket
    Public HeaderImage As Image
    ''' <summary>
    ''' Header, sub-header, item, total and footer lines all go into this one list in call order, so
    ''' callers must add them in print order.
    ''' </summary>
    Private ReadOnly lineas As New List(Of String)
    Private Const Ancho As Integer = 40

    Public Sub AnadirLineaCabeza(ByVal linea As String)
        lineas.Add(linea)
    End Sub

    Public Sub AnadirLineaSubcabeza(ByVal linea As String)
        lineas.Add(linea)
    End Sub

    Public Sub AnadirElemento(ByVal cantidad As String, ByVal descripcion As String, ByVal importe As String)
        ' Quantity takes 6 columns, description Ancho-16 = 24 and amount 10, right-aligned, for 40
        ' in all. PadRight never cuts, so a 30-character description pushes the amount 6 columns
        ' past the edge.
        lineas.Add(cantidad.PadRight(6) & descripcion.PadRight(Ancho - 16) & importe.PadLeft(10))
    End Sub

    Public Sub AnadirTotal(ByVal nombre As String, ByVal importe As String)
        ' The name is right-aligned in 28 columns and the amount in 12, so total amounts end at
        ' column 40, the same right edge as item amounts.
        lineas.Add(nombre.PadLeft(Ancho - 12) & importe.PadLeft(12))
    End Sub

    Public Sub AnadeLineaAlPie(ByVal linea As String)
        lineas.Add(linea)
    End Sub

    Public Sub ImprimeTicket(ByVal impresora As String)
        Using pd As New PrintDocument()
            pd.PrinterSettings.PrinterName = impresora
            AddHandler pd.PrintPage, AddressOf Imprimir
            ' Imprimir never sets HasMorePages, so the handler runs once and everything is drawn
            ' on a single page.
            pd.Print()
        End Using
    End Sub

    Private Sub Imprimir(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Dim y As Single = 0
        If HeaderImage IsNot Nothing Then
            e.Graphics.DrawImage(HeaderImage, 0, 0)
            y = HeaderImage.Height
        End If
        Using fuente As New Font("Courier New", 8)
            For Each linea In lineas
                e.Graphics.DrawString(linea, fuente, Brushes.Black, 0, y)
                y += fuente.GetHeight(e.Graphics)
            Next
        End Using
    End Sub
End Class
