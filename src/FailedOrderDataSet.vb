''' <summary>
''' Typed data set of the failed order report: table FailedOrders, one row a refused order.
''' </summary>
Public Class FailedOrderDataSet
    Inherits DataSet

    ''' <summary>
    ''' The one table is added here, so a new set already holds FailedOrders, empty, as Tables(0).
    ''' </summary>
    Public Sub New()
        Tables.Add(New FailedOrdersDataTable)
    End Sub

    Public Class FailedOrdersDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("FailedOrders")
            ' Setting a value that cannot be converted to a column's type throws, so OrderDateTime
            ' takes a Date and BranchID an Integer.
            Columns.Add("BranchID", GetType(Integer))
            Columns.Add("ProductType", GetType(String))
            Columns.Add("OrderDateTime", GetType(Date))
            Columns.Add("IPAddress", GetType(String))
            Columns.Add("Reason", GetType(String))
            Columns.Add("UserName", GetType(String))
        End Sub

        ''' <summary>
        ''' Together with NewRowFromBuilder this makes NewRow and loaded rows FailedOrdersRow
        ''' objects rather than plain DataRow.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(FailedOrdersRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New FailedOrdersRow(builder)
        End Function

    End Class

    Public Class FailedOrdersRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

    End Class

End Class
