Partial Class SellSelectedTopDialog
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
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents lblTopUpNumber As System.Windows.Forms.Label
    Friend WithEvents txtTopUpNumber As System.Windows.Forms.TextBox
    Friend WithEvents lblTopUpPassword As System.Windows.Forms.Label
    Friend WithEvents txtTopUpPassword As System.Windows.Forms.TextBox
    Friend WithEvents lblSellingPrice As System.Windows.Forms.Label
    Friend WithEvents txtSellingPrice As System.Windows.Forms.TextBox
    Friend WithEvents btnSell As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblProductType = New System.Windows.Forms.Label()
        Me.txtProductType = New System.Windows.Forms.TextBox()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.lblTopUpNumber = New System.Windows.Forms.Label()
        Me.txtTopUpNumber = New System.Windows.Forms.TextBox()
        Me.lblTopUpPassword = New System.Windows.Forms.Label()
        Me.txtTopUpPassword = New System.Windows.Forms.TextBox()
        Me.lblSellingPrice = New System.Windows.Forms.Label()
        Me.txtSellingPrice = New System.Windows.Forms.TextBox()
        Me.btnSell = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblProductType
        '
        Me.lblProductType.Location = New System.Drawing.Point(16, 16)
        Me.lblProductType.Name = "lblProductType"
        Me.lblProductType.Size = New System.Drawing.Size(104, 20)
        Me.lblProductType.TabIndex = 7
        Me.lblProductType.Text = "Product Type"
        Me.lblProductType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtProductType
        '
        Me.txtProductType.Location = New System.Drawing.Point(128, 16)
        Me.txtProductType.Name = "txtProductType"
        Me.txtProductType.ReadOnly = True
        Me.txtProductType.Size = New System.Drawing.Size(200, 20)
        Me.txtProductType.TabIndex = 0
        Me.txtProductType.TabStop = False
        '
        'lblDescription
        '
        Me.lblDescription.Location = New System.Drawing.Point(16, 48)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(104, 20)
        Me.lblDescription.TabIndex = 8
        Me.lblDescription.Text = "Description"
        Me.lblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(128, 48)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ReadOnly = True
        Me.txtDescription.Size = New System.Drawing.Size(200, 20)
        Me.txtDescription.TabIndex = 1
        Me.txtDescription.TabStop = False
        '
        'lblTopUpNumber
        '
        Me.lblTopUpNumber.Location = New System.Drawing.Point(16, 80)
        Me.lblTopUpNumber.Name = "lblTopUpNumber"
        Me.lblTopUpNumber.Size = New System.Drawing.Size(104, 20)
        Me.lblTopUpNumber.TabIndex = 9
        Me.lblTopUpNumber.Text = "Top Up Number"
        Me.lblTopUpNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTopUpNumber
        '
        Me.txtTopUpNumber.Location = New System.Drawing.Point(128, 80)
        Me.txtTopUpNumber.Name = "txtTopUpNumber"
        Me.txtTopUpNumber.ReadOnly = True
        Me.txtTopUpNumber.Size = New System.Drawing.Size(200, 20)
        Me.txtTopUpNumber.TabIndex = 2
        Me.txtTopUpNumber.TabStop = False
        '
        'lblTopUpPassword
        '
        Me.lblTopUpPassword.Location = New System.Drawing.Point(16, 112)
        Me.lblTopUpPassword.Name = "lblTopUpPassword"
        Me.lblTopUpPassword.Size = New System.Drawing.Size(104, 20)
        Me.lblTopUpPassword.TabIndex = 10
        Me.lblTopUpPassword.Text = "Top Up Password"
        Me.lblTopUpPassword.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTopUpPassword
        '
        Me.txtTopUpPassword.Location = New System.Drawing.Point(128, 112)
        Me.txtTopUpPassword.Name = "txtTopUpPassword"
        Me.txtTopUpPassword.ReadOnly = True
        Me.txtTopUpPassword.Size = New System.Drawing.Size(200, 20)
        Me.txtTopUpPassword.TabIndex = 3
        Me.txtTopUpPassword.TabStop = False
        '
        'lblSellingPrice
        '
        Me.lblSellingPrice.Location = New System.Drawing.Point(16, 144)
        Me.lblSellingPrice.Name = "lblSellingPrice"
        Me.lblSellingPrice.Size = New System.Drawing.Size(104, 20)
        Me.lblSellingPrice.TabIndex = 11
        Me.lblSellingPrice.Text = "Selling Price"
        Me.lblSellingPrice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSellingPrice
        '
        Me.txtSellingPrice.Location = New System.Drawing.Point(128, 144)
        Me.txtSellingPrice.Name = "txtSellingPrice"
        Me.txtSellingPrice.ReadOnly = True
        Me.txtSellingPrice.Size = New System.Drawing.Size(200, 20)
        Me.txtSellingPrice.TabIndex = 4
        Me.txtSellingPrice.TabStop = False
        '
        'btnSell
        '
        Me.btnSell.Location = New System.Drawing.Point(152, 184)
        Me.btnSell.Name = "btnSell"
        Me.btnSell.Size = New System.Drawing.Size(80, 24)
        Me.btnSell.TabIndex = 5
        Me.btnSell.Text = "Sell"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(240, 184)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 24)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Cancel"
        '
        'SellSelectedTopDialog
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(344, 222)
        Me.Controls.Add(Me.lblProductType)
        Me.Controls.Add(Me.txtProductType)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.lblTopUpNumber)
        Me.Controls.Add(Me.txtTopUpNumber)
        Me.Controls.Add(Me.lblTopUpPassword)
        Me.Controls.Add(Me.txtTopUpPassword)
        Me.Controls.Add(Me.lblSellingPrice)
        Me.Controls.Add(Me.txtSellingPrice)
        Me.Controls.Add(Me.btnSell)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SellSelectedTopDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sell Top-Up"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
