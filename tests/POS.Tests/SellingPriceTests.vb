''' <summary>
''' Tests SellingPriceForm and SellingPriceDialog on a fresh database that holds product 7, with a
''' recommended price of 10 and no selling price. The tests save a price through the form, open the
''' form with no products, and try prices that are not numbers.
''' </summary>
Public Class SellingPriceTests

    Public Sub New()
        TestDatabase.Reset()
        ProductDB.InsertProduct(New ProductInfo With {.PKProductID = 7, .ProductType = "Prepaid 10", .ProductDescription = "Ten", .RecommendedPrice = 10D})
    End Sub

    <Fact>
    Public Sub UpdateSellingPriceSavesThePrice()
        ProductDB.InsertProduct(New ProductInfo With {.PKProductID = 8, .ProductType = "Prepaid 20", .ProductDescription = "Twenty", .RecommendedPrice = 20D})
        Dim frm As New SellingPriceForm
        frm.Show()
        ' Sorted by type, the grid lists product 8 first.
        FormDriver.SortGrid(frm.dgSellingPrice, "ProductType DESC")
        frm.dgSellingPrice.CurrentRowIndex = 0
        Using driver As New FormDriver(Sub(dlg)
                                           Dim d = CType(dlg, SellingPriceDialog)
                                           d.txtSellingPrice.Text = "12.50"
                                           d.btnSave.PerformClick()
                                       End Sub)
            frm.btnUpdateSellingPrice.PerformClick()
        End Using
        frm.Close()
        ' Only the product in the current row gets the 12.50 price, and product 7 keeps 0.
        Assert.Equal(12.5D, ProductDB.GetProductDetails(8).SellingPrice)
        Assert.Equal(0D, ProductDB.GetProductDetails(7).SellingPrice)
    End Sub

    <Fact>
    Public Sub OpensWithNoProducts()
        ' Resetting again drops the constructor's product 7, so the grid has no rows when Update
        ' Selling Price is clicked, and the form must stay open.
        TestDatabase.Reset()
        Using frm As New SellingPriceForm
            ' The grid takes the focus as the form opens.
            frm.Show()
            Application.DoEvents()
            frm.btnUpdateSellingPrice.PerformClick()
            Assert.True(frm.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub PriceThatIsNotANumberIsRefused()
        For Each price As String In {"abc", ""}
            ' A new dialog is made for each value because the previous one is closed at the end of
            ' each pass.
            Dim d As New SellingPriceDialog(ProductDB.GetProductDetails(7))
            d.Show()
            d.txtSellingPrice.Text = price
            Using driver As New FormDriver()
                d.btnSave.PerformClick()
                Assert.Single(driver.Messages)
            End Using
            Assert.True(d.Visible)
            d.Close()
            ' A refused value shows one message, keeps the dialog open and saves nothing.
            Assert.Equal(0D, ProductDB.GetProductDetails(7).SellingPrice)
        Next
    End Sub

End Class
