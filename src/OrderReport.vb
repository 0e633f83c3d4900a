''' <summary>
''' Typed wrapper around the order report layout. Rows come from the OrderReportDataSet that
''' OrderReportForm passes to SetDataSource.
''' </summary>
Public Class OrderReport
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "OrderReport.rpt"
        End Get
        Set(ByVal Value As String)
        End Set
    End Property

End Class
