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
        ' The grid is read-only, so its list takes no new rows: under Mono a grid whose list allows
        ' them edits a row that isn't there when it takes the focus with an empty list.
        CType(CType(BindingContext(ds, "FailedOrders"), CurrencyManager).List, DataView).AllowNew = False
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
