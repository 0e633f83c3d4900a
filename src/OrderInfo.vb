''' <summary>
''' Field holder for one [Order] row, filled by OrderDB.GetOrderDetails and passed to InsertOrder
''' and ModifyOrder. OrderDB never reads or writes ProductType or ProductDescription.
''' </summary>
Public Class OrderInfo

#Region "Member Variables"

    Public PKOrderID As Long
    Public FKProductID As Long
    Public ProductType As String
    Public ProductDescription As String
    Public Status As String
    Public OrderDateTime As DateTime
    Public TopUpNumber As String
    Public TopUpPassword As String
    Public BalanceLeft As Decimal
    Public FKuserID As Long
    Public SellPrice As Decimal
    Public SellDateTime As Date
#End Region

End Class
