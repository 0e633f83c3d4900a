' Shows the local Product table in a read-only grid, filtered to active rows, and syncs that table
' with the product list from a web service. A sync first marks every local product inactive. It
' then updates each product the server returns, or adds it if missing, and marks it active, so
' products the server no longer lists stay inactive and leave the grid. Load, sync and lookup all
' share the local dataset, so Load must fill it before the other two run.
Imports System.Configuration
Imports POS.POService

Public Class UpdateProductTypeDialog

    ''' <summary>
    ''' Server rows are read by position: column 0 is the ID, then type, description and recommended
    ''' price.
    ''' </summary>
    Private dsServerProduct As DataSet
    Private dsLocalProduct As New System.Data.DataSet

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub UpdateProductTypeDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        cn.ConnectionString = Helper.GetConnectionString

        ' Brings in the primary key, so adding a row whose ID already exists fails instead of
        ' creating a duplicate.
        daProduct.MissingSchemaAction = MissingSchemaAction.AddWithKey
        daProduct.Fill(dsLocalProduct, "Product")
        dsLocalProduct.Tables(0).DefaultView.RowFilter = "Active=True"
        ' The grid is read-only, so its list takes no new rows: under Mono a grid whose list allows
        ' them edits a row that isn't there when it takes the focus with an empty list.
        dsLocalProduct.Tables(0).DefaultView.AllowNew = False
        dgProducts.SetDataBinding(dsLocalProduct.Tables(0).DefaultView(), "")

    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub


    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Try

            Dim objPosService As New POService.PosService()
            Dim objSysConfig As New AppSettingsReader()
            ' The service address comes from the "url" app setting and is read again on every
            ' click.
            objPosService.Url = CType(objSysConfig.GetValue("url", GetType(String)), String)
            dsServerProduct = objPosService.GetAllProducts()

            Dim i As Integer
            Dim returnedRow() As DataRow
            Dim newRow As DataRow

            ' Example: local IDs 1, 2 and 3 with server IDs 1 and 3 leave product 2 inactive after
            ' the loop.
            For i = 0 To dsLocalProduct.Tables(0).Rows.Count() - 1
                dsLocalProduct.Tables(0).Rows(i)("Active") = False
            Next

            For i = 0 To dsServerProduct.Tables(0).Rows.Count() - 1

                ' The filter is built by joining the server ID into the expression, so it only
                ' matches correctly for numeric IDs.
                returnedRow = dsLocalProduct.Tables(0).Select("PKProductId=" & dsServerProduct.Tables(0).Rows(i).Item(0))

                If returnedRow.Length = 0 Then
                    newRow = dsLocalProduct.Tables(0).NewRow()
                    newRow("PKProductID") = dsServerProduct.Tables(0).Rows(i).Item(0)
                    newRow("ProductType") = dsServerProduct.Tables(0).Rows(i).Item(1)
                    newRow("ProductDescription") = dsServerProduct.Tables(0).Rows(i).Item(2)
                    newRow("RecommendedPrice") = dsServerProduct.Tables(0).Rows(i).Item(3)
                    newRow("Active") = True
                    dsLocalProduct.Tables(0).Rows.Add(newRow)

                Else
                    returnedRow(0)("ProductType") = dsServerProduct.Tables(0).Rows(i).Item(1)
                    returnedRow(0)("ProductDescription") = dsServerProduct.Tables(0).Rows(i).Item(2)
                    returnedRow(0)("RecommendedPrice") = dsServerProduct.Tables(0).Rows(i).Item(3)
                    returnedRow(0)("Active") = True
                End If

            Next

            ' Writes the inserts and changes back to the database in one call.
            daProduct.Update(dsLocalProduct)
            ' The filter is applied again and the grid rebound so it shows only the newly active
            ' set.
            dsLocalProduct.Tables(0).DefaultView.RowFilter = "Active=True"
            dgProducts.SetDataBinding(dsLocalProduct.Tables(0).DefaultView(), "")
        Catch err As System.Net.WebException
            MsgBox(err.Message, , "Could not Connect to Server")
        Catch err As Exception
            ErrorLog.LogError(err)
            ' Changes that were not saved are dropped, so the grid does not show them.
            dsLocalProduct.RejectChanges()
        End Try

    End Sub

    ''' <summary>
    ''' Scans every row, inactive ones included, by comparing column 0 with the ID, and returns
    ''' Nothing when none matches.
    ''' </summary>
    Private Function FindLocalProduct(ByVal productid As Integer) As ProductInfo
        Dim i As Integer
        For i = 0 To dsLocalProduct.Tables(0).Rows.Count() - 1
            If productid = dsLocalProduct.Tables(0).Rows(i).Item(0) Then
                Dim aProduct As New ProductInfo
                aProduct.PKProductID = dsLocalProduct.Tables(0).Rows(i).Item("PKProductID")
                aProduct.ProductDescription = dsLocalProduct.Tables(0).Rows(i).Item("ProductDescription")
                aProduct.ProductType = dsLocalProduct.Tables(0).Rows(i).Item("ProductType")
                aProduct.RecommendedPrice = dsLocalProduct.Tables(0).Rows(i).Item("RecommendedPrice")
                aProduct.SellingPrice = dsLocalProduct.Tables(0).Rows(i).Item("SellingPrice")
                Return aProduct
            End If
        Next
        Return Nothing
    End Function
End Class
