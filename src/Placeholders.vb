' TEMPORARY placeholders so the project compiles; each is replaced by its real form.
Public Class ChangePassword
    Inherits System.Windows.Forms.Form
End Class
Public Class PlaceOrderDialog
    Inherits System.Windows.Forms.Form
    Public IsOrderSuccessful As Boolean
    Public objOrderInfo As POService.OrderInfoFromService
    Public Sub New(ByVal productID As Long, ByVal productType As String)
    End Sub
End Class
Public Class PrintArrayOfStrings
    Public Sub New(ByVal lines As String())
    End Sub
End Class
Public Class SellSelectedTopDialog
    Inherits System.Windows.Forms.Form
    Public Sub New(ByVal order As OrderInfo)
    End Sub
End Class
Public Class SellingPriceDialog
    Inherits System.Windows.Forms.Form
    Public Sub New(ByVal product As ProductInfo)
    End Sub
End Class
Public Class UsersDialog
    Inherits System.Windows.Forms.Form
    Public Sub New(ByVal user As UserInfo)
    End Sub
End Class
Public Class LoginFailedOrder
    Inherits System.Windows.Forms.Form
    Public success As Boolean
    Public BranchID As Integer
End Class
Public Class OrderReportDialog
    Inherits System.Windows.Forms.Form
    Friend crvOrderReport As CrystalDecisions.Windows.Forms.CrystalReportViewer
End Class
Public Class LoginForm
    Inherits System.Windows.Forms.Form
    Shared Sub Main()
    End Sub
End Class
