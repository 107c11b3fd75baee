''' <summary>
''' Dialogs that the main window (Principal*.vb) opens and whose own code the project does not hold:
''' plain forms with only the members the callers use.
''' </summary>
Public Class frmVentas
    Inherits Form
End Class

''' <summary>
''' Like the other bare dialogs here, it adds nothing to Form, so Show and ShowDialog display an
''' empty window with the inherited defaults.
''' </summary>
Public Class frmTablas
    Inherits Form
End Class

Public Class frmListadoFacturas
    Inherits Form
End Class

Public Class frmDeliveryFacturas
    Inherits Form
End Class

Public Class frmLibroRepLibroCV
    Inherits Form
End Class

Public Class frmRegistroFacturas
    Inherits Form
End Class

Public Class frmVentaNC
    Inherits Form
End Class

Public Class frmInventario
    Inherits Form
End Class

Public Class frmLibroVenEmi
    Inherits Form
End Class

Public Class frmLibroVenRec
    Inherits Form
End Class

Public Class frmCompras
    Inherits Form
End Class

Public Class frmRegistroOtrosGastos
    Inherits Form
End Class

Public Class frmInventarioMostrarProducto
    Inherits Form
End Class

Public Class frmReporteInventario
    Inherits Form
End Class

Public Class frmBuscarAjuste
    Inherits Form
End Class

Public Class frmVerNotaVentaDevolucionesRealizados
    Inherits Form
End Class

Public Class frmCompraClienteReporte
    Inherits Form
End Class

Public Class frmBuscarListaCliente
    Inherits Form
End Class

Public Class frmEliminarPendiente
    Inherits Form
End Class

Public Class frmBuscarProductoPendiente
    Inherits Form
End Class

Public Class frmAgregarPendiente
    Inherits Form
End Class

Public Class PantallaDeInformacion
    Inherits Form
End Class

Public Class FrmSecundario
    Inherits Form
End Class

Public Class FrmAuxiliar
    Inherits Form
End Class

Public Class FormConfiguracion
    Inherits Form
End Class

Public Class FormResponsables
    Inherits Form
End Class

Public Class FormPesos
    Inherits Form
End Class

Public Class frmCantidad
    Inherits Form
    ''' <summary>
    ''' Maximum is Decimal.MaxValue, so no price is clamped from above; the default Minimum of 0
    ''' still rejects negatives, and two decimal places are shown.
    ''' </summary>
    Friend WithEvents nudPrecio As New NumericUpDown With {.Maximum = Decimal.MaxValue, .DecimalPlaces = 2}
    ''' <summary>
    ''' The Top offsets of 0, 30 and 60 stack the three boxes so none hides another at the shared
    ''' default Left.
    ''' </summary>
    Friend WithEvents txtCodigoDeBarra As New TextBox With {.Top = 30}
    Friend WithEvents txtCantidad As New TextBox With {.Top = 60}

    Public Sub New()
        ' Only the controls added here are laid out on the form; without this they would exist but
        ' never appear.
        Controls.AddRange(New Control() {nudPrecio, txtCodigoDeBarra, txtCantidad})
    End Sub
End Class

Public Class frmAltaProducto
    Inherits Form
    Friend WithEvents txtCodigoDeBarra As New TextBox

    Public Sub New()
        ' Its single box sits at the default location, the form's top-left corner.
        Controls.Add(txtCodigoDeBarra)
    End Sub
End Class
