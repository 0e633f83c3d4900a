Public Class SellingPriceDialog

    Private mProduct As ProductInfo

    Public Sub New(ByVal product As ProductInfo)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        mProduct = product
        txtProductType.Text = product.ProductType
        txtDescription.Text = product.ProductDescription
        txtRecommendedPrice.Text = Format(product.RecommendedPrice, "###,###,##0.00")
        txtSellingPrice.Text = Format(product.SellingPrice, "###,###,##0.00")
    End Sub

    ''' <summary>
    ''' A price that is not a number shows a message and leaves the dialog open, nothing saved.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim price As Decimal
        If Not Decimal.TryParse(txtSellingPrice.Text, price) Then
            MsgBox("Please enter the selling price as a number")
            Exit Sub
        End If
        mProduct.SellingPrice = price
        ProductDB.ModifyProduct(mProduct)
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
