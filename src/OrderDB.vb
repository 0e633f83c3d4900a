' Reads and writes the [Order] table through AccessHelper, using the inherited ConnectionString
' and positional OleDb parameters. InsertOrder stores a new order with its status and top-up data.
' ModifyOrder later marks that order 'Sold' with a sell time, and GetOrderDetails maps one row
' back to an OrderInfo. The two report queries join orders to Product (and to BranchUser) and
' filter by a status code and an OrderDateTime range. OrderReportDB builds its report on
' GetAllOrdersWithProducts.
Imports System.Data.OleDb
Public Class OrderDB

    Inherits DBClass
#Region "Methods"

    ''' <summary>
    ''' The caller supplies PKOrderID and every other column value. The insert builds no key of its
    ''' own, so the ID must not already exist in the table.
    ''' </summary>
    Public Shared Function InsertOrder(ByVal order As OrderInfo) As Long

        Dim pPKOrderID As New OleDbParameter("PKOrderID", OleDbType.BigInt)
        Dim pFKProductID As New OleDbParameter("ProductID", OleDbType.BigInt)
        Dim pStatus As New OleDbParameter("Status", OleDbType.VarChar, 20)
        Dim pOrderDateTime As New OleDbParameter("OrderDateTime", OleDbType.Date)
        Dim pTopUpNumber As New OleDbParameter("TopUpNumber", OleDbType.VarChar, 255)
        Dim pTopUpPassword As New OleDbParameter("TopUpPassword", OleDbType.VarChar, 255)
        Dim pBalanceLeft As New OleDbParameter("BalanceLeft", OleDbType.Currency)
        Dim pSellPrice As New OleDbParameter("SellPrice", OleDbType.Currency)
        Dim pFKuserID As New OleDbParameter("UserId", OleDbType.BigInt)

        pPKOrderID.Value = order.PKOrderID
        pFKProductID.Value = order.FKProductID
        pStatus.Value = order.Status
        pOrderDateTime.Value = order.OrderDateTime
        pTopUpNumber.Value = order.TopUpNumber
        pTopUpPassword.Value = order.TopUpPassword
        pBalanceLeft.Value = order.BalanceLeft
        pSellPrice.Value = order.SellPrice
        pFKuserID.Value = order.FKuserID
        ' OleDb binds each '?' by position, not by parameter name. The arguments must therefore
        ' stay in the same order as the column list: ID, product, status, order time, top-up
        ' number, top-up password, balance, sell price, user.
        AccessHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, _
        "Insert into [Order] (PKOrderID,FKProductID,Status,OrderDateTime,TopUpNumber,TopUpPassword,BalanceLeft,SellPrice,FKUserID) Values(?,?,?,?,?,?,?,?,?)", _
        pPKOrderID, pFKProductID, pStatus, pOrderDateTime, pTopUpNumber, _
        pTopUpPassword, pBalanceLeft, pSellPrice, pFKuserID)

    End Function

    ''' <summary>
    ''' Reads only SellDateTime, PKOrderID and FKProductID from order. Status is always set to the
    ''' literal 'Sold', whatever order.Status holds. A row changes only when both the order ID and
    ''' the product ID match.
    ''' </summary>
    Public Shared Sub ModifyOrder(ByVal order As OrderInfo)

        Dim pSellDateTime As New OleDbParameter("SellDateTime", OleDbType.Date)
        pSellDateTime.Value = order.SellDateTime
        Dim pPKOrderID As New OleDbParameter("PKOrderID", OleDbType.BigInt)
        pPKOrderID.Value = order.PKOrderID
        Dim pFKProductID As New OleDbParameter("FKProductID", OleDbType.BigInt)
        pFKProductID.Value = order.FKProductID
        ' Arguments follow the placeholder order: sell time first, then the two keys used in the
        ' WHERE clause.
        AccessHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, _
        "Update [Order] set Status='Sold',SellDateTime=? where PKOrderID=? and FKProductID=?", _
        pSellDateTime, pPKOrderID, pFKProductID)

    End Sub

    Public Shared Function GetAllOrders() As System.Data.DataSet

        ' ORDER is a reserved SQL word, so the table name is bracketed here and in every other
        ' query. No filter is applied, so every order row and column comes back.
        Return AccessHelper.ExecuteDataset(ConnectionString, CommandType.Text, "select * from [order]")

    End Function

    ''' <summary>
    ''' Returns Nothing when no row matches. Otherwise each DBNull column leaves its field at the
    ''' default (0, Nothing or Date.MinValue). Only eight columns are copied; SellPrice and
    ''' SellDateTime stay at their defaults.
    ''' </summary>
    Public Shared Function GetOrderDetails(ByVal PKOrderID As Long) As OrderInfo

        Dim pPKOrderID As New OleDbParameter("PKOrderID", OleDbType.BigInt)
        pPKOrderID.Value = PKOrderID
        Dim dr As OleDbDataReader = AccessHelper.ExecuteReader(ConnectionString, CommandType.Text, "select * from [Order] where PKOrderID=?", pPKOrderID)

        ' The reader is closed in both branches before returning, so the connection behind it is
        ' not held after a normal return.
        If dr.Read Then
            Dim newOrder As New OrderInfo
            If Not IsDBNull(dr("PKOrderID")) Then
                newOrder.PKOrderID = dr("PKOrderID")
            End If
            If Not IsDBNull(dr("FKProductID")) Then
                newOrder.FKProductID = dr("FKProductID")
            End If
            If Not IsDBNull(dr("Status")) Then
                newOrder.Status = dr("Status")
            End If
            If Not IsDBNull(dr("OrderDateTime")) Then
                newOrder.OrderDateTime = dr("OrderDateTime")
            End If
            If Not IsDBNull(dr("TopUpNumber")) Then
                newOrder.TopUpNumber = dr("TopUpNumber")
            End If
            If Not IsDBNull(dr("TopUpPassword")) Then
                newOrder.TopUpPassword = dr("TopUpPassword")
            End If

            If Not IsDBNull(dr("BalanceLeft")) Then
                newOrder.BalanceLeft = dr("BalanceLeft")
            End If
            If Not IsDBNull(dr("FKUserID")) Then
                newOrder.FKuserID = dr("FKUserID")
            End If
            dr.Close()
            Return newOrder
        Else
            dr.Close()
            Return Nothing
        End If

    End Function

    ''' <summary>
    ''' status picks the filter: 0 returns all orders, 1 only 'Sold', and any other value only
    ''' 'Available'. For example, status 2 and status -1 both give 'Available' rows. The '@' names
    ''' are ignored, because the two dates bind by position.
    ''' </summary>
    Public Shared Function GetAllOrdersWithProductDetails(ByVal status As Integer, ByVal fromDate As Date, ByVal toDate As Date) As DataSet
        Dim pFromDate As New OleDbParameter("@pFromDate", OleDbType.Date)
        Dim pToDate As New OleDbParameter("@pToDate", OleDbType.Date)
        pFromDate.Value = fromDate
        pToDate.Value = toDate

        ' BETWEEN includes both ends, so an order stamped exactly at toDate is returned. When
        ' toDate carries a midnight time, later orders on that same day fall outside the range.
        If status = 0 Then
            Return AccessHelper.ExecuteDataset(ConnectionString, CommandType.Text, _
            "select * from [order],product where Product.PKProductID=Order.FKProductID and OrderDateTime between ?  and ?", pFromDate, pToDate)
        ElseIf status = 1 Then
            Return AccessHelper.ExecuteDataset(ConnectionString, CommandType.Text, _
           "select * from [order],product where Product.PKProductID=Order.FKProductID and status='Sold' and OrderDateTime between ? and ?", pFromDate, pToDate)
        Else
            Return AccessHelper.ExecuteDataset(ConnectionString, CommandType.Text, _
           "select * from [order],product where Product.PKProductID=Order.FKProductID and status='Available' and OrderDateTime BETWEEN ? and ?", pFromDate, pToDate)

        End If
    End Function

    ''' <summary>
    ''' Uses the same status codes as GetAllOrdersWithProductDetails, but also joins BranchUser on
    ''' PKUserID=FKUserID so each row carries UserName. An order with no matching user is dropped by
    ''' this inner join. The parameters are untyped, so status is compared late-bound, and both
    ''' dates must convert to Date when bound.
    ''' </summary>
    Public Shared Function GetAllOrdersWithProducts(ByVal status, ByVal beginDate, ByVal endDate) As DataSet
        Dim pFromDate As New OleDbParameter("@pFromDate", OleDbType.Date)
        Dim pToDate As New OleDbParameter("@pToDate", OleDbType.Date)
        pFromDate.Value = beginDate
        pToDate.Value = endDate

        If status = 0 Then
            Return AccessHelper.ExecuteDataset(ConnectionString, CommandType.Text, _
            "select * from [order],product,BranchUser where Product.PKProductID=Order.FKProductID and PKUserID=FKUserID and OrderDateTime between ? and ?", pFromDate, pToDate)
        ElseIf status = 1 Then
            Return AccessHelper.ExecuteDataset(ConnectionString, CommandType.Text, _
           "select * from [order],product,BranchUser where Product.PKProductID=Order.FKProductID and PKUserID=FKUserID and status='Sold' and OrderDateTime between ? and ?", pFromDate, pToDate)
        Else
            Return AccessHelper.ExecuteDataset(ConnectionString, CommandType.Text, _
           "select * from [order],product,BranchUser where Product.PKProductID=Order.FKProductID and PKUserID=FKUserID and status='Available' and OrderDateTime between ? and ?", pFromDate, pToDate)

        End If
    End Function
#End Region

End Class
