Public Class PlaceOrderDialog

    ''' <summary>
    ''' True once the central service has accepted the order; objOrderInfo then holds its reply.
    ''' </summary>
    Public IsOrderSuccessful As Boolean
    Public objOrderInfo As POService.OrderInfoFromService
    Private mProductID As Long

    Public Sub New(ByVal productID As Long, ByVal productType As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        mProductID = productID
        txtProductType.Text = productType
    End Sub

    ''' <summary>
    ''' A refused order or a failed connection shows a message and leaves the dialog open for
    ''' another try.
    ''' </summary>
    Private Sub btnPlaceOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlaceOrder.Click
        Dim branchID As Integer
        If Not Integer.TryParse(txtBranchID.Text, branchID) Then
            MsgBox("Please enter the Branch ID as a number")
            Exit Sub
        End If
        Try
            objOrderInfo = New POService.PosService().PlaceOrder(branchID, txtPassword.Text, mProductID, Helper.UserDetails.UserName)
            IsOrderSuccessful = True
            Me.Close()
        Catch err As System.Web.Services.Protocols.SoapException
            MsgBox(err.Message, , "Order Refused")
        Catch err As System.Net.WebException
            MsgBox(err.Message, , "Could not Connect to Server")
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
