Partial Class PlaceOrderDialog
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
    Friend WithEvents lblProductType As System.Windows.Forms.Label
    Friend WithEvents txtProductType As System.Windows.Forms.TextBox
    Friend WithEvents lblBranchID As System.Windows.Forms.Label
    Friend WithEvents txtBranchID As System.Windows.Forms.TextBox
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents btnPlaceOrder As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblProductType = New System.Windows.Forms.Label()
        Me.txtProductType = New System.Windows.Forms.TextBox()
        Me.lblBranchID = New System.Windows.Forms.Label()
        Me.txtBranchID = New System.Windows.Forms.TextBox()
        Me.lblPassword = New System.Windows.Forms.Label()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.btnPlaceOrder = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblProductType
        '
        Me.lblProductType.Location = New System.Drawing.Point(16, 16)
        Me.lblProductType.Name = "lblProductType"
        Me.lblProductType.Size = New System.Drawing.Size(96, 20)
        Me.lblProductType.TabIndex = 5
        Me.lblProductType.Text = "Product Type"
        Me.lblProductType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtProductType
        '
        Me.txtProductType.Location = New System.Drawing.Point(120, 16)
        Me.txtProductType.Name = "txtProductType"
        Me.txtProductType.ReadOnly = True
        Me.txtProductType.Size = New System.Drawing.Size(160, 20)
        Me.txtProductType.TabIndex = 4
        Me.txtProductType.TabStop = False
        '
        'lblBranchID
        '
        Me.lblBranchID.Location = New System.Drawing.Point(16, 48)
        Me.lblBranchID.Name = "lblBranchID"
        Me.lblBranchID.Size = New System.Drawing.Size(96, 20)
        Me.lblBranchID.TabIndex = 6
        Me.lblBranchID.Text = "Branch ID"
        Me.lblBranchID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBranchID
        '
        Me.txtBranchID.Location = New System.Drawing.Point(120, 48)
        Me.txtBranchID.Name = "txtBranchID"
        Me.txtBranchID.Size = New System.Drawing.Size(160, 20)
        Me.txtBranchID.TabIndex = 0
        '
        'lblPassword
        '
        Me.lblPassword.Location = New System.Drawing.Point(16, 80)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(96, 20)
        Me.lblPassword.TabIndex = 7
        Me.lblPassword.Text = "Branch Password"
        Me.lblPassword.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(120, 80)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(160, 20)
        Me.txtPassword.TabIndex = 1
        '
        'btnPlaceOrder
        '
        Me.btnPlaceOrder.Location = New System.Drawing.Point(104, 120)
        Me.btnPlaceOrder.Name = "btnPlaceOrder"
        Me.btnPlaceOrder.Size = New System.Drawing.Size(88, 24)
        Me.btnPlaceOrder.TabIndex = 2
        Me.btnPlaceOrder.Text = "Place Order"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(200, 120)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 24)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        '
        'PlaceOrderDialog
        '
        Me.AcceptButton = Me.btnPlaceOrder
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(296, 158)
        Me.Controls.Add(Me.lblProductType)
        Me.Controls.Add(Me.txtProductType)
        Me.Controls.Add(Me.lblBranchID)
        Me.Controls.Add(Me.txtBranchID)
        Me.Controls.Add(Me.lblPassword)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.btnPlaceOrder)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PlaceOrderDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Place Order"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
