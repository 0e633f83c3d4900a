' Lists products, shows the selected one's details, and takes the user through placing an order in
' PlaceOrderDialog and then selling it now, selling it with a printed receipt, or selling it
' later. The dialog's result is kept in mOrder, and a new order record is built from it and
' written through OrderDB. The button Enabled states set the order of steps: a successful order
' enables only the sell buttons, while selling or choosing another product brings back Place Order
' and Cancel. The sell handlers rely on order having been set by a successful order first.
Imports POS.POService

Public Class OrderForm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' The record that is inserted as "Available" and later updated to "Sold"; it is Nothing until
    ''' the first successful order.
    ''' </summary>
    Private order As OrderInfo
#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' Result of the last successful PlaceOrderDialog, which supplies the order ID, the date, the
    ''' top-up data and the balance.
    ''' </summary>
    Private mOrder As OrderInfoFromService

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

#End Region

    Private Sub btnPlaceOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlaceOrder.Click
        ' With no product selected there is nothing to order.
        If lvwProductType.SelectedItems.Count = 0 Then Exit Sub
        ' Stays disabled while the dialog is open, and is enabled again on failure, after a sell
        ' button, or when the selection changes.
        btnPlaceOrder.Enabled = False
        ' Column 3 is the zero-width PKProductID column.
        Dim pPODialog As New PlaceOrderDialog(CType(lvwProductType.SelectedItems(0).SubItems(3).Text, Long), lvwProductType.SelectedItems(0).Text)
        pPODialog.ShowDialog()
        If pPODialog.IsOrderSuccessful = True Then
            mOrder = pPODialog.objOrderInfo
            btnSellLater.Enabled = True
            btnSellNow.Enabled = True
            btnSellNowPrint.Enabled = True
            btnCancel.Enabled = False
            ' The text boxes show the results of Helper.DecryptData, while InsertOrder copies
            ' mOrder's top-up values as received.
            txtTopUpNumber.Text = Helper.DecryptData(mOrder.TopUpNumber)
            txtTopUpPassword.Text = Helper.DecryptData(mOrder.TopUpPassword)
            ' For example, 1234.5 is shown as "1,234.50".
            txtBalanceLeft.Text = Format(mOrder.AccountBalance, "###,###,##0.00")
            ' Each successful order gets a new OrderInfo, which InsertOrder fills before inserting
            ' it.
            order = New OrderInfo
            InsertOrder("Available")
        Else
            btnPlaceOrder.Enabled = True
            btnCancel.Enabled = True
        End If
    End Sub

    Private Sub SendToPrinter()

        ' The array has nine slots, 0 to 8, and slots 2 and 7 are left unset.
        Dim mReceipt(8) As String

        Try
            ' SellDateTime is set by BtnSellNow_Click just before this method is called.
            mReceipt(0) = "Printed Date    : " & order.SellDateTime
            mReceipt(1) = "By Staff        : " & mOrder.UserName
            mReceipt(3) = "Product         : " & txtProductType.Text
            mReceipt(4) = "Price           : " & txtSellingPrice.Text
            mReceipt(5) = "Top Up Number   : " & txtTopUpNumber.Text
            mReceipt(6) = "Top Up Password : " & txtTopUpPassword.Text
            mReceipt(8) = "Thank You."

            ' The receipt lines go to PrintArrayOfStrings through its constructor, and the object
            ' is not used afterwards.
            Dim objPrint As New PrintArrayOfStrings(mReceipt)
        Catch ex As Exception
            ' The exception is not rethrown, so the sale stays recorded even when printing fails.
            MessageBox.Show(ex.StackTrace)
        End Try
    End Sub

    Private Sub OrderForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitListView()

        ' Selecting the first item raises SelectedIndexChanged, which fills the detail boxes.
        If ProductDB.GetAllProducts.Tables(0).Rows.Count = 0 Then
            btnPlaceOrder.Enabled = False
        Else
            lvwProductType.Items(0).Selected = True
        End If
    End Sub

    Private Sub InitListView()
        Dim iIndex As Integer

        For iIndex = 0 To lvwProductType.Items.Count - 1
            lvwProductType.Items(iIndex).Remove()
        Next

        lvwProductType.FullRowSelect = True

        Dim dt As DataTable = ProductDB.GetAllProducts.Tables(0)
        Dim lsvItem As ListViewItem
        For iIndex = 0 To dt.Rows.Count - 1
            lsvItem = New ListViewItem
            lsvItem.Text = dt.Rows(iIndex)("ProductType")
            lsvItem.SubItems.Add(dt.Rows(iIndex)("ProductDescription"))
            ' A product with no selling price yet shows an empty price (Mono's Format refuses DBNull).
            lsvItem.SubItems.Add(Format(IIf(IsDBNull(dt.Rows(iIndex)("SellingPrice")), Nothing, dt.Rows(iIndex)("SellingPrice")), "RM #,##0.00"))
            ' The product ID in column 3 is read back by the selection, order and insert code.
            lsvItem.SubItems.Add(dt.Rows(iIndex)("PKProductId"))
            lsvItem.ImageIndex = 0

            lvwProductType.Items.Add(lsvItem)
        Next
        If dt.Rows.Count > 0 Then
            lvwProductType.Items(0).Selected = True
        End If
        lsvItem = Nothing
    End Sub

    ''' <summary>
    ''' One handler serves both buttons, and the late-bound sender name decides whether a receipt is
    ''' printed.
    ''' </summary>
    Private Sub BtnSellNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSellNow.Click, btnSellNowPrint.Click
        order.Status = "Sold"
        order.SellDateTime = Now
        ' The same OrderInfo that InsertOrder wrote is updated, keyed by the PKOrderID taken from
        ' mOrder.
        OrderDB.ModifyOrder(order)
        btnSellNow.Enabled = False
        btnSellNowPrint.Enabled = False
        btnSellLater.Enabled = False
        btnPlaceOrder.Enabled = True
        btnCancel.Enabled = True
        If (sender.name = "btnSellNowPrint") Then
            Call SendToPrinter()
        End If
    End Sub
    ''' <summary>
    ''' Nothing is written here, so the order stays "Available" in the database.
    ''' </summary>
    Private Sub btnSellLater_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSellLater.Click
        btnSellNow.Enabled = False
        btnSellNowPrint.Enabled = False
        btnSellLater.Enabled = False
        btnPlaceOrder.Enabled = True
        btnCancel.Enabled = True
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()
    End Sub

    ''' <summary>
    ''' Needs mOrder set and a product selected, since FKProductID is taken from column 3 of the
    ''' selected item.
    ''' </summary>
    Private Sub InsertOrder(ByVal status As String)
        order.PKOrderID = mOrder.OrderID
        order.BalanceLeft = mOrder.AccountBalance
        order.FKProductID = CType(lvwProductType.SelectedItems(0).SubItems(3).Text, Long)
        order.OrderDateTime = mOrder.OrderDateTime
        order.Status = status
        order.TopUpNumber = mOrder.TopUpNumber
        order.TopUpPassword = mOrder.TopUpPassword
        order.FKuserID = Helper.UserDetails.PKUserId
        order.SellPrice = txtSellingPrice.Text
        OrderDB.InsertOrder(order)
    End Sub

    Private Sub lvwProductType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwProductType.SelectedIndexChanged
        If lvwProductType.SelectedIndices.Count > 0 Then
            Dim ProductID As Integer = CType(lvwProductType.SelectedItems(0).SubItems(3).Text, Integer)
            Dim product As ProductInfo = ProductDB.GetProductDetails(ProductID)
            ' A blank or whitespace-only description is shown as a placeholder.
            If product.ProductDescription.Trim = "" Then
                txtDescription.Text = "(No Description Available)"
            Else
                txtDescription.Text = product.ProductDescription
            End If
            txtProductType.Text = product.ProductType
            txtSellingPrice.Text = Format(product.SellingPrice, "###,###,##0.00")
            ' Choosing another product ends the sell step, and an order placed but not sold stays
            ' "Available".
            btnSellLater.Enabled = False
            btnSellNow.Enabled = False
            btnSellNowPrint.Enabled = False
            btnPlaceOrder.Enabled = True
            btnCancel.Enabled = True
        End If
    End Sub
End Class
