''' <summary>
''' Builds a typed failed-order report for one branch. It asks a new POS.POService.PosService
''' instance for all failed orders of BranchID. Then it copies six columns (BranchID, ProductType,
''' OrderDateTime, IPAddress, Reason, UserName) from each row of the first returned table into a new
''' FailedOrdersRow of FailedOrderDataSet. Rows keep the service's order, and an empty table gives
''' an empty dataset.
''' </summary>
Public Class FailedOrderReportDB

#Region "Methods"


    Public Shared Function GetFailedOrderReport(ByVal BranchID As Integer) As FailedOrderDataSet
        Dim objPosService As New POS.POService.PosService
        Dim dsAllOrderReport As DataSet = objPosService.GetAllFailedOrders(BranchID)
        Dim failedOrderDS As New FailedOrderDataSet
        Dim row As DataRow

        For Each row In dsAllOrderReport.Tables(0).Rows
            Dim failedOrderReportRow As FailedOrderDataSet.FailedOrdersRow = failedOrderDS.Tables(0).NewRow()
            failedOrderReportRow("BranchID") = row("BranchID")
            failedOrderReportRow("ProductType") = row("ProductType")
            failedOrderReportRow("OrderDateTime") = row("OrderDateTime")
            failedOrderReportRow("IPAddress") = row("IPAddress")
            failedOrderReportRow("Reason") = row("Reason")
            failedOrderReportRow("UserName") = row("UserName")
            failedOrderDS.Tables(0).Rows.Add(failedOrderReportRow)
        Next
        Return failedOrderDS

    End Function


#End Region

End Class
