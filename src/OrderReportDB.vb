''' <summary>
''' Builds the typed order report. It calls OrderDB.GetAllOrdersWithProducts with the same status
''' code (0 all, 1 Sold, else Available) and an inclusive date range. Then it copies seven columns
''' of each joined row into a new OrderFormDataRow, renaming PKOrderID to OrderID. UserName comes
''' from BranchUser, and ProductType and ProductDescription come from Product.
''' </summary>
Public Class OrderReportDB

#Region "Methods"


    Public Shared Function GetOrderReport(ByVal status As Integer, ByVal beginDate As Date, ByVal endDate As Date) As OrderReportDataSet

        Dim dsAllOrderReport As DataSet = OrderDB.GetAllOrdersWithProducts(status, beginDate, endDate)

        Dim orderReportDS As New OrderReportDataSet
        Dim row As DataRow

        For Each row In dsAllOrderReport.Tables(0).Rows
            Dim orderReportRow As OrderReportDataSet.OrderFormDataRow = orderReportDS.Tables(0).NewRow()

            orderReportRow("OrderID") = row("PKOrderID")
            orderReportRow("Status") = row("Status")
            orderReportRow("OrderDateTime") = row("OrderDateTime")
            orderReportRow("UserName") = row("UserName")
            orderReportRow("ProductType") = row("ProductType")
            orderReportRow("ProductDescription") = row("ProductDescription")
            orderReportRow("BalanceLeft") = row("BalanceLeft")

            orderReportDS.Tables(0).Rows.Add(orderReportRow)
        Next

        Return orderReportDS

    End Function


#End Region

End Class
