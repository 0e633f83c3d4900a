''' <summary>
''' Drives OrderForm and MainForm through FormDriver, with CentralService running, to test ordering
''' a product for a branch. The constructor resets the database, logs in as admin, sets BranchID to
''' 0 and inserts two products. PlaceOrder builds the action that fills in and submits
''' PlaceOrderDialog. One test places an order and then sells it. Another checks that refused orders
''' leave no local row but appear in the branch's Failed Order Report, and the last opens that
''' report with nothing in it.
''' </summary>
Public Class OrderTests

    Public Sub New()
        TestDatabase.Reset()
        Helper.UserDetails = UserDB.GetUserDetails(UserDB.Authenticate("admin", "admin"))
        Helper.BranchID = 0
        ' Two of the central service's products, the first with a selling price set.
        Dim product As New ProductInfo With {.PKProductID = 1, .ProductType = "e-Point 10", .ProductDescription = " ", .RecommendedPrice = 10, .SellingPrice = 10.5D}
        ProductDB.InsertProduct(product)
        ' ModifyProduct runs on the same product right after InsertProduct; the first test expects
        ' its order's SellPrice to be this 10.5 rather than the recommended 10.
        ProductDB.ModifyProduct(product)
        ProductDB.InsertProduct(New ProductInfo With {.PKProductID = 4, .ProductType = "e-Point 100", .ProductDescription = " ", .RecommendedPrice = 100})
    End Sub

    Private Shared Function PlaceOrder(ByVal branchID As String, ByVal password As String) As Action(Of Form)
        Return Sub(dlg)
                   Dim d As PlaceOrderDialog = CType(dlg, PlaceOrderDialog)
                   d.txtBranchID.Text = branchID
                   d.txtPassword.Text = password
                   d.btnPlaceOrder.PerformClick()
                   ' A refused order leaves the dialog showing after Place Order, so Cancel is
                   ' clicked and the action never ends with the dialog still open.
                   If d.Visible Then d.btnCancel.PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub PlacedOrderIsStoredThenSoldNow()
        Using service As New CentralService(), frm As New OrderForm
            frm.Show()
            Application.DoEvents()
            Assert.Equal(2, frm.lvwProductType.Items.Count)
            ' With no product selected, Place Order does nothing.
            frm.lvwProductType.Items(0).Selected = False
            frm.btnPlaceOrder.PerformClick()
            Assert.True(frm.btnPlaceOrder.Enabled)
            frm.lvwProductType.Items(0).Selected = True
            Using driver As New FormDriver(PlaceOrder("1", "branch1"))
                frm.btnPlaceOrder.PerformClick()
            End Using
            ' The balance shown is the one that came back for branch 1 after it ordered the first
            ' product.
            Assert.Equal("490.00", frm.txtBalanceLeft.Text)
            Dim order As DataRow = OrderDB.GetAllOrders().Tables(0).Rows(0)
            Assert.Equal("Available", order("Status"))
            ' The top-up number is stored encrypted, so it is decrypted before it is compared with
            ' the number the form shows.
            Assert.Equal(frm.txtTopUpNumber.Text, Helper.DecryptData(order("TopUpNumber")))
            Assert.Equal(10.5D, order("SellPrice"))

            frm.btnSellNow.PerformClick()
            Assert.Equal("Sold", OrderDB.GetOrderDetails(order("PKOrderID")).Status)
            ' After the sale, Place Order is enabled again for the next order.
            Assert.True(frm.btnPlaceOrder.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub RefusedOrdersAreKeptOnlyInTheBranchsFailedOrderReport()
        Using New CentralService()
            Using frm As New OrderForm
                frm.Show()
                Application.DoEvents()
                ' No product is selected here, so this relies on the first product being selected
                ' when the form opens, which the first test undoes by hand.
                Using driver As New FormDriver(PlaceOrder("1", "wrong"))
                    frm.btnPlaceOrder.PerformClick()
                    Assert.Equal({"Invalid branch ID or password"}, driver.Messages.ToArray())
                End Using
                frm.lvwProductType.Items(1).Selected = True
                ' Branch 2 orders the 100-point product and is refused for its balance.
                Using driver As New FormDriver(PlaceOrder("2", "branch2"))
                    frm.btnPlaceOrder.PerformClick()
                    Assert.Equal({"Insufficient balance"}, driver.Messages.ToArray())
                End Using
            End Using
            ' Neither refusal leaves a row among the orders.
            Assert.Empty(OrderDB.GetAllOrders().Tables(0).Rows)

            ' Failed Order Report asks for the branch login once, refusing a wrong password.
            Dim reasons As New List(Of String)
            Dim printed As Integer
            Using menu As New MainForm
                menu.Show()
                Application.DoEvents()
                ' The driver takes the login dialog first and then the report form; its one
                ' message is the refusal of the wrong password.
                Using driver As New FormDriver(Sub(dlg)
                                                   Dim login As LoginFailedOrder = CType(dlg, LoginFailedOrder)
                                                   login.txtBranchID.Text = "1"
                                                   login.txtPassword.Text = "wrong"
                                                   login.btnOK.PerformClick()
                                                   login.txtPassword.Text = "branch1"
                                                   login.btnOK.PerformClick()
                                               End Sub,
                                               Sub(dlg)
                                                   Dim report As FailedOrderReportForm = CType(dlg, FailedOrderReportForm)
                                                   For Each row As DataRow In CType(report.dgFailedOrders.DataSource, DataSet).Tables("FailedOrders").Rows
                                                       reasons.Add(row("Reason"))
                                                   Next
                                                   report.btnReport.PerformClick()
                                                   ' The report viewer is looked up among the open
                                                   ' forms, and Single fails the test unless exactly
                                                   ' one is open.
                                                   Dim viewer As FailedOrderReportDialog = Application.OpenForms.OfType(Of FailedOrderReportDialog)().Single()
                                                   printed = viewer.crvFailedOrders.Rows.Count
                                                   viewer.Close()
                                                   report.Close()
                                               End Sub)
                    menu.btnFailedOrderReport.PerformClick()
                    Assert.Single(driver.Messages)
                End Using
            End Using
            ' Only branch 1's refusal is listed, so branch 2's balance refusal stays out of this
            ' branch's report; the printed report has the same single row.
            Assert.Equal({"Invalid branch ID or password"}, reasons.ToArray())
            Assert.Equal(1, printed)
            ' The successful login leaves BranchID set to the branch that signed in.
            Assert.Equal(1, Helper.BranchID)
        End Using
    End Sub

    <Fact>
    Public Sub FailedOrderReportOpensWithNoFailedOrders()
        Using service As New CentralService(), frm As New FailedOrderReportForm
            ' BranchID is set before Show, because the grid already holds the branch's failed
            ' orders once the form has opened.
            Helper.BranchID = 1
            ' The grid takes the focus as the form opens.
            frm.Show()
            Application.DoEvents()
            Assert.Empty(CType(frm.dgFailedOrders.DataSource, DataSet).Tables("FailedOrders").Rows)
            Assert.True(frm.Visible)
        End Using
    End Sub

End Class
