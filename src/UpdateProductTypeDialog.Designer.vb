Partial Class UpdateProductTypeDialog
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents dgProducts As System.Windows.Forms.DataGrid
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents dgtsProduct As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents dgtbcProductType As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgtbcProductDescription As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgtbcRecommendedPrice As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgtbcSellingPrice As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents cn As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daProduct As System.Data.OleDb.OleDbDataAdapter
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(UpdateProductTypeDialog))
        Me.dgProducts = New System.Windows.Forms.DataGrid
        Me.dgtsProduct = New System.Windows.Forms.DataGridTableStyle
        Me.dgtbcProductType = New System.Windows.Forms.DataGridTextBoxColumn
        Me.dgtbcProductDescription = New System.Windows.Forms.DataGridTextBoxColumn
        Me.dgtbcRecommendedPrice = New System.Windows.Forms.DataGridTextBoxColumn
        Me.dgtbcSellingPrice = New System.Windows.Forms.DataGridTextBoxColumn
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnUpdate = New System.Windows.Forms.Button
        Me.cn = New System.Data.OleDb.OleDbConnection
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.daProduct = New System.Data.OleDb.OleDbDataAdapter
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        CType(Me.dgProducts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgProducts
        '
        Me.dgProducts.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgProducts.CaptionText = "All Products"
        Me.dgProducts.DataMember = "Product"
        Me.dgProducts.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgProducts.Location = New System.Drawing.Point(0, 0)
        Me.dgProducts.Name = "dgProducts"
        Me.dgProducts.ReadOnly = True
        Me.dgProducts.Size = New System.Drawing.Size(712, 336)
        Me.dgProducts.TabIndex = 2
        Me.dgProducts.TableStyles.AddRange(New System.Windows.Forms.DataGridTableStyle() {Me.dgtsProduct})
        '
        'dgtsProduct
        '
        Me.dgtsProduct.DataGrid = Me.dgProducts
        Me.dgtsProduct.GridColumnStyles.AddRange(New System.Windows.Forms.DataGridColumnStyle() {Me.dgtbcProductType, Me.dgtbcProductDescription, Me.dgtbcRecommendedPrice, Me.dgtbcSellingPrice})
        Me.dgtsProduct.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgtsProduct.MappingName = "Product"
        '
        'dgtbcProductType
        '
        Me.dgtbcProductType.Format = ""
        Me.dgtbcProductType.FormatInfo = Nothing
        Me.dgtbcProductType.HeaderText = "Product Type"
        Me.dgtbcProductType.MappingName = "ProductType"
        Me.dgtbcProductType.Width = 75
        '
        'dgtbcProductDescription
        '
        Me.dgtbcProductDescription.Format = ""
        Me.dgtbcProductDescription.FormatInfo = Nothing
        Me.dgtbcProductDescription.HeaderText = "Product Description"
        Me.dgtbcProductDescription.MappingName = "ProductDescription"
        Me.dgtbcProductDescription.Width = 150
        '
        'dgtbcRecommendedPrice
        '
        Me.dgtbcRecommendedPrice.Format = "###,###,##0.00"
        Me.dgtbcRecommendedPrice.FormatInfo = Nothing
        Me.dgtbcRecommendedPrice.HeaderText = "Recommended Price"
        Me.dgtbcRecommendedPrice.MappingName = "RecommendedPrice"
        Me.dgtbcRecommendedPrice.Width = 150
        '
        'dgtbcSellingPrice
        '
        Me.dgtbcSellingPrice.Format = "###,###,##0.00"
        Me.dgtbcSellingPrice.FormatInfo = Nothing
        Me.dgtbcSellingPrice.HeaderText = "Selling Price"
        Me.dgtbcSellingPrice.MappingName = "SellingPrice"
        Me.dgtbcSellingPrice.NullText = "0"
        Me.dgtbcSellingPrice.Width = 150
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(629, 348)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Close"
        '
        'btnUpdate
        '
        Me.btnUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUpdate.Location = New System.Drawing.Point(544, 348)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.TabIndex = 0
        Me.btnUpdate.Text = "Update"
        '
        'cn
        '
        Me.cn.ConnectionString = "Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Registry Path=;Jet OLEDB:Database Lo" & _
            "cking Mode=1;Jet OLEDB:Database Password=<database-password>;Data Source=""D:\APPLICATIONS\P" & _
            "OS\bin\ClientPOS.mdb"";Password=;Jet OLEDB:Engine Type=5;Jet OLEDB:Global Bulk T" & _
            "ransactions=1;Provider=""Microsoft.Jet.OLEDB.4.0"";Jet OLEDB:System database=;Jet " & _
            "OLEDB:SFP=False;Extended Properties=;Mode=Share Deny None;Jet OLEDB:New Database" & _
            " Password=;Jet OLEDB:Create System Database=False;Jet OLEDB:Don't Copy Locale on" & _
            " Compact=False;Jet OLEDB:Compact Without Replica Repair=False;User ID=Admin;Jet " & _
            "OLEDB:Encrypt Database=False"
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT Active, PKProductId, ProductDescription, ProductType, RecommendedPrice, Se" & _
            "llingPrice FROM Product"
        Me.OleDbSelectCommand1.Connection = Me.cn
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO Product(Active, PKProductId, ProductDescription, ProductType, Recommen" & _
            "dedPrice, SellingPrice) VALUES (?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.cn
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Active", System.Data.OleDb.OleDbType.[Boolean], 2, "Active"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PKProductId", System.Data.OleDb.OleDbType.SmallInt, 0, "PKProductId"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ProductDescription", System.Data.OleDb.OleDbType.VarWChar, 255, "ProductDescription"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ProductType", System.Data.OleDb.OleDbType.VarWChar, 50, "ProductType"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("RecommendedPrice", System.Data.OleDb.OleDbType.Currency, 0, "RecommendedPrice"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("SellingPrice", System.Data.OleDb.OleDbType.Currency, 0, "SellingPrice"))
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE Product SET Active = ?, PKProductId = ?, ProductDescription = ?, ProductTy" & _
            "pe = ?, RecommendedPrice = ?, SellingPrice = ? WHERE (PKProductId = ?) AND (Acti" & _
            "ve = ?) AND (ProductDescription = ? OR ? IS NULL AND ProductDescription IS NULL" & _
            ") AND (ProductType = ? OR ? IS NULL AND ProductType IS NULL) AND (RecommendedPr" & _
            "ice = ? OR ? IS NULL AND RecommendedPrice IS NULL) AND (SellingPrice = ? OR ? IS" & _
            " NULL AND SellingPrice IS NULL)"
        Me.OleDbUpdateCommand1.Connection = Me.cn
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Active", System.Data.OleDb.OleDbType.[Boolean], 2, "Active"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("PKProductId", System.Data.OleDb.OleDbType.SmallInt, 0, "PKProductId"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ProductDescription", System.Data.OleDb.OleDbType.VarWChar, 255, "ProductDescription"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ProductType", System.Data.OleDb.OleDbType.VarWChar, 50, "ProductType"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("RecommendedPrice", System.Data.OleDb.OleDbType.Currency, 0, "RecommendedPrice"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("SellingPrice", System.Data.OleDb.OleDbType.Currency, 0, "SellingPrice"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PKProductId", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PKProductId", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Active", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Active", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ProductDescription", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ProductDescription", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ProductDescription1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ProductDescription", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ProductType", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ProductType", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ProductType1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ProductType", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_RecommendedPrice", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RecommendedPrice", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_RecommendedPrice1", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RecommendedPrice", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SellingPrice", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SellingPrice", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SellingPrice1", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SellingPrice", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM Product WHERE (PKProductId = ?) AND (Active = ?) AND (ProductDescript" & _
            "ion = ? OR ? IS NULL AND ProductDescription IS NULL) AND (ProductType = ? OR ? I" & _
            "S NULL AND ProductType IS NULL) AND (RecommendedPrice = ? OR ? IS NULL AND Recom" & _
            "mendedPrice IS NULL) AND (SellingPrice = ? OR ? IS NULL AND SellingPrice IS NULL" & _
            ")"
        Me.OleDbDeleteCommand1.Connection = Me.cn
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PKProductId", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PKProductId", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Active", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Active", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ProductDescription", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ProductDescription", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ProductDescription1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ProductDescription", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ProductType", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ProductType", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ProductType1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ProductType", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_RecommendedPrice", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RecommendedPrice", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_RecommendedPrice1", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RecommendedPrice", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SellingPrice", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SellingPrice", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SellingPrice1", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SellingPrice", System.Data.DataRowVersion.Original, Nothing))
        '
        'daProduct
        '
        Me.daProduct.DeleteCommand = Me.OleDbDeleteCommand1
        Me.daProduct.InsertCommand = Me.OleDbInsertCommand1
        Me.daProduct.SelectCommand = Me.OleDbSelectCommand1
        Me.daProduct.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Product", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Active", "Active"), New System.Data.Common.DataColumnMapping("PKProductId", "PKProductId"), New System.Data.Common.DataColumnMapping("ProductDescription", "ProductDescription"), New System.Data.Common.DataColumnMapping("ProductType", "ProductType"), New System.Data.Common.DataColumnMapping("RecommendedPrice", "RecommendedPrice"), New System.Data.Common.DataColumnMapping("SellingPrice", "SellingPrice")})})
        Me.daProduct.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(488, 336)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 40)
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'UpdateProductTypeDialog
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(704, 373)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.dgProducts)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "UpdateProductTypeDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Update Products"
        CType(Me.dgProducts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
