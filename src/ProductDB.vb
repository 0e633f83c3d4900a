' Maintains the Product table through AccessHelper with positional OleDb parameters. InsertProduct
' adds one row. InsertDetailsFromDataSet bulk-loads products by calling InsertProduct once for
' each row of a DataSet's first table. DeleteAllProducts empties the table. GetAllProducts lists
' only active products, while GetProductDetails fetches one product by key regardless of Active.
Imports System.Data.OleDb
Public Class ProductDB

    Inherits DBClass


#Region "Methods"

    ''' <summary>
    ''' SellingPrice is always inserted as DBNull, whatever Product.SellingPrice holds. A new
    ''' product therefore has no selling price until ModifyProduct sets one.
    ''' </summary>
    Public Shared Function InsertProduct(ByVal Product As ProductInfo) As Long


        Dim pPKProductID As New OleDbParameter("@PKProductID", OleDbType.BigInt)
        Dim pProductType As New OleDbParameter("@ProductType", OleDbType.VarChar, 50)
        Dim pProductDescription As New OleDbParameter("@ProductDescription", OleDbType.VarChar, 50)
        Dim pRecommendedPrice As New OleDbParameter("@RecommendedPrice", OleDbType.Currency)
        Dim pSellingPrice As New OleDbParameter("@SellingPrice", OleDbType.Currency)
        pPKProductID.Value = Product.PKProductID
        pProductType.Value = Product.ProductType
        pProductDescription.Value = Product.ProductDescription
        pRecommendedPrice.Value = Product.RecommendedPrice
        pSellingPrice.Value = DBNull.Value


        ' The arguments follow the column order (ID, description, type, recommended price, selling
        ' price), not the order the parameters were declared. Because binding is positional, the
        ' argument list, not the names, must match the column list.
        AccessHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, "Insert into Product (PKProductID,ProductDescription,ProductType,RecommendedPrice,SellingPrice) values (?,?,?,?,?)", pPKProductID, pProductDescription, pProductType, pRecommendedPrice, pSellingPrice)

    End Function

    ''' <summary>
    ''' Updates SellingPrice, ProductType and ProductDescription by key, leaving RecommendedPrice
    ''' and Active unchanged. The arguments are passed in placeholder order, with the key last for
    ''' the WHERE clause.
    ''' </summary>
    Public Shared Sub ModifyProduct(ByVal Product As ProductInfo)

        Dim pSellingPrice As New OleDbParameter("pSellingPrice", OleDbType.Currency)
        Dim pPKProductID As New OleDbParameter("pPKProductID", OleDbType.BigInt)
        Dim pProducttype As New OleDbParameter("pProductType", OleDbType.VarChar, 50)
        Dim pProductDescription As New OleDbParameter("pProductDescription", OleDbType.VarChar, 50)
        pProducttype.Value = Product.ProductType
        pProductDescription.Value = Product.ProductDescription
        pSellingPrice.Value = Product.SellingPrice
        pPKProductID.Value = Product.PKProductID
        AccessHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, "Update [Product] set SellingPrice=?,ProductType=?,ProductDescription=? where PKProductID=?", pSellingPrice, pProducttype, pProductDescription, pPKProductID)

    End Sub
    ''' <summary>
    ''' Reads columns by index: 0 is the ID, 1 the type, 2 the description and 3 the price. A null
    ''' description is stored as a single space. Column 3 fills both prices, but InsertProduct
    ''' writes only RecommendedPrice. For example, a row (7, "Card", null, 5.00) inserts ID 7 with
    ''' description " ", price 5.00 and a null SellingPrice.
    ''' </summary>
    Public Shared Sub InsertDetailsFromDataSet(ByVal dsProducts As DataSet)
        For Each row As DataRow In dsProducts.Tables(0).Rows
            Dim product As New ProductInfo
            product.PKProductID = row(0)
            product.ProductType = row(1)
            If Not IsDBNull(row(2)) Then
                product.ProductDescription = row(2)
            Else
                product.ProductDescription = " "
            End If

            product.RecommendedPrice = row(3)
            product.SellingPrice = row(3)
            InsertProduct(product)
        Next
    End Sub
    ''' <summary>
    ''' Removes every product row, active or not, with no filter.
    ''' </summary>
    Public Shared Sub DeleteAllProducts()
        AccessHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, "Delete from [Product]")
    End Sub
    Public Shared Function GetAllProducts() As System.Data.DataSet

        ' Inactive products are hidden here but still returned by GetProductDetails.
        Return AccessHelper.ExecuteDataset(ConnectionString, CommandType.Text, "select * from product where Active=True")

    End Function

    ''' <summary>
    ''' Returns Nothing when no row matches. Each DBNull column leaves its field at 0 or Nothing;
    ''' for example, a SellingPrice that was never set reads back as 0.
    ''' </summary>
    Public Shared Function GetProductDetails(ByVal PKProductID As Integer) As ProductInfo

        Dim pPKProductID As New OleDbParameter("PKProductID", OleDbType.BigInt)
        pPKProductID.Value = PKProductID
        Dim dr As OleDbDataReader = AccessHelper.ExecuteReader(ConnectionString, CommandType.Text, "select * from product where PKProductID=?", pPKProductID)

        If dr.Read Then
            Dim newProduct As New ProductInfo
            If Not IsDBNull(dr("PKProductID")) Then
                newProduct.PKProductID = dr("PKProductID")
            End If
            If Not IsDBNull(dr("ProductType")) Then
                newProduct.ProductType = dr("ProductType")
            End If
            If Not IsDBNull(dr("ProductDescription")) Then
                newProduct.ProductDescription = dr("ProductDescription")
            End If
            If Not IsDBNull(dr("RecommendedPrice")) Then
                newProduct.RecommendedPrice = dr("RecommendedPrice")
            End If
            If Not IsDBNull(dr("SellingPrice")) Then
                newProduct.SellingPrice = dr("SellingPrice")
            End If
            dr.Close()
            Return newProduct
        Else
            dr.Close()
            Return Nothing
        End If

    End Function

#End Region

End Class
