<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SellForm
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
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dgSelling As System.Windows.Forms.DataGrid
    Friend WithEvents dgtsSelling As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents dgtbcProductType As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgtbcProductDescription As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents rbnAll As System.Windows.Forms.RadioButton
    Friend WithEvents rbnSold As System.Windows.Forms.RadioButton
    Friend WithEvents rbnAvailable As System.Windows.Forms.RadioButton
    Friend WithEvents dgtbcStatus As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgtbcOrderDateTime As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents btnSellSelectedTopUp As System.Windows.Forms.Button
    Friend WithEvents dtpToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents dgtbcSellingPrice As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgtbcOrderID As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtSellingPriceTotal As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(SellForm))
        Me.rbnAll = New System.Windows.Forms.RadioButton
        Me.rbnSold = New System.Windows.Forms.RadioButton
        Me.rbnAvailable = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.dtpToDate = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.dtpFromDate = New System.Windows.Forms.DateTimePicker
        Me.dgSelling = New System.Windows.Forms.DataGrid
        Me.dgtsSelling = New System.Windows.Forms.DataGridTableStyle
        Me.dgtbcOrderID = New System.Windows.Forms.DataGridTextBoxColumn
        Me.dgtbcProductType = New System.Windows.Forms.DataGridTextBoxColumn
        Me.dgtbcProductDescription = New System.Windows.Forms.DataGridTextBoxColumn
        Me.dgtbcSellingPrice = New System.Windows.Forms.DataGridTextBoxColumn
        Me.dgtbcStatus = New System.Windows.Forms.DataGridTextBoxColumn
        Me.dgtbcOrderDateTime = New System.Windows.Forms.DataGridTextBoxColumn
        Me.btnSellSelectedTopUp = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.txtSellingPriceTotal = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        CType(Me.dgSelling, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rbnAll
        '
        Me.rbnAll.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.rbnAll.Location = New System.Drawing.Point(314, 8)
        Me.rbnAll.Name = "rbnAll"
        Me.rbnAll.Size = New System.Drawing.Size(48, 24)
        Me.rbnAll.TabIndex = 0
        Me.rbnAll.Text = "All"
        '
        'rbnSold
        '
        Me.rbnSold.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.rbnSold.Location = New System.Drawing.Point(376, 8)
        Me.rbnSold.Name = "rbnSold"
        Me.rbnSold.Size = New System.Drawing.Size(48, 24)
        Me.rbnSold.TabIndex = 1
        Me.rbnSold.Text = "Sold"
        '
        'rbnAvailable
        '
        Me.rbnAvailable.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.rbnAvailable.Checked = True
        Me.rbnAvailable.Location = New System.Drawing.Point(438, 8)
        Me.rbnAvailable.Name = "rbnAvailable"
        Me.rbnAvailable.Size = New System.Drawing.Size(72, 24)
        Me.rbnAvailable.TabIndex = 2
        Me.rbnAvailable.TabStop = True
        Me.rbnAvailable.Text = "Available"
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label1.Location = New System.Drawing.Point(428, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 24)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "To Date"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpToDate
        '
        Me.dtpToDate.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.dtpToDate.CustomFormat = "MM/dd/yyyy HH:mm:ss"
        Me.dtpToDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpToDate.Location = New System.Drawing.Point(484, 42)
        Me.dtpToDate.Name = "dtpToDate"
        Me.dtpToDate.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label2.Location = New System.Drawing.Point(140, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 24)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "From Date"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpFromDate
        '
        Me.dtpFromDate.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.dtpFromDate.CustomFormat = "MM/dd/yyyy HH:mm:ss"
        Me.dtpFromDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFromDate.Location = New System.Drawing.Point(212, 42)
        Me.dtpFromDate.Name = "dtpFromDate"
        Me.dtpFromDate.TabIndex = 3
        '
        'dgSelling
        '
        Me.dgSelling.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgSelling.DataMember = "Table"
        Me.dgSelling.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgSelling.Location = New System.Drawing.Point(3, 80)
        Me.dgSelling.Name = "dgSelling"
        Me.dgSelling.ReadOnly = True
        Me.dgSelling.Size = New System.Drawing.Size(813, 364)
        Me.dgSelling.TabIndex = 6
        Me.dgSelling.TableStyles.AddRange(New System.Windows.Forms.DataGridTableStyle() {Me.dgtsSelling})
        '
        'dgtsSelling
        '
        Me.dgtsSelling.DataGrid = Me.dgSelling
        Me.dgtsSelling.GridColumnStyles.AddRange(New System.Windows.Forms.DataGridColumnStyle() {Me.dgtbcOrderID, Me.dgtbcProductType, Me.dgtbcProductDescription, Me.dgtbcSellingPrice, Me.dgtbcStatus, Me.dgtbcOrderDateTime})
        Me.dgtsSelling.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgtsSelling.MappingName = "Table"
        '
        'dgtbcOrderID
        '
        Me.dgtbcOrderID.Format = ""
        Me.dgtbcOrderID.FormatInfo = Nothing
        Me.dgtbcOrderID.HeaderText = "Order ID"
        Me.dgtbcOrderID.MappingName = "PKOrderID"
        Me.dgtbcOrderID.Width = 75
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
        Me.dgtbcProductDescription.Width = 200
        '
        'dgtbcSellingPrice
        '
        Me.dgtbcSellingPrice.Alignment = System.Windows.Forms.HorizontalAlignment.Right
        Me.dgtbcSellingPrice.Format = "###,###,##0.00"
        Me.dgtbcSellingPrice.FormatInfo = Nothing
        Me.dgtbcSellingPrice.HeaderText = "Selling Price"
        Me.dgtbcSellingPrice.MappingName = "SellPrice"
        Me.dgtbcSellingPrice.Width = 110
        '
        'dgtbcStatus
        '
        Me.dgtbcStatus.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.dgtbcStatus.Format = ""
        Me.dgtbcStatus.FormatInfo = Nothing
        Me.dgtbcStatus.HeaderText = "Status"
        Me.dgtbcStatus.MappingName = "Status"
        Me.dgtbcStatus.Width = 120
        '
        'dgtbcOrderDateTime
        '
        Me.dgtbcOrderDateTime.Alignment = System.Windows.Forms.HorizontalAlignment.Right
        Me.dgtbcOrderDateTime.Format = "MM/dd/yy HH:mm:ss"
        Me.dgtbcOrderDateTime.FormatInfo = Nothing
        Me.dgtbcOrderDateTime.HeaderText = "Order Date"
        Me.dgtbcOrderDateTime.MappingName = "OrderDateTime"
        Me.dgtbcOrderDateTime.NullText = "Not Available"
        Me.dgtbcOrderDateTime.Width = 150
        '
        'btnSellSelectedTopUp
        '
        Me.btnSellSelectedTopUp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSellSelectedTopUp.Location = New System.Drawing.Point(572, 448)
        Me.btnSellSelectedTopUp.Name = "btnSellSelectedTopUp"
        Me.btnSellSelectedTopUp.Size = New System.Drawing.Size(120, 24)
        Me.btnSellSelectedTopUp.TabIndex = 5
        Me.btnSellSelectedTopUp.Text = "Sell Selected TopUp"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(700, 448)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(120, 24)
        Me.btnClose.TabIndex = 5
        Me.btnClose.Text = "Close"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(24, 24)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(72, 40)
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'txtSellingPriceTotal
        '
        Me.txtSellingPriceTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSellingPriceTotal.Location = New System.Drawing.Point(376, 448)
        Me.txtSellingPriceTotal.Name = "txtSellingPriceTotal"
        Me.txtSellingPriceTotal.ReadOnly = True
        Me.txtSellingPriceTotal.Size = New System.Drawing.Size(120, 20)
        Me.txtSellingPriceTotal.TabIndex = 21
        Me.txtSellingPriceTotal.Text = "0.00"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label3.Location = New System.Drawing.Point(272, 450)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 16)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "Selling Price Total"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SellForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(824, 473)
        Me.Controls.Add(Me.txtSellingPriceTotal)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btnSellSelectedTopUp)
        Me.Controls.Add(Me.dgSelling)
        Me.Controls.Add(Me.dtpToDate)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.rbnAll)
        Me.Controls.Add(Me.rbnSold)
        Me.Controls.Add(Me.rbnAvailable)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dtpFromDate)
        Me.Controls.Add(Me.btnClose)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "SellForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sales Details"
        CType(Me.dgSelling, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
