' Plain stand-in for the Crystal Reports engine and viewer, which are not to be had here. It holds
' only the types and members that the program calls. A report keeps the DataTable it is given, and
' the viewer shows that table as a read-only grid, so a user sees what the report holds; there is
' no report layout, printing or export.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace Global.CrystalDecisions.CrystalReports.Engine
    Public Class ReportDocument
        Inherits Component

        Private Table As DataTable

        Public Sub SetDataSource(ByVal dataTable As DataTable)
            Table = dataTable
        End Sub

        ''' <summary>The table the report was given; Nothing before SetDataSource.</summary>
        Public ReadOnly Property DataSource() As DataTable
            Get
                Return Table
            End Get
        End Property
    End Class

    Public Class ReportClass
        Inherits ReportDocument

        Private ReadOnly Definition As New ReportDefinition

        Public Overridable Property ResourceName() As String
            Get
                Return ""
            End Get
            Set(ByVal value As String)
            End Set
        End Property

        Public ReadOnly Property ReportDefinition() As ReportDefinition
            Get
                Return Definition
            End Get
        End Property
    End Class

    ''' <summary>The report's five sections, as the program's report classes name them.</summary>
    Public Class ReportDefinition
        Public ReadOnly Sections() As Section = {New Section, New Section, New Section, New Section, New Section}
    End Class

    Public Class Section
    End Class
End Namespace

Namespace Global.CrystalDecisions.Shared
    Public Class ExportOptions
    End Class
End Namespace

Namespace Global.CrystalDecisions.ReportSource
    Public Class RequestContext
    End Class

    Public Interface ICachedReport
        Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Property IsCacheable() As Boolean
        Function GetCustomizedCacheKey(ByVal request As RequestContext) As String
        Property ShareDBLogonInfo() As Boolean
        Property CacheTimeOut() As TimeSpan
    End Interface

    Public Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromMinutes(5)
    End Class
End Namespace

Namespace Global.CrystalDecisions.Windows.Forms
    Public Class CrystalReportViewer
        Inherits UserControl

        Public ActiveViewIndex As Integer
        Public DisplayGroupTree As Boolean
        Public SelectionFormula As String
        Public ViewTimeSelectionFormula As String
        Public ShowGroupTreeButton As Boolean
        Private Source As Object
        Private ReadOnly Grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False}

        Public Sub New()
            Controls.Add(Grid)
        End Sub

        ''' <summary>The report to show; a ReportDocument shows the DataTable it was given.</summary>
        Public Property ReportSource() As Object
            Get
                Return Source
            End Get
            Set(ByVal value As Object)
                Source = value
                Dim report As CrystalDecisions.CrystalReports.Engine.ReportDocument = TryCast(value, CrystalDecisions.CrystalReports.Engine.ReportDocument)
                Grid.DataSource = If(report Is Nothing, Nothing, report.DataSource)
            End Set
        End Property
    End Class
End Namespace
