' Lists orders with their product details, filtered by a status choice and a date range, shows the
' summed selling price, and opens a sell dialog for an unsold selected row. BindGrid reloads the
' DataSet from OrderDB using the shared status field and the two date pickers. Every filter change
' and every return from the sell dialog call it again. GetOrderDetails copies the selected row
' into an OrderInfo.
Imports Microsoft.VisualBasic

Public Class SellForm

    Dim dsProduct As DataSet
    ''' <summary>
    ''' Status filter passed to OrderDB: 0 for all, 1 for sold, 2 for available, as set by the radio
    ''' button handlers.
    ''' </summary>
    Dim status As Integer = 0

    Private Sub SellForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The default range runs from a month back to one day ahead. Setting these values can
        ' raise ValueChanged, which also calls BindGrid.
        dtpToDate.Value = Now.AddDays(1)
        dtpFromDate.Value = Now.AddMonths(-1)
        BindGrid()
    End Sub

    ''' <summary>
    ''' Runs for both the button and a double-click on the grid.
    ''' </summary>
    Private Sub btnSellSelectedTopUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSellSelectedTopUp.Click, dgSelling.DoubleClick
        ' -1 means no row is selected (on an empty list Mono's CurrentRowIndex stays 0).
        If BindingContext(dsProduct, "Table").Position = -1 Then Exit Sub
        Dim index As Integer = Helper.CurrentTableRow(dgSelling)
        ' Status is only copied when the column isn't null, so a row with a null status is never
        ' treated as sold.
        If GetOrderDetails(index).Status = "Sold" Then
            MsgBox("This is already sold")
            Exit Sub
        End If
        Dim myOrder As OrderInfo = GetOrderDetails(index)
        ' The dialog is modal, so BindGrid runs only after it closes and then shows any sale it
        ' made.
        Dim objSellSelected As New SellSelectedTopDialog(myOrder)
        objSellSelected.ShowDialog()
        BindGrid()
    End Sub
    ''' <summary>
    ''' Index is a row position in the first table. Columns other than OrderDateTime, Status,
    ''' TopUpNumber and TopUpPassword are cast directly, so a null in one of them makes the cast
    ''' fail.
    ''' </summary>
    Private Function GetOrderDetails(ByVal Index As Integer) As OrderInfo
        Dim myOrder As New OrderInfo
        myOrder.BalanceLeft = CType(dsProduct.Tables(0).Rows(Index)("BalanceLeft"), Decimal)
        myOrder.FKProductID = CType(dsProduct.Tables(0).Rows(Index)("FKProductID"), Long)
        myOrder.ProductType = CType(dsProduct.Tables(0).Rows(Index)("ProductType"), String)
        myOrder.ProductDescription = CType(dsProduct.Tables(0).Rows(Index)("ProductDescription"), String)
        myOrder.SellPrice = CType(dsProduct.Tables(0).Rows(Index)("SellPrice"), Decimal)
        If Not IsDBNull(dsProduct.Tables(0).Rows(Index)("OrderDateTime")) Then
            myOrder.OrderDateTime = CType(dsProduct.Tables(0).Rows(Index)("OrderDateTime"), Date)
        End If
        myOrder.PKOrderID = CType(dsProduct.Tables(0).Rows(Index)("PKOrderID"), Long)
        If Not IsDBNull(dsProduct.Tables(0).Rows(Index)("Status")) Then
            myOrder.Status = CType(dsProduct.Tables(0).Rows(Index)("Status"), String)
        End If
        If Not IsDBNull(dsProduct.Tables(0).Rows(Index)("TopUpNumber")) Then
            myOrder.TopUpNumber = CType(dsProduct.Tables(0).Rows(Index)("TopUpNumber"), String)
        End If
        If Not IsDBNull(dsProduct.Tables(0).Rows(Index)("TopUpPassword")) Then
            myOrder.TopUpPassword = CType(dsProduct.Tables(0).Rows(Index)("TopUpPassword"), String)
        End If
        Return myOrder
    End Function
    Private Sub BindGrid()
        dsProduct = OrderDB.GetAllOrdersWithProductDetails(status, dtpFromDate.Value, dtpToDate.Value)
        dgSelling.Enabled = False
        dgSelling.SetDataBinding(dsProduct, "Table")
        ' The grid is read-only, so its list takes no new rows: under Mono a grid whose list allows
        ' them edits a row that isn't there when it takes the focus with an empty list.
        CType(CType(BindingContext(dsProduct, "Table"), CurrencyManager).List, DataView).AllowNew = False
        dgSelling.Enabled = True
        Dim totalSellingPrice As Decimal
        Dim rowCount As Integer = 0
        If Not dsProduct Is Nothing AndAlso dsProduct.Tables.Count > 0 Then
            rowCount = dsProduct.Tables(0).Rows.Count
        End If
        For index As Integer = 0 To rowCount - 1
            ' Adds up column 3 of each grid row. With no rows the total stays 0. For example, rows
            ' of 1000 and 234.5 display as "1,234.50".
            totalSellingPrice = CType(totalSellingPrice + dgSelling(index, 3), Decimal)
        Next
        txtSellingPriceTotal.Text = Format(totalSellingPrice, "#,##0.00")
    End Sub

    Private Sub rbnSold_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbnSold.CheckedChanged
        ' This event fires whenever the check changes, and each change reloads the grid.
        status = 1
        BindGrid()
    End Sub

    Private Sub rbnAvailable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbnAvailable.CheckedChanged
        status = 2
        BindGrid()
    End Sub

    Private Sub rbnAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbnAll.CheckedChanged
        status = 0
        BindGrid()
    End Sub

    ''' <summary>
    ''' Both date pickers share this handler.
    ''' </summary>
    Private Sub dtpFromDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpFromDate.ValueChanged, dtpToDate.ValueChanged
        BindGrid()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
