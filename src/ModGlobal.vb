''' <summary>
''' Values of the session that the main window and its dialogs share.
''' Usuario: the id of the logged-in user / company that the SQL of the till filters by, the number (codigo)
''' of the cashier that Login lets in (inv_buscar's Principal.id_empresa is this value).
''' Formato: the number format put after the currency symbol in grids and totals.
''' </summary>
Public Module ModGlobal
    Public Usuario As String = ""
    Public Formato As String = "#,##0.00"
    ''' <summary>Stored value meaning "not set" (logo path, company name of re_impresion).</summary>
    Public Const bandera As String = ""
    ''' <summary>The type a sale note has when it is a credit note.</summary>
    Public Const NotaCredito As String = "NOTA DE CREDITO"
End Module

''' <summary>Printing settings that Principal_Load reads and fills.</summary>
Public Module clave
    ''' <summary>The labels' font: the one chosen in the wizard (re_impresion.fuente) once Principal_Load reads it.</summary>
    Public mifuente As String = "Microsoft Sans Serif"
    Public DigitoDescimal As String = "C2"
    Public DesgloseNumeros As String = "10"
End Module

''' <summary>Date format of the registry queries of Principal.ConsultaCedula.vb.</summary>
Public Module Archivos
    Public fecha_dmy As String = "dd/MM/yyyy"
End Module
