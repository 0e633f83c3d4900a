Partial Public Class FailedOrderReportForm

    ''' <summary>
    ''' Holds the data from the last load or refresh. Print reuses it, so the report always
    ''' matches what the grid shows.
    ''' </summary>
    Dim ds As DataSet

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub FailedOrderReportForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BindGrid()
    End Sub

    Private Sub BindGrid()

        ' The grid's DataMember and table style both map to a table named "FailedOrders", so
        ' the returned data set must contain that table name.
        ds = FailedOrderReportDB.GetFailedOrderReport(CInt(Helper.BranchID))

        dgFailedOrders.SetDataBinding(ds, "FailedOrders")
    End Sub

    Private Sub btnReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReport.Click
        Dim rptDoc As New FailedOrderReport
        ' No new query runs here, so the report shows the same rows as the grid.
        rptDoc.SetDataSource(ds)
        Dim ReportDialog As New FailedOrderReportDialog

        ReportDialog.crvFailedOrders.ReportSource = rptDoc

        ReportDialog.WindowState = FormWindowState.Maximized
        ' If this form has no MDI parent, the viewer opens as a top-level window.
        ReportDialog.MdiParent = Me.MdiParent
        ReportDialog.Show()
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        BindGrid()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
