' Stand-in for Crystal Reports (not the vendor's code): reports keep their data, parameters and subreports; nothing is laid out.
Imports System.Collections
Imports System.ComponentModel
Imports System.Text

Namespace CrystalDecisions.CrystalReports.Engine

    ''' <summary>A report: keeps the data source, parameter values and subreports it is given and renders them as plain text.</summary>
    Public Class ReportDocument
        Inherits Component

        Private ReadOnly _Tables As New List(Of DataTable)
        Private ReadOnly _Params As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly _Subs As New Subreports()
        Private ReadOnly _RepDef As New ReportDefinition()
        Private ReadOnly _DataDef As New DataDefinition()
        Friend _Name As String

        Public Sub SetDataSource(ByVal dataSource As Object)
            _Tables.Clear()
            If TypeOf dataSource Is DataSet Then
                For Each t As DataTable In CType(dataSource, DataSet).Tables
                    _Tables.Add(t)
                Next
            ElseIf TypeOf dataSource Is DataTable Then
                _Tables.Add(CType(dataSource, DataTable))
            ElseIf TypeOf dataSource Is DataView Then
                Dim dv As DataView = CType(dataSource, DataView)
                _Tables.Add(dv.ToTable(dv.Table.TableName))
            ElseIf TypeOf dataSource Is IEnumerable Then
                Dim t As New DataTable()
                ' A list of objects: one column per public property (a list of plain values: one column "Value").
                For Each item As Object In CType(dataSource, IEnumerable)
                    If item Is Nothing OrElse TypeOf item Is String OrElse TypeDescriptor.GetProperties(item).Count = 0 Then
                        If t.Columns.Count = 0 Then t.Columns.Add("Value")
                        t.Rows.Add(If(item, DBNull.Value))
                        Continue For
                    End If
                    Dim props = TypeDescriptor.GetProperties(item)
                    If t.Columns.Count = 0 Then
                        For Each p As PropertyDescriptor In props
                            t.Columns.Add(p.Name)
                        Next
                    End If
                    Dim r = t.NewRow()
                    For Each p As PropertyDescriptor In props
                        If t.Columns.Contains(p.Name) Then r(p.Name) = If(p.GetValue(item), DBNull.Value)
                    Next
                    t.Rows.Add(r)
                Next
                _Tables.Add(t)
            End If
        End Sub

        ''' <summary>Unloads the report: the stand-in holds no engine or temporary files, so nothing is released.</summary>
        Public Sub Close()
        End Sub

        Public Sub SetParameterValue(ByVal name As String, ByVal val As Object)
            _Params(name) = val
        End Sub

        Public ReadOnly Property Subreports() As Subreports
            Get
                Return _Subs
            End Get
        End Property

        Public ReadOnly Property ReportDefinition() As ReportDefinition
            Get
                Return _RepDef
            End Get
        End Property

        Public ReadOnly Property DataDefinition() As DataDefinition
            Get
                Return _DataDef
            End Get
        End Property

        ''' <summary>The report as text: parameters ("Name = value"), then each table's rows, then each subreport.</summary>
        Friend Function ToText() As String
            Dim sb As New StringBuilder()
            WriteText(sb, If(_Name, If(TypeOf Me Is ReportClass, CType(Me, ReportClass).ResourceName, Me.GetType().Name)))
            Return sb.ToString()
        End Function

        Private Sub WriteText(ByVal sb As StringBuilder, ByVal title As String)
            sb.AppendLine("===== " & title & " =====")
            For Each kv In _Params
                sb.AppendLine(kv.Key & " = " & Convert.ToString(kv.Value))
            Next
            For Each t In _Tables
                sb.AppendLine("--- " & t.TableName & " (" & t.DefaultView.Count & ")")
                Dim n As Integer = 0
                For Each rv As DataRowView In t.DefaultView
                    n += 1
                    sb.AppendLine("[" & n & "]")
                    For Each c As DataColumn In t.Columns
                        Dim v = rv(c.ColumnName)
                        If Not IsDBNull(v) AndAlso Convert.ToString(v) <> "" Then sb.AppendLine("  " & c.ColumnName & " = " & Convert.ToString(v))
                    Next
                Next
            Next
            For Each s In _Subs._Items
                sb.AppendLine()
                s.Value.WriteText(sb, s.Key)
            Next
        End Sub
    End Class

    Public Class ReportClass
        Inherits ReportDocument

        Public Sub New()
        End Sub

        Public Overridable Property ResourceName() As String = ""
        Public Overridable Property NewGenerator() As Boolean
        Public Overridable Property FullResourceName() As String = ""
    End Class

    ''' <summary>Subreports by name ("X.rpt"); a name is created on first use.</summary>
    Public Class Subreports
        Friend ReadOnly _Items As New Dictionary(Of String, ReportDocument)(StringComparer.OrdinalIgnoreCase)

        Default Public ReadOnly Property Item(ByVal name As String) As ReportDocument
            Get
                If Not _Items.ContainsKey(name) Then _Items(name) = New ReportDocument() With {._Name = name}
                Return _Items(name)
            End Get
        End Property
    End Class

    Public Class Section
    End Class

    Public Class Sections
        Private ReadOnly _Items As New List(Of Section)

        Default Public ReadOnly Property Item(ByVal index As Integer) As Section
            Get
                While _Items.Count <= index
                    _Items.Add(New Section())
                End While
                Return _Items(index)
            End Get
        End Property
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property Sections() As New Sections()
    End Class

    Public Class DataDefinition
        Public ReadOnly Property ParameterFields() As New ParameterFieldDefinitions()
    End Class

    Public Class ParameterFieldDefinitions
        Private ReadOnly _Items As New List(Of CrystalDecisions.Shared.IParameterField)

        Default Public ReadOnly Property Item(ByVal index As Integer) As CrystalDecisions.Shared.IParameterField
            Get
                While _Items.Count <= index
                    _Items.Add(New Field())
                End While
                Return _Items(index)
            End Get
        End Property

        Private Class Field
            Implements CrystalDecisions.Shared.IParameterField
        End Class
    End Class

End Namespace

Namespace CrystalDecisions.[Shared]
    Public Interface IParameterField
    End Interface

    Public Class ExportOptions
    End Class

    Public Class RequestContext
    End Class
End Namespace

Namespace CrystalDecisions.ReportSource
    Public Interface ICachedReport
        Property IsCacheable() As Boolean
        Property ShareDBLogonInfo() As Boolean
        Property CacheTimeOut() As TimeSpan
        Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String
    End Interface

    Public Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromHours(48)
    End Class
End Namespace
