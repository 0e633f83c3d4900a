' TEMPORARY placeholders so the project compiles; each is replaced by its real form.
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
Public Class LoginForm
    Inherits System.Windows.Forms.Form
    Shared Sub Main()
    End Sub
End Class
