Partial Public Class SellingPriceForm
    Inherits System.Windows.Forms.Form

	Friend WithEvents dgtsProduct As System.Windows.Forms.DataGridTableStyle
	Friend WithEvents btnClose As System.Windows.Forms.Button
	Friend WithEvents dgtbcRecommendedPrice As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents btnUpdateSellingPrice As System.Windows.Forms.Button
    Friend WithEvents dgSellingPrice As System.Windows.Forms.DataGrid
    Friend WithEvents dgtbcProductType As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgtbcProductDescription As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgtbcSellingPrice As System.Windows.Forms.DataGridTextBoxColumn
	' Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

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
    'Do not modify the following code with the code editor. The
    'Windows Form Designer can modify it.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = _
        New System.Resources.ResourceManager(GetType(SellingPriceForm))
        Me.dgSellingPrice = New System.Windows.Forms.DataGrid
	Me.dgtsProduct = New System.Windows.Forms.DataGridTableStyle
	Me.dgtbcProductType = New System.Windows.Forms.DataGridTextBoxColumn
	Me.dgtbcProductDescription = New System.Windows.Forms.DataGridTextBoxColumn
		Me.dgtbcRecommendedPrice = New System.Windows.Forms.DataGridTextBoxColumn
		Me.dgtbcSellingPrice = New System.Windows.Forms.DataGridTextBoxColumn
        Me.btnUpdateSellingPrice = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        CType(Me.dgSellingPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgSellingPrice
        '
        Me.dgSellingPrice.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgSellingPrice.DataMember = "Table"
        Me.dgSellingPrice.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgSellingPrice.Location = New System.Drawing.Point(8, 0)
        Me.dgSellingPrice.Name = "dgSellingPrice"
        Me.dgSellingPrice.ReadOnly = True
        Me.dgSellingPrice.Size = New System.Drawing.Size(504, 344)
        Me.dgSellingPrice.TabIndex = 0
        Me.dgSellingPrice.TableStyles.AddRange(New System.Windows.Forms.DataGridTableStyle() {Me.dgtsProduct})
        '
        'dgtsProduct
        '
        Me.dgtsProduct.DataGrid = Me.dgSellingPrice
        Me.dgtsProduct.GridColumnStyles.AddRange(New System.Windows.Forms.DataGridColumnStyle() {Me.dgtbcProductType, Me.dgtbcProductDescription, Me.dgtbcRecommendedPrice, Me.dgtbcSellingPrice})
        Me.dgtsProduct.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgtsProduct.MappingName = "Table"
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
        Me.dgtbcRecommendedPrice.HeaderText = "RecommendedPrice"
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
        Me.dgtbcSellingPrice.Width = 75
        '
        'btnUpdateSellingPrice
        '
        Me.btnUpdateSellingPrice.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUpdateSellingPrice.Location = New System.Drawing.Point(256, 355)
        Me.btnUpdateSellingPrice.Name = "btnUpdateSellingPrice"
        Me.btnUpdateSellingPrice.Size = New System.Drawing.Size(120, 23)
        Me.btnUpdateSellingPrice.TabIndex = 1
        Me.btnUpdateSellingPrice.Text = "Update Selling Price"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(385, 355)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(120, 23)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Close"
        '
        'SellingPriceForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(512, 381)
        Me.Controls.Add(Me.btnUpdateSellingPrice)
        Me.Controls.Add(Me.dgSellingPrice)
        Me.Controls.Add(Me.btnClose)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "SellingPriceForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Selling Price Form"
        CType(Me.dgSellingPrice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
