''' <summary>
''' Tests SellForm and its SellSelectedTopDialog against a fresh database that holds product 7 and
''' one available order, 501, with encrypted top-up details and a 12.5 sell price. SellFirstRow
''' makes the grid's first row current, and FormDriver runs the given action on the dialog that Sell
''' Selected Top Up opens. The tests cover a sale, a sale after sorting and a cancel.
''' </summary>
Public Class SellTests

    Public Sub New()
        TestDatabase.Reset()
        ProductDB.InsertProduct(New ProductInfo With {.PKProductID = 7, .ProductType = "Prepaid 10", .ProductDescription = "Ten", .RecommendedPrice = 10D})
        OrderDB.InsertOrder(New OrderInfo With {.PKOrderID = 501, .FKProductID = 7, .Status = "Available", .OrderDateTime = Now,
            .TopUpNumber = Helper.EncryptData("123456789012"), .TopUpPassword = Helper.EncryptData("4321"), .BalanceLeft = 90D, .SellPrice = 12.5D, .FKuserID = 1})
    End Sub

    ''' <summary>Opens SellSelectedTopDialog through SellForm's button on the grid's first row.</summary>
    Private Sub SellFirstRow(ByVal frm As SellForm, ByVal action As Action(Of SellSelectedTopDialog))
        ' Row 0 is the first row as the grid shows it, which after SortGrid need not be the first
        ' row of the data table.
        frm.dgSelling.CurrentRowIndex = 0
        Using driver As New FormDriver(Sub(dlg) action(CType(dlg, SellSelectedTopDialog)))
            frm.btnSellSelectedTopUp.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub SellMarksTheOrderSold()
        Dim frm As New SellForm
        frm.Show()
        ' Order 501 is the only available order, so the total is its 12.5 sell price shown to two
        ' decimals.
        Assert.Equal("12.50", frm.txtSellingPriceTotal.Text)
        Dim shownNumber As String = Nothing
        SellFirstRow(frm, Sub(d)
                              shownNumber = d.txtTopUpNumber.Text
                              d.btnSell.PerformClick()
                          End Sub)
        ' The dialog shows the top-up number decrypted.
        Assert.Equal("123456789012", shownNumber)
        Assert.Equal("Sold", OrderDB.GetOrderDetails(501).Status)
        ' The sold order leaves the grid, and the total drops to zero.
        Assert.Equal("0.00", frm.txtSellingPriceTotal.Text)
        Assert.Equal(0, CType(frm.dgSelling.DataSource, DataSet).Tables(0).Rows.Count)
        ' The pickers take afternoon times.
        frm.dtpToDate.Value = New Date(2026, 12, 2, 21, 0, 0)
        ' The text keeps the hour as 21, not 9.
        Assert.Equal("12/02/2026 21:00:00", frm.dtpToDate.Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub SortedGridSellsTheOrderSelected()
        OrderDB.InsertOrder(New OrderInfo With {.PKOrderID = 502, .FKProductID = 7, .Status = "Available", .OrderDateTime = Now,
            .TopUpNumber = Helper.EncryptData("999"), .TopUpPassword = Helper.EncryptData("1"), .BalanceLeft = 80D, .SellPrice = 12.5D, .FKuserID = 1})
        Dim frm As New SellForm
        frm.Show()
        ' Sorted by descending ID, order 502 is shown first, so the sale must go to 502 and leave
        ' 501 available.
        FormDriver.SortGrid(frm.dgSelling, "PKOrderID DESC")
        SellFirstRow(frm, Sub(d) d.btnSell.PerformClick())
        Assert.Equal("Sold", OrderDB.GetOrderDetails(502).Status)
        Assert.Equal("Available", OrderDB.GetOrderDetails(501).Status)
        frm.Close()
    End Sub

    <Fact>
    Public Sub CancelLeavesTheOrderAvailable()
        Dim frm As New SellForm
        frm.Show()
        SellFirstRow(frm, Sub(d) d.btnCancel.PerformClick())
        Assert.Equal("Available", OrderDB.GetOrderDetails(501).Status)
        ' Cancel changes neither the order nor the total.
        Assert.Equal("12.50", frm.txtSellingPriceTotal.Text)
        frm.Close()
    End Sub

End Class
