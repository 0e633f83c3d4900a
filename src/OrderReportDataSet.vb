''' <summary>
''' Typed data set of the order report: table OrderFormData, one row an order.
''' </summary>
Public Class OrderReportDataSet
    Inherits DataSet

    ''' <summary>
    ''' The constructor adds the only table, so Tables(0) is OrderFormData from the start, with all
    ''' its columns, even while it holds no order.
    ''' </summary>
    Public Sub New()
        Tables.Add(New OrderFormDataDataTable)
    End Sub

    Public Class OrderFormDataDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("OrderFormData")
            ' OrderID is Long, like the order ids in the central service's reply, and BalanceLeft
            ' is Decimal for money; a value that cannot be converted to a column's type throws
            ' when set.
            Columns.Add("OrderID", GetType(Long))
            Columns.Add("Status", GetType(String))
            Columns.Add("OrderDateTime", GetType(Date))
            Columns.Add("UserName", GetType(String))
            Columns.Add("ProductType", GetType(String))
            Columns.Add("ProductDescription", GetType(String))
            Columns.Add("BalanceLeft", GetType(Decimal))
        End Sub

        ''' <summary>
        ''' Both overrides are needed for the table to create OrderFormDataRow objects rather than
        ''' plain DataRow.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(OrderFormDataRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New OrderFormDataRow(builder)
        End Function

    End Class

    Public Class OrderFormDataRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

    End Class

End Class
