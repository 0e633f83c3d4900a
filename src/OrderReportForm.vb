''' <summary>
''' Shows orders with their product details for a status code and a date range, and shows the sum of
''' grid column 6 as the selling price total. Every filter change, whether from the radio buttons,
''' either date picker or the Refresh button, goes through BindGrid, which reloads the data and
''' recomputes the total. The shared status field carries the radio choice into both the grid query
''' and the report query.
''' </summary>
Public Class OrderReportForm

    Private dsProduct As DataSet
    ''' <summary>
    ''' Holds 0 for all, 1 for sold or 2 for available, as set by the radio handlers.
    ''' </summary>
    Private status As Integer = 0

    Private Sub OrderReportForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting a picker's Value raises its ValueChanged event, which rebinds, so the grid can
        ' load more than once before the call below.
        dtpFromDate.Value = Now().AddMonths(-1)
        dtpToDate.Value = Now.AddDays(1)
        Me.BindGrid()

    End Sub

    Private Sub BindGrid()
        Dim i As Integer
        Dim SellingPriceTotal As Decimal


        ' Each call replaces dsProduct, and the grid binds to its table named "Table".
        dsProduct = OrderDB.GetAllOrdersWithProductDetails(status, dtpFromDate.Value, dtpToDate.Value)
        dgSelling.Enabled = False
        dgSelling.SetDataBinding(dsProduct, "Table")
        ' The grid is read-only, so its list takes no new rows: under Mono a grid whose list allows
        ' them edits a row that isn't there when it takes the focus with an empty list.
        CType(CType(BindingContext(dsProduct, "Table"), CurrencyManager).List, DataView).AllowNew = False
        'Total selling price
        dgSelling.Enabled = True
        If Not (dgSelling.DataSource Is Nothing) AndAlso Not (dgSelling.BindingContext Is Nothing) Then
            ' Sums column 6 over every bound row: rows of 10, 20 and 5.50 give 35.50, and no rows
            ' give 0.
            For i = 0 To dgSelling.BindingContext(dgSelling.DataSource, dgSelling.DataMember).Count - 1 Step 1
                SellingPriceTotal = SellingPriceTotal + dgSelling.Item(i, 6)
            Next
        End If
        ' For example, 1234.5 shows as "1,234.50".
        txtSellingPriceTotal.Text = Format(SellingPriceTotal, "#,##0.00")
    End Sub

    '*** Change the data grid view based on the select status ***
    Private Sub rbnSold_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbnSold.CheckedChanged

        status = 1
        Me.BindGrid()


    End Sub

    Private Sub rbnAvailable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbnAvailable.CheckedChanged

        status = 2
        Me.BindGrid()
    End Sub

    Private Sub rbnAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbnAll.CheckedChanged
        status = 0
        Me.BindGrid()

    End Sub

    ''' <summary>
    ''' Handles both pickers, so a change to either end of the range reloads the grid.
    ''' </summary>
    Private Sub dtpFromDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpFromDate.ValueChanged, dtpToDate.ValueChanged
        Me.BindGrid()

    End Sub

    Private Sub btnReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReport.Click

        ' Any exception goes only to ErrorLog.LogError, and the user sees no message.
        Try
            Dim objReportDialog As OrderReportDialog
            ' The report runs its own query with the same filter, so it reflects the database at
            ' click time rather than the grid.
            Dim objReport As New OrderReport

            '*** Define a report 
            objReport.SetDataSource(OrderReportDB.GetOrderReport(status, dtpFromDate.Value, dtpToDate.Value))

            '*** Define a dialog ***
            objReportDialog = New OrderReportDialog
            objReportDialog.crvOrderReport.ReportSource = objReport
            objReportDialog.WindowState = FormWindowState.Maximized
            ' The dialog opens non-modally as a sibling child in this form's MDI parent.
            objReportDialog.MdiParent = Me.MdiParent
            objReportDialog.Show()

        Catch objException As Exception

            '*** handle exception ***
            Call ErrorLog.LogError(objException)


        End Try

    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Me.BindGrid()

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub


End Class
