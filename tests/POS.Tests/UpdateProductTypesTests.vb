Imports System.IO
''' <summary>
''' Each test starts from an empty local database, and the Update button of UpdateProductTypeDialog
''' brings the central product list into it.
''' </summary>
Public Class UpdateProductTypesTests

    Public Sub New()
        TestDatabase.Reset()
    End Sub

    ''' <summary>Clicks Update on a new dialog and returns the number of products its grid lists.</summary>
    Private Function ClickUpdate() As Integer
        Using dialog As New UpdateProductTypeDialog
            dialog.Show()
            Application.DoEvents()
            dialog.btnUpdate.PerformClick()
            ' The count goes through the grid's binding manager, so it is the number of rows the
            ' grid lists.
            Return dialog.dgProducts.BindingContext(dialog.dgProducts.DataSource, dialog.dgProducts.DataMember).Count
        End Using
    End Function

    <Fact>
    Public Sub UpdateTakesTheCentralListThenItsChanges()
        Using New CentralService()
            ' A fresh CentralService lists four products, and all four are saved locally.
            Assert.Equal(4, ClickUpdate())
        End Using
        Assert.Equal(4, ProductDB.GetAllProducts().Tables(0).Rows.Count)
        Assert.Equal(10D, ProductDB.GetProductDetails(1).RecommendedPrice)

        ' The service drops product 4 and changes product 1's price and description.
        Dim changed As String = Path.GetTempFileName()
        Dim data As New DataSet
        data.ReadXml(CentralService.SeedData)
        data.Tables("Product").Rows(3).Delete()
        data.Tables("Product").Rows(0)("RecommendedPrice") = "12.00"
        data.Tables("Product").Rows(0)("ProductDescription") = "Changed"
        ' WriteXml leaves out the deleted row, so the second service offers three products.
        data.WriteXml(changed)
        Using New CentralService(changed)
            ' Update brings the dropped product and the changed values into the local table, not
            ' only new rows.
            Assert.Equal(3, ClickUpdate())
        End Using
        Dim products As DataTable = ProductDB.GetAllProducts().Tables(0)
        Assert.Equal(3, products.Rows.Count)
        Assert.Empty(products.Select("PKProductID=4"))
        Assert.Equal(12D, ProductDB.GetProductDetails(1).RecommendedPrice)
        Assert.Equal("Changed", ProductDB.GetProductDetails(1).ProductDescription)
    End Sub

    <Fact>
    Public Sub UpdateThatCannotBeSavedShowsNoneOfIt()
        ProductDB.InsertProduct(New ProductInfo With {.PKProductID = 1, .ProductType = "e-Point 10", .ProductDescription = "Ten", .RecommendedPrice = 10})
        Using service As New CentralService(), dialog As New UpdateProductTypeDialog, driver As New FormDriver()
            dialog.Show()
            Application.DoEvents()
            ' Another till sets a price after the dialog has read the products.
            ProductDB.ModifyProduct(New ProductInfo With {.PKProductID = 1, .ProductType = "e-Point 10", .ProductDescription = "Ten", .SellingPrice = 12D})
            dialog.btnUpdate.PerformClick()
            Assert.Single(driver.Messages)
            Assert.Equal(1, dialog.dgProducts.BindingContext(dialog.dgProducts.DataSource, dialog.dgProducts.DataMember).Count)
        End Using
        Assert.Single(ProductDB.GetAllProducts().Tables(0).Rows)
    End Sub

    <Fact>
    Public Sub UpdateWithTheServiceDownSaysSo()
        Using driver As New FormDriver()
            ' No CentralService is running here, so Update reports a failed connection in the
            ' message caption and saves no products.
            ClickUpdate()
            Assert.Equal(New String() {"Could not Connect to Server"}, driver.Captions.ToArray())
        End Using
        Assert.Empty(ProductDB.GetAllProducts().Tables(0).Rows)
    End Sub

End Class
