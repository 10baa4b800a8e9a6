' Plain stand-in for Crystal Reports, which can't be had here. It keeps what the program hands a
' report (its text objects, parameters, subreports and data source) and renders it as plain
' text: PrintToPrinter writes that text to a new file in the folder printouts in the working
' folder, and CrystalReportViewer shows it.
Imports System.ComponentModel
Imports System.Text

Namespace Global.CrystalDecisions.Shared
    Public Class ExportOptions
    End Class

    Public Class RequestContext
    End Class
End Namespace

Namespace Global.CrystalDecisions.ReportSource
    Public Interface ICachedReport
        Property IsCacheable As Boolean
        Property ShareDBLogonInfo As Boolean
        Property CacheTimeOut As TimeSpan
        Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String
    End Interface

    Public Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromHours(1)
    End Class
End Namespace

Namespace Global.CrystalDecisions.CrystalReports.Engine
    Public Class TextObject
        Public Property Text As String
    End Class

    Public Class Section
    End Class

    ''' <summary>The report's named objects; with no layout to read, each is made when first asked for.</summary>
    Public Class ReportObjects
        Friend ReadOnly Objects As New Dictionary(Of String, TextObject)

        Default Public ReadOnly Property Item(ByVal name As String) As TextObject
            Get
                If Not Objects.ContainsKey(name) Then Objects(name) = New TextObject
                Return Objects(name)
            End Get
        End Property
    End Class

    Public Class Sections
        Private ReadOnly list As New Dictionary(Of Integer, Section)

        Default Public ReadOnly Property Item(ByVal index As Integer) As Section
            Get
                If Not list.ContainsKey(index) Then list(index) = New Section
                Return list(index)
            End Get
        End Property
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property ReportObjects As New ReportObjects
        Public ReadOnly Property Sections As New Sections
    End Class

    Public Class ReportDocument
        Inherits Component

        Private dataSource As Object
        Private ReadOnly parameters As New Dictionary(Of String, Object)
        Private ReadOnly subreports As New Dictionary(Of String, ReportDocument)
        Public ReadOnly Property ReportDefinition As New ReportDefinition
        Public Overridable Property ResourceName As String

        Public Sub SetDataSource(ByVal source As Object)
            dataSource = source
        End Sub

        Public Sub SetParameterValue(ByVal name As String, ByVal value As Object)
            parameters(name) = value
        End Sub

        ''' <summary>
        ''' The user and password are ignored here, whereas the real ReportDocument applies them to
        ''' the report's database connections.
        ''' </summary>
        Public Sub SetDatabaseLogon(ByVal user As String, ByVal password As String)
        End Sub

        ''' <summary>
        ''' This stub's method is empty, while the real one checks the report's tables against the
        ''' database.
        ''' </summary>
        Public Sub VerifyDatabase()
        End Sub

        ''' <summary>
        ''' This stub's Refresh is empty, while the real one refreshes the report's data.
        ''' </summary>
        Public Sub Refresh()
        End Sub

        Public Function OpenSubreport(ByVal name As String) As ReportDocument
            If Not subreports.ContainsKey(name) Then subreports(name) = New ReportDocument With {.ResourceName = name}
            Return subreports(name)
        End Function

        ''' <summary>
        ''' The copies, collation and page-range arguments are all ignored, whereas the real method
        ''' sends the report to the printer using them.
        ''' </summary>
        Public Sub PrintToPrinter(ByVal copies As Integer, ByVal collated As Boolean, ByVal startPage As Integer, ByVal endPage As Integer)
            IO.Directory.CreateDirectory("printouts")
            Dim n As Integer = 0
            Dim file As String
            Do
                n += 1
                file = IO.Path.Combine("printouts", IO.Path.GetFileNameWithoutExtension(ResourceName) & "_" & Now.ToString("yyyyMMdd_HHmmss") & "_" & n & ".txt")
            Loop While IO.File.Exists(file)
            IO.File.WriteAllText(file, ToText())
        End Sub

        Public Function ToText() As String
            Dim text As New StringBuilder
            text.AppendLine("Report: " & ResourceName)
            For Each o In ReportDefinition.ReportObjects.Objects
                text.AppendLine(o.Key & ": " & o.Value.Text)
            Next
            For Each p In parameters
                text.AppendLine("Parameter " & p.Key & ": " & Convert.ToString(p.Value))
            Next
            Dim tables As New List(Of DataTable)
            If TypeOf dataSource Is DataSet Then
                tables.AddRange(CType(dataSource, DataSet).Tables.Cast(Of DataTable))
            ElseIf TypeOf dataSource Is DataTable Then
                tables.Add(CType(dataSource, DataTable))
            End If
            For Each table As DataTable In tables
                text.AppendLine("Table " & table.TableName)
                text.AppendLine(String.Join(" | ", table.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)))
                For Each row As DataRow In table.Rows
                    text.AppendLine(String.Join(" | ", row.ItemArray.Select(Function(v) Convert.ToString(v))))
                Next
            Next
            For Each s In subreports.Values
                text.AppendLine("Subreport " & s.ToText())
            Next
            Return text.ToString
        End Function
    End Class

    Public Class ReportClass
        Inherits ReportDocument

        Public Overridable Property NewGenerator As Boolean
        Public Overridable Property FullResourceName As String
    End Class
End Namespace

Namespace Global.CrystalDecisions.Windows.Forms
    Public Class CrystalReportViewer
        Inherits Global.System.Windows.Forms.TextBox

        Private source As Object
        Public Property ActiveViewIndex As Integer
        Public Property DisplayGroupTree As Boolean
        Public Property SelectionFormula As String
        Public Property ViewTimeSelectionFormula As String

        Public Sub New()
            Me.Multiline = True
            Me.ReadOnly = True
            Me.ScrollBars = Global.System.Windows.Forms.ScrollBars.Both
        End Sub

        Public Property ReportSource As Object
            Get
                Return source
            End Get
            Set(ByVal value As Object)
                source = value
                ' Any value other than a ReportDocument throws here, while the real viewer also
                ' accepts a report file path.
                Text = CType(value, CrystalDecisions.CrystalReports.Engine.ReportDocument).ToText()
            End Set
        End Property
    End Class
End Namespace
