' The typed report class that lafactura's designer creates (Imprime_factura.rpt's class), as a report
' under the Crystal Reports stand-in in stubs/CrystalReports.vb.
Public Class Imprime_factura
    Inherits CrystalDecisions.CrystalReports.Engine.ReportDocument
End Class
