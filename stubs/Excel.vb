' Stand-in for Microsoft.Office.Interop.Excel (the Excel program driven through COM), with what
' inv_importa and clie_importar use: list a workbook's sheets, and read a sheet's rows as the Jet
' "Excel 8.0" OleDb provider gave them (first row = column names, empty cell = DBNull). The file is
' read by the ExcelDataReader package (.xls and .xlsx); it is read whole on Open and left closed.
Imports System.IO
Imports ExcelDataReader

Namespace Microsoft.Office.Interop.Excel

    Public Class Application
        Public ReadOnly Property Workbooks As New Workbooks

        Public Sub Quit()
            ' Nothing runs that needs ending: each workbook was read and closed on Open.
        End Sub
    End Class

    Public Class Workbooks
        Public Function Open(Filename As String) As Workbook
            Return New Workbook(Filename)
        End Function
    End Class

    Public Class Workbook
        Public ReadOnly Property Worksheets As New List(Of Worksheet)

        Friend Sub New(fileName As String)
            Using stream = File.OpenRead(fileName), reader = ExcelReaderFactory.CreateReader(stream)
                Do
                    Worksheets.Add(New Worksheet(reader))
                Loop While reader.NextResult()
            End Using
        End Sub

        Public Sub Close()
        End Sub

        ''' <summary>The rows of sheet sheetName of the workbook fileName, as OleDb read "SELECT * FROM [sheetName$]".</summary>
        Public Shared Function ReadSheet(fileName As String, sheetName As String) As DataTable
            Dim sheet = New Workbook(fileName).Worksheets.Find(Function(w) w.Name = sheetName)
            If sheet Is Nothing Then Throw New ArgumentException("'" & sheetName & "$' is not a sheet of " & fileName)
            Return sheet.Rows
        End Function
    End Class

    Public Class Worksheet
        Public ReadOnly Property Name As String
        Friend ReadOnly Rows As New DataTable

        Friend Sub New(reader As IExcelDataReader)
            Name = reader.Name
            Rows.TableName = Name
            Dim lines As New List(Of Object())
            While reader.Read()
                Dim values(reader.FieldCount - 1) As Object
                For i = 0 To values.Length - 1
                    values(i) = If(reader.GetValue(i), DBNull.Value)
                Next
                lines.Add(values)
            End While
            ' Trailing blank rows are not part of the sheet's data.
            While lines.Count > 1 AndAlso lines(lines.Count - 1).All(Function(v) v Is DBNull.Value)
                lines.RemoveAt(lines.Count - 1)
            End While
            If lines.Count = 0 Then Return
            For c = 0 To lines(0).Length - 1
                Dim i = c
                Dim title = Convert.ToString(lines(0)(i)).Trim()
                If title = "" OrElse Rows.Columns.Contains(title) Then title = "F" & (i + 1)
                ' A column whose cells all hold one type gets that type, as Jet typed them.
                Dim types = lines.Skip(1).Select(Function(l) l(i)).Where(Function(v) v IsNot DBNull.Value).Select(Function(v) v.GetType()).Distinct().ToList()
                Rows.Columns.Add(title, If(types.Count = 1, types(0), GetType(Object)))
            Next
            For Each line In lines.Skip(1)
                Rows.Rows.Add(line)
            Next
        End Sub
    End Class

End Namespace
