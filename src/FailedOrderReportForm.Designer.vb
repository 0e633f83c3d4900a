<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FailedOrderReportForm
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

    Friend WithEvents btnReport As System.Windows.Forms.Button
    Friend WithEvents dgFailedOrders As System.Windows.Forms.DataGrid
    Friend WithEvents dgtsFailedOrders As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents dgtbcBranchID As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgtbcProductType As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgtbcIPAddress As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgtbcReason As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgtbcUserName As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgtbcOrderDateTime As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnReport = New System.Windows.Forms.Button()
        Me.dgFailedOrders = New System.Windows.Forms.DataGrid()
        Me.dgtsFailedOrders = New System.Windows.Forms.DataGridTableStyle()
        Me.dgtbcBranchID = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.dgtbcProductType = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.dgtbcIPAddress = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.dgtbcReason = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.dgtbcUserName = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.dgtbcOrderDateTime = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        CType(Me.dgFailedOrders, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnReport
        '
        Me.btnReport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReport.Location = New System.Drawing.Point(688, 549)
        Me.btnReport.Name = "btnReport"
        Me.btnReport.Size = New System.Drawing.Size(96, 24)
        Me.btnReport.TabIndex = 2
        Me.btnReport.Text = "Print"
        '
        'dgFailedOrders
        '
        Me.dgFailedOrders.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgFailedOrders.CaptionText = "Failed Orders"
        Me.dgFailedOrders.DataMember = "FailedOrders"
        Me.dgFailedOrders.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgFailedOrders.Location = New System.Drawing.Point(0, 0)
        Me.dgFailedOrders.Name = "dgFailedOrders"
        Me.dgFailedOrders.ReadOnly = True
        Me.dgFailedOrders.Size = New System.Drawing.Size(892, 544)
        Me.dgFailedOrders.TabIndex = 0
        Me.dgFailedOrders.TableStyles.AddRange(New System.Windows.Forms.DataGridTableStyle() {Me.dgtsFailedOrders})
        '
        'dgtsFailedOrders
        '
        Me.dgtsFailedOrders.DataGrid = Me.dgFailedOrders
        Me.dgtsFailedOrders.GridColumnStyles.AddRange(New System.Windows.Forms.DataGridColumnStyle() {Me.dgtbcUserName, Me.dgtbcReason, Me.dgtbcOrderDateTime, Me.dgtbcBranchID, Me.dgtbcProductType, Me.dgtbcIPAddress})
        Me.dgtsFailedOrders.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgtsFailedOrders.MappingName = "FailedOrders"
        '
        'dgtbcBranchID
        '
        Me.dgtbcBranchID.Format = ""
        Me.dgtbcBranchID.FormatInfo = Nothing
        Me.dgtbcBranchID.MappingName = "BranchID"
        Me.dgtbcBranchID.NullText = ""
        Me.dgtbcBranchID.Width = 0
        '
        'dgtbcProductType
        '
        Me.dgtbcProductType.Format = ""
        Me.dgtbcProductType.FormatInfo = Nothing
        Me.dgtbcProductType.MappingName = "ProductType"
        Me.dgtbcProductType.NullText = ""
        Me.dgtbcProductType.Width = 0
        '
        'dgtbcIPAddress
        '
        Me.dgtbcIPAddress.Format = ""
        Me.dgtbcIPAddress.FormatInfo = Nothing
        Me.dgtbcIPAddress.MappingName = "IPAddress"
        Me.dgtbcIPAddress.NullText = ""
        Me.dgtbcIPAddress.Width = 0
        '
        'dgtbcReason
        '
        Me.dgtbcReason.Format = ""
        Me.dgtbcReason.FormatInfo = Nothing
        Me.dgtbcReason.HeaderText = "Reason"
        Me.dgtbcReason.MappingName = "Reason"
        Me.dgtbcReason.Width = 350
        '
        'dgtbcUserName
        '
        Me.dgtbcUserName.Format = ""
        Me.dgtbcUserName.FormatInfo = Nothing
        Me.dgtbcUserName.HeaderText = "User Name"
        Me.dgtbcUserName.MappingName = "UserName"
        Me.dgtbcUserName.NullText = ""
        Me.dgtbcUserName.Width = 75
        '
        'dgtbcOrderDateTime
        '
        Me.dgtbcOrderDateTime.Format = ""
        Me.dgtbcOrderDateTime.FormatInfo = Nothing
        Me.dgtbcOrderDateTime.HeaderText = "Date Time"
        Me.dgtbcOrderDateTime.MappingName = "OrderDateTime"
        Me.dgtbcOrderDateTime.NullText = ""
        Me.dgtbcOrderDateTime.Width = 200
        '
        'btnRefresh
        '
        Me.btnRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefresh.Location = New System.Drawing.Point(584, 549)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(96, 24)
        Me.btnRefresh.TabIndex = 1
        Me.btnRefresh.Text = "Refresh"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(792, 549)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(96, 24)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "Close"
        '
        'FailedOrderReportForm
        '
        Me.AcceptButton = Me.btnReport
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(892, 573)
        Me.Controls.Add(Me.btnReport)
        Me.Controls.Add(Me.dgFailedOrders)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.btnClose)
        Me.Name = "FailedOrderReportForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Failed Orders"
        CType(Me.dgFailedOrders, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
