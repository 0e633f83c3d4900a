''' <summary>
''' Checks that PlaceOrderDialog, built for product 7 "Prepaid 10", refuses an empty or non-numeric
''' branch ID with one message naming Branch ID, stays open and records no order.
''' </summary>
Public Class PlaceOrderTests

    <Fact>
    Public Sub BranchIDThatIsNotANumberPlacesNoOrder()
        Dim d As New PlaceOrderDialog(7, "Prepaid 10")
        d.Show()
        For Each branchID As String In {"", "abc"}
            d.txtBranchID.Text = branchID
            Using driver As New FormDriver()
                d.btnPlaceOrder.PerformClick()
                Assert.Contains("Branch ID", Assert.Single(driver.Messages))
            End Using
            Assert.True(d.Visible)
            Assert.False(d.IsOrderSuccessful)
            Assert.Null(d.objOrderInfo)
        Next
        d.Close()
    End Sub

End Class
