''' <summary>
''' Tests OrderDB, ProductDB, OrderReportDB and OrderReportForm on a reset database seeded with one
''' product and three orders of it, all by user 1. Order 1 was sold two days ago at 10.50, order 2
''' is available from yesterday at 12, and order 3 is available from two months ago at 11. Ids reads
''' one id column of a result and sorts it, so the assertions don't depend on row order. Status
''' codes and date ranges, selling through ModifyOrder, the report rows with their user name, and
''' the form's total and report dialog are checked.
''' </summary>
Public Class OrderDataTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test reseeds and its dates share one
    ''' clock reading with the seed.
    ''' </summary>
    Private ReadOnly Today As Date = Date.Now

    Public Sub New()
        TestDatabase.Reset()
        ProductDB.InsertProduct(New ProductInfo With {.PKProductID = 1, .ProductType = "e-Point 10", .ProductDescription = "Ten", .RecommendedPrice = 10})
        AddOrder(1, "Sold", Today.AddDays(-2), 10.5D)
        AddOrder(2, "Available", Today.AddDays(-1), 12D)
        AddOrder(3, "Available", Today.AddMonths(-2), 11D)
    End Sub

    Private Shared Sub AddOrder(ByVal id As Long, ByVal status As String, ByVal orderTime As Date, ByVal price As Decimal)
        OrderDB.InsertOrder(New OrderInfo With {.PKOrderID = id, .FKProductID = 1, .Status = status, .OrderDateTime = orderTime,
            .TopUpNumber = Helper.EncryptData("1234"), .TopUpPassword = Helper.EncryptData("pw"), .BalanceLeft = 90, .SellPrice = price, .FKuserID = 1})
    End Sub

    Private Shared Function Ids(ByVal ds As DataSet, Optional ByVal column As String = "PKOrderID") As Long()
        Return ds.Tables(0).Rows.Cast(Of DataRow)().Select(Function(r) CLng(r(column))).OrderBy(Function(id) id).ToArray()
    End Function

    <Fact>
    Public Sub OrdersFollowStatusAndDates()
        ' A month back to tomorrow covers orders 1 and 2, which are two days and one day old, but
        ' not order 3, which is two months old.
        Dim from As Date = Today.AddMonths(-1), till As Date = Today.AddDays(1)
        Assert.Equal({1L, 2L}, Ids(OrderDB.GetAllOrdersWithProductDetails(0, from, till)))
        ' Code 0 gives both statuses, code 1 only Sold and code 2 only Available; widening the
        ' start to a year back brings in order 3.
        Assert.Equal({1L}, Ids(OrderDB.GetAllOrdersWithProductDetails(1, from, till)))
        Assert.Equal({2L}, Ids(OrderDB.GetAllOrdersWithProductDetails(2, from, till)))
        Assert.Equal({2L, 3L}, Ids(OrderDB.GetAllOrdersWithProductDetails(2, Today.AddYears(-1), till)))
        Dim product As ProductInfo = ProductDB.GetProductDetails(1)
        Assert.Equal("e-Point 10", product.ProductType)
        Assert.Equal("Ten", product.ProductDescription)
    End Sub

    <Fact>
    Public Sub SellingMarksTheOrderSold()
        OrderDB.ModifyOrder(New OrderInfo With {.PKOrderID = 2, .FKProductID = 1, .SellDateTime = Today})
        Assert.Equal("Sold", OrderDB.GetOrderDetails(2).Status)
        ' A product that differs from the stored one changes nothing.
        OrderDB.ModifyOrder(New OrderInfo With {.PKOrderID = 3, .FKProductID = 9, .SellDateTime = Today})
        Assert.Equal("Available", OrderDB.GetOrderDetails(3).Status)
    End Sub

    <Fact>
    Public Sub OrderReportListsTheOrdersWithTheirUser()
        Dim report As OrderReportDataSet = OrderReportDB.GetOrderReport(2, Today.AddYears(-1), Today.AddDays(1))
        Assert.Equal("OrderFormData", report.Tables(0).TableName)
        ' Report code 2 over the last year gives the Available orders 2 and 3, read from an
        ' OrderID column rather than PKOrderID.
        Assert.Equal({2L, 3L}, Ids(report, "OrderID"))
        Assert.All(report.Tables(0).Rows.Cast(Of DataRow)(), Sub(r) Assert.Equal("admin", r("UserName")))
        ' The bounds keep their time of day, as in the grid.
        Assert.Equal({2L}, Ids(OrderReportDB.GetOrderReport(0, Today.AddDays(-2).AddMinutes(1), Today.AddDays(-1).AddMinutes(1)), "OrderID"))
    End Sub

    <Fact>
    Public Sub OrderReportFormTotalsItsGridAndPrintsIt()
        Using form As New OrderReportForm
            form.Show()
            Application.DoEvents()
            ' 10.50 + 12.00 = 22.50, orders 1 and 2, so the form's first range leaves out the
            ' two-month-old order 3; choosing Sold leaves only 10.50.
            Assert.Equal("22.50", form.txtSellingPriceTotal.Text)
            form.rbnSold.Checked = True
            Assert.Equal("10.50", form.txtSellingPriceTotal.Text)
            form.btnReport.PerformClick()
            ' The dialog is found among the open forms, and with Sold chosen it lists only order
            ' 1.
            Using report As OrderReportDialog = Application.OpenForms.OfType(Of OrderReportDialog)().Single()
                Assert.Equal(1, report.crvOrderReport.Rows.Count)
                Assert.Equal("admin", report.crvOrderReport.Rows(0).Cells("UserName").Value)
            End Using
            ' The pickers take afternoon times.
            form.dtpFromDate.Value = New Date(2026, 12, 1, 15, 30, 0)
            form.dtpToDate.Value = New Date(2026, 12, 2, 21, 0, 0)
            ' The text uses month/day, a two-digit year and 24-hour time, so the afternoon hour
            ' shows as 15.
            Assert.Equal("12/01/26 15:30:00", form.dtpFromDate.Text)
            Assert.Equal("12/02/26 21:00:00", form.dtpToDate.Text)
        End Using
    End Sub

End Class
