Public Class SellSelectedTopDialog

    Private mOrder As OrderInfo

    ''' <summary>
    ''' Shows the order with its top-up number and password decrypted.
    ''' </summary>
    Public Sub New(ByVal order As OrderInfo)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        mOrder = order
        txtProductType.Text = order.ProductType
        txtDescription.Text = order.ProductDescription
        txtTopUpNumber.Text = Helper.DecryptData(order.TopUpNumber)
        txtTopUpPassword.Text = Helper.DecryptData(order.TopUpPassword)
        txtSellingPrice.Text = Format(order.SellPrice, "###,###,##0.00")
    End Sub

    Private Sub btnSell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSell.Click
        mOrder.Status = "Sold"
        mOrder.SellDateTime = Now
        OrderDB.ModifyOrder(mOrder)
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
