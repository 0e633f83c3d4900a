' Serves as the main menu window: each button builds a fresh dialog and shows it modally, so the
' menu waits until that dialog closes. On load, the current user's access flags from UserDetails
' switch off buttons the user may not use, and the embedded browser control loads a fixed web
' page. The failed-order report first needs a branch, which it gets from a login dialog when
' BranchID is still zero.
Option Strict On
Imports AxSHDocVw
Partial Public Class MainForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Each click replaces the matching field with a new instance, so these fields hold only the
    ''' most recently opened dialog.
    ''' </summary>
    Private WithEvents frmOrderForm As OrderForm
    Private WithEvents frmChangePassword As ChangePassword
    Private WithEvents frmSell As SellForm
    Private WithEvents dlgUpdateProductType As UpdateProductTypeDialog
    Private WithEvents frmSellingPrice As SellingPriceForm
    Private WithEvents frmUsers As UsersForm
    Private WithEvents frmOrderReport As OrderReportForm
    Private WithEvents frmFailedOrders As FailedOrderReportForm

    Private Sub btnOrder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOrder.Click
        frmOrderForm = New OrderForm
        frmOrderForm.ShowDialog()
    End Sub

    Private Sub btnSell_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSell.Click
        frmSell = New SellForm
        frmSell.ShowDialog()
    End Sub

    Private Sub btnUpdateProductTypes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateProductTypes.Click
        dlgUpdateProductType = New UpdateProductTypeDialog
        dlgUpdateProductType.ShowDialog()
    End Sub

    Private Sub btnSetSellingPrices_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetSellingPrices.Click
        frmSellingPrice = New SellingPriceForm
        frmSellingPrice.ShowDialog()
    End Sub

    Private Sub btnOrderReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrderReport.Click
        frmOrderReport = New OrderReportForm
        frmOrderReport.ShowDialog()
    End Sub

    Private Sub btnFailedOrderReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFailedOrderReport.Click
        ' After a login sets BranchID to a non-zero value, later clicks skip the prompt and open
        ' the report directly.
        If BranchID = 0 Then
            Dim frm As New LoginFailedOrder
            frm.ShowDialog()
            ' If the login is cancelled or fails, BranchID stays unchanged and the report is not
            ' opened.
            If Not frm.success Then
                Exit Sub
            End If
            BranchID = frm.BranchID
        End If
        frmFailedOrders = New FailedOrderReportForm
        frmFailedOrders.ShowDialog()
    End Sub

    Private Sub btnUsers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUsers.Click
        frmUsers = New UsersForm
        frmUsers.ShowDialog()
    End Sub

    Private Sub btnChangePassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangePassword.Click
        frmChangePassword = New ChangePassword
        frmChangePassword.ShowDialog()
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Flags are only used to disable buttons here, never to enable them, so buttons keep their
        ' designer state when access is granted.
        If Not UserDetails.AccessUpdate Then
            btnUpdateProductTypes.Enabled = False
        End If
        If Not UserDetails.AccessSetPrice Then
            btnSetSellingPrices.Enabled = False
        End If
        If Not UserDetails.AccessViewReport Then
            btnOrderReport.Enabled = False
        End If
        AxWebBrowser1.Navigate("http://www.adbanner-host.example/ads/ads.html")
    End Sub

End Class
