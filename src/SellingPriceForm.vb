Public Class SellingPriceForm

    Private dsSellingPrice As DataSet

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region "Event Handlers"

    Private Sub btnUpdateSellingPrice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateSellingPrice.Click, dgSellingPrice.DoubleClick
        ' Position is -1 when the grid has no current row, for example on an empty list (where
        ' Mono's CurrentRowIndex stays 0), and double-click goes through this handler too.
        If BindingContext(dsSellingPrice, "Table").Position = -1 Then
            Return
        End If

        Dim SellingPriceDialog As New SellingPriceDialog(GetProduct(Helper.CurrentTableRow(dgSellingPrice)))
        SellingPriceDialog.ShowDialog()
        SellingPriceDialog.Dispose()
        ' Reloading after the dialog closes, whether or not a price was saved, shows the new
        ' prices and keeps dsSellingPrice matching the rows on screen.
        BindGrid()
    End Sub

    Private Sub SellingPriceForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BindGrid()
    End Sub

#End Region

#Region "Helper Methods"

    ''' <summary>
    ''' Binds dataset of products to the datagrid
    ''' </summary>
    Private Sub BindGrid()
        dsSellingPrice = ProductDB.GetAllProducts()
        ' The grid and its table style map to a table named "Table", so the column headers and
        ' price formats only apply under that name.
        dgSellingPrice.SetDataBinding(dsSellingPrice, "Table")
        ' The grid is read-only, so its list takes no new rows: under Mono a grid whose list allows
        ' them edits a row that isn't there when it takes the focus with an empty list.
        CType(CType(BindingContext(dsSellingPrice, "Table"), CurrencyManager).List, DataView).AllowNew = False
    End Sub

    ''' <summary>
    ''' Deserializes a Products Object from the dataset of products
    ''' </summary>
    ''' <param name="Index">Array index of the desired Products object</param>
    ''' <returns>Product Object at index</returns>
    Private Function GetProduct(ByVal Index As Integer) As ProductInfo
        Dim Product As New ProductInfo

        Product.PKProductID = dsSellingPrice.Tables(0).Rows(Index).Item("PKProductID")
        ' DBNull columns are skipped, leaving those ProductInfo fields at their defaults.
        If Not IsDBNull(dsSellingPrice.Tables(0).Rows(Index).Item("ProductDescription")) Then
            Product.ProductDescription = dsSellingPrice.Tables(0).Rows(Index).Item("ProductDescription")
        End If
        If Not IsDBNull(dsSellingPrice.Tables(0).Rows(Index).Item("ProductType")) Then
            Product.ProductType = dsSellingPrice.Tables(0).Rows(Index).Item("ProductType")
        End If
        If Not IsDBNull(dsSellingPrice.Tables(0).Rows(Index).Item("RecommendedPrice")) Then
            Product.RecommendedPrice = dsSellingPrice.Tables(0).Rows(Index).Item("RecommendedPrice")
        End If
        If Not IsDBNull(dsSellingPrice.Tables(0).Rows(Index).Item("SellingPrice")) Then
            Product.SellingPrice = dsSellingPrice.Tables(0).Rows(Index).Item("SellingPrice")
        End If
        Return Product
    End Function

#End Region

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()

    End Sub
End Class
