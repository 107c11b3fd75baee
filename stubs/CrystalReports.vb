' Stand-in for Crystal Reports for Visual Studio (CrystalDecisions.Shared, .CrystalReports.Engine and
' .Windows.Forms), a report renderer that can't be had here. It renders no .rpt template: the viewer
' shows, as plain text, the report's file, the parameter values it was given and the rows handed to
' SetDataSource, so a user sees what would be printed.
Imports System.Text

Namespace CrystalDecisions.Shared

    Public Class ParameterDiscreteValue
        Public Property Value As Object
    End Class

    Public Class ParameterField
        Public Property ParameterFieldName As String
        Public ReadOnly Property CurrentValues As New List(Of ParameterDiscreteValue)
    End Class

    Public Class ParameterFields
        Inherits List(Of ParameterField)
    End Class

End Namespace

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Friend ReadOnly Property FileName As String
        Friend ReadOnly Property Data As Object

        ''' <summary>
        ''' Only keeps the path: no file is opened or checked here, so a missing or wrong report
        ''' raises nothing, whereas Crystal's Load opens the .rpt and throws when it cannot.
        ''' </summary>
        Public Sub Load(filename As String)
            _FileName = filename
        End Sub

        Public Sub SetDataSource(dataSource As Object)
            _Data = dataSource
        End Sub
    End Class

End Namespace

Namespace CrystalDecisions.Windows.Forms

    Public Enum ToolPanelViewType
        None = 0
    End Enum

    Public Class CrystalReportViewer
        Inherits UserControl

        Private ReadOnly _text As New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both,
            .WordWrap = False, .Dock = DockStyle.Fill, .Font = New Font(FontFamily.GenericMonospace, 9)}
        Private _source As Object
        Private _fields As CrystalDecisions.Shared.ParameterFields

        Public Property ActiveViewIndex As Integer
        Public Property ToolPanelView As ToolPanelViewType
        ''' <summary>
        ''' These three toggles, like ActiveViewIndex and ToolPanelView, only store what they are
        ''' given; this viewer has no toolbar to show or hide, unlike Crystal's viewer.
        ''' </summary>
        Public Property ShowRefreshButton As Boolean = True
        Public Property ShowCloseButton As Boolean = True
        Public Property ShowGroupTreeButton As Boolean = True

        Public Sub New()
            Controls.Add(_text)
        End Sub

        Public Property ReportSource As Object
            Get
                Return _source
            End Get
            Set(value As Object)
                _source = value
                ShowReport()
            End Set
        End Property

        Public Property ParameterFieldInfo As CrystalDecisions.Shared.ParameterFields
            Get
                Return _fields
            End Get
            Set(value As CrystalDecisions.Shared.ParameterFields)
                _fields = value
                ShowReport()
            End Set
        End Property

        Private Sub ShowReport()
            Dim sb As New StringBuilder()
            Dim report = TryCast(_source, CrystalDecisions.CrystalReports.Engine.ReportDocument)
            If report IsNot Nothing Then
                sb.AppendLine("Informe: " & If(report.FileName, report.GetType().Name))
            ElseIf _source IsNot Nothing Then
                sb.AppendLine("Informe: " & _source.ToString())
            End If
            If _fields IsNot Nothing Then
                sb.AppendLine().AppendLine("Parámetros:")
                For Each f In _fields
                    Dim values = f.CurrentValues.Select(Function(v) Convert.ToString(v.Value))
                    sb.AppendLine("  " & f.ParameterFieldName & " = " & String.Join(", ", values))
                Next
            End If
            Dim data = If(report IsNot Nothing, report.Data, Nothing)
            Dim tables As IEnumerable(Of DataTable) = Nothing
            If TypeOf data Is DataSet Then tables = DirectCast(data, DataSet).Tables.Cast(Of DataTable)()
            If TypeOf data Is DataTable Then tables = {DirectCast(data, DataTable)}
            For Each t In If(tables, {})
                sb.AppendLine().AppendLine("Datos" & If(t.TableName = "", "", " (" & t.TableName & ")") & ":")
                sb.AppendLine(String.Join(vbTab, t.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName)))
                For Each r As DataRow In t.Rows
                    sb.AppendLine(String.Join(vbTab, r.ItemArray.Select(Function(v) Convert.ToString(v))))
                Next
            Next
            _text.Text = sb.ToString()
        End Sub
    End Class

End Namespace
