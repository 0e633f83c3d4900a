' Stand-in for the Crystal Reports runtime (CrystalDecisions.*), which can't be had here: only the
' members the program uses. No report layout is read or drawn; the viewer lists the rows of the
' data set given to SetDataSource in a read-only grid.
Imports System.ComponentModel

Namespace Global.CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits Component

        Friend DataSource As DataSet

        Public ReadOnly Property ReportDefinition As New ReportDefinition

        Public Sub SetDataSource(ByVal dataSet As DataSet)
            DataSource = dataSet
        End Sub

    End Class

    Public Class ReportClass
        Inherits ReportDocument

        Public Overridable Property ResourceName As String

    End Class

    Public Class ReportDefinition

        ''' <summary>
        ''' Report header, page header, details, report footer and page footer.
        ''' </summary>
        Public ReadOnly Sections As Section() = {New Section, New Section, New Section, New Section, New Section}

    End Class

    Public Class Section
    End Class

End Namespace

Namespace Global.CrystalDecisions.ReportSource

    Public Interface ICachedReport
        Property IsCacheable As Boolean
        Property ShareDBLogonInfo As Boolean
        Property CacheTimeOut As TimeSpan
        Function CreateReport() As CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(ByVal request As [Shared].RequestContext) As String
    End Interface

    Public Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromMinutes(10)
    End Class

End Namespace

Namespace Global.CrystalDecisions.Shared

    Public Class ExportOptions
    End Class

    Public Class RequestContext
    End Class

End Namespace

Namespace Global.CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits Global.System.Windows.Forms.DataGridView

        Private mReportSource As Object

        Public Sub New()
            [ReadOnly] = True
            AllowUserToAddRows = False
        End Sub

        Public Property ActiveViewIndex As Integer
        Public Property DisplayGroupTree As Boolean

        Public Property ReportSource As Object
            Get
                Return mReportSource
            End Get
            Set(ByVal value As Object)
                mReportSource = value
                Dim report As CrystalReports.Engine.ReportDocument = TryCast(value, CrystalReports.Engine.ReportDocument)
                If report IsNot Nothing AndAlso report.DataSource IsNot Nothing Then
                    DataSource = report.DataSource.Tables(0)
                End If
            End Set
        End Property

    End Class

End Namespace
