Partial Class OrderReportForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents dgSelling As System.Windows.Forms.DataGrid
    Friend WithEvents dtpToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rbnAll As System.Windows.Forms.RadioButton
    Friend WithEvents rbnSold As System.Windows.Forms.RadioButton
    Friend WithEvents rbnAvailable As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpFromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dgtsOrders As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents dgtbcProductType As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgtbcProductDescription As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgtbcBalanceLeft As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgtbcStatus As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgtbcOrderDateTime As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents btnReport As System.Windows.Forms.Button
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents dgtbcOrderID As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents dgtbcSellPrice As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSellingPriceTotal As System.Windows.Forms.TextBox
    Friend WithEvents dgtbcSellDateTime As System.Windows.Forms.DataGridTextBoxColumn

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(OrderReportForm))
        Me.dgSelling = New System.Windows.Forms.DataGrid
        Me.dgtsOrders = New System.Windows.Forms.DataGridTableStyle
        Me.dgtbcOrderID = New System.Windows.Forms.DataGridTextBoxColumn
        Me.dgtbcProductType = New System.Windows.Forms.DataGridTextBoxColumn
        Me.dgtbcProductDescription = New System.Windows.Forms.DataGridTextBoxColumn
        Me.dgtbcStatus = New System.Windows.Forms.DataGridTextBoxColumn
        Me.dgtbcBalanceLeft = New System.Windows.Forms.DataGridTextBoxColumn
        Me.dgtbcOrderDateTime = New System.Windows.Forms.DataGridTextBoxColumn
        Me.dgtbcSellPrice = New System.Windows.Forms.DataGridTextBoxColumn
        Me.dgtbcSellDateTime = New System.Windows.Forms.DataGridTextBoxColumn
        Me.dtpToDate = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.rbnAll = New System.Windows.Forms.RadioButton
        Me.rbnSold = New System.Windows.Forms.RadioButton
        Me.rbnAvailable = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.dtpFromDate = New System.Windows.Forms.DateTimePicker
        Me.btnReport = New System.Windows.Forms.Button
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtSellingPriceTotal = New System.Windows.Forms.TextBox
        CType(Me.dgSelling, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgSelling
        '
        Me.dgSelling.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgSelling.DataMember = "Table"
        Me.dgSelling.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgSelling.Location = New System.Drawing.Point(5, 72)
        Me.dgSelling.Name = "dgSelling"
        Me.dgSelling.ReadOnly = True
        Me.dgSelling.Size = New System.Drawing.Size(883, 472)
        Me.dgSelling.TabIndex = 13
        Me.dgSelling.TableStyles.AddRange(New System.Windows.Forms.DataGridTableStyle() {Me.dgtsOrders})
        '
        'dgtsOrders
        '
        Me.dgtsOrders.DataGrid = Me.dgSelling
        Me.dgtsOrders.GridColumnStyles.AddRange(New System.Windows.Forms.DataGridColumnStyle() {Me.dgtbcOrderID, Me.dgtbcProductType, Me.dgtbcProductDescription, Me.dgtbcStatus, Me.dgtbcBalanceLeft, Me.dgtbcOrderDateTime, Me.dgtbcSellPrice, Me.dgtbcSellDateTime})
        Me.dgtsOrders.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgtsOrders.MappingName = "Table"
        '
        'dgtbcOrderID
        '
        Me.dgtbcOrderID.Format = ""
        Me.dgtbcOrderID.FormatInfo = Nothing
        Me.dgtbcOrderID.HeaderText = "Order ID"
        Me.dgtbcOrderID.MappingName = "PKOrderID"
        Me.dgtbcOrderID.Width = 60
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
        'dgtbcStatus
        '
        Me.dgtbcStatus.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.dgtbcStatus.Format = ""
        Me.dgtbcStatus.FormatInfo = Nothing
        Me.dgtbcStatus.HeaderText = "Status"
        Me.dgtbcStatus.MappingName = "Status"
        Me.dgtbcStatus.Width = 60
        '
        'dgtbcBalanceLeft
        '
        Me.dgtbcBalanceLeft.Alignment = System.Windows.Forms.HorizontalAlignment.Right
        Me.dgtbcBalanceLeft.Format = "###,###,##0.00"
        Me.dgtbcBalanceLeft.FormatInfo = Nothing
        Me.dgtbcBalanceLeft.HeaderText = "Balance Left"
        Me.dgtbcBalanceLeft.MappingName = "BalanceLeft"
        Me.dgtbcBalanceLeft.Width = 103
        '
        'dgtbcOrderDateTime
        '
        Me.dgtbcOrderDateTime.Alignment = System.Windows.Forms.HorizontalAlignment.Right
        Me.dgtbcOrderDateTime.Format = "MM/dd/yy HH:mm:ss"
        Me.dgtbcOrderDateTime.FormatInfo = Nothing
        Me.dgtbcOrderDateTime.HeaderText = "Order Date"
        Me.dgtbcOrderDateTime.MappingName = "OrderDateTime"
        Me.dgtbcOrderDateTime.Width = 120
        '
        'dgtbcSellPrice
        '
        Me.dgtbcSellPrice.Alignment = System.Windows.Forms.HorizontalAlignment.Right
        Me.dgtbcSellPrice.Format = "###,###,##0.00"
        Me.dgtbcSellPrice.FormatInfo = Nothing
        Me.dgtbcSellPrice.HeaderText = "Selling Price"
        Me.dgtbcSellPrice.MappingName = "SellPrice"
        Me.dgtbcSellPrice.Width = 103
        '
        'dgtbcSellDateTime
        '
        Me.dgtbcSellDateTime.Alignment = System.Windows.Forms.HorizontalAlignment.Right
        Me.dgtbcSellDateTime.Format = "MM/dd/yy HH:mm:ss"
        Me.dgtbcSellDateTime.FormatInfo = Nothing
        Me.dgtbcSellDateTime.HeaderText = "Sold Date"
        Me.dgtbcSellDateTime.MappingName = "SellDateTime"
        Me.dgtbcSellDateTime.Width = 120
        '
        'dtpToDate
        '
        Me.dtpToDate.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.dtpToDate.CustomFormat = "MM/dd/yy HH:mm:ss"
        Me.dtpToDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpToDate.Location = New System.Drawing.Point(602, 40)
        Me.dtpToDate.Name = "dtpToDate"
        Me.dtpToDate.Size = New System.Drawing.Size(144, 20)
        Me.dtpToDate.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label1.Location = New System.Drawing.Point(490, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "To Date and Time"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rbnAll
        '
        Me.rbnAll.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.rbnAll.Checked = True
        Me.rbnAll.Location = New System.Drawing.Point(354, 8)
        Me.rbnAll.Name = "rbnAll"
        Me.rbnAll.Size = New System.Drawing.Size(48, 24)
        Me.rbnAll.TabIndex = 0
        Me.rbnAll.TabStop = True
        Me.rbnAll.Text = "All"
        '
        'rbnSold
        '
        Me.rbnSold.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.rbnSold.Location = New System.Drawing.Point(410, 8)
        Me.rbnSold.Name = "rbnSold"
        Me.rbnSold.Size = New System.Drawing.Size(48, 24)
        Me.rbnSold.TabIndex = 1
        Me.rbnSold.Text = "Sold"
        '
        'rbnAvailable
        '
        Me.rbnAvailable.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.rbnAvailable.Location = New System.Drawing.Point(466, 8)
        Me.rbnAvailable.Name = "rbnAvailable"
        Me.rbnAvailable.Size = New System.Drawing.Size(72, 24)
        Me.rbnAvailable.TabIndex = 2
        Me.rbnAvailable.Text = "Available"
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label2.Location = New System.Drawing.Point(122, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 16)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "From Date and Time"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpFromDate
        '
        Me.dtpFromDate.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.dtpFromDate.CustomFormat = "MM/dd/yy HH:mm:ss"
        Me.dtpFromDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFromDate.Location = New System.Drawing.Point(234, 40)
        Me.dtpFromDate.Name = "dtpFromDate"
        Me.dtpFromDate.Size = New System.Drawing.Size(160, 20)
        Me.dtpFromDate.TabIndex = 3
        '
        'btnReport
        '
        Me.btnReport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReport.Location = New System.Drawing.Point(685, 548)
        Me.btnReport.Name = "btnReport"
        Me.btnReport.Size = New System.Drawing.Size(96, 24)
        Me.btnReport.TabIndex = 16
        Me.btnReport.Text = "Print"
        '
        'btnRefresh
        '
        Me.btnRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefresh.Location = New System.Drawing.Point(581, 548)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(96, 24)
        Me.btnRefresh.TabIndex = 14
        Me.btnRefresh.Text = "Refresh"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(789, 548)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(96, 24)
        Me.btnClose.TabIndex = 15
        Me.btnClose.Text = "Close"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(24, 16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(80, 40)
        Me.PictureBox1.TabIndex = 17
        Me.PictureBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label3.Location = New System.Drawing.Point(320, 552)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 16)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Selling Price Total"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSellingPriceTotal
        '
        Me.txtSellingPriceTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSellingPriceTotal.Location = New System.Drawing.Point(424, 550)
        Me.txtSellingPriceTotal.Name = "txtSellingPriceTotal"
        Me.txtSellingPriceTotal.ReadOnly = True
        Me.txtSellingPriceTotal.Size = New System.Drawing.Size(120, 20)
        Me.txtSellingPriceTotal.TabIndex = 19
        Me.txtSellingPriceTotal.Text = "0.00"
        '
        'OrderReportForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(892, 573)
        Me.Controls.Add(Me.txtSellingPriceTotal)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btnReport)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.dgSelling)
        Me.Controls.Add(Me.dtpToDate)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.rbnAll)
        Me.Controls.Add(Me.rbnSold)
        Me.Controls.Add(Me.rbnAvailable)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dtpFromDate)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "OrderReportForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Orders"
        CType(Me.dgSelling, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
