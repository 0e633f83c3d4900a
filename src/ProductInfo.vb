''' <summary>
''' Field holder for one Product row, used by ProductDB for inserts, updates and lookups.
''' </summary>
Public Class ProductInfo


   #Region "Member Variables"

    Public PKProductID As Long
    Public ProductType As String
    Public ProductDescription As String
    Public RecommendedPrice As Decimal
    Public SellingPrice As Decimal

   #End Region

End Class
