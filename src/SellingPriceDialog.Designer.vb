Partial Class SellingPriceDialog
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
    Friend WithEvents lblRecommendedPrice As System.Windows.Forms.Label
    Friend WithEvents txtRecommendedPrice As System.Windows.Forms.TextBox
    Friend WithEvents lblSellingPrice As System.Windows.Forms.Label
    Friend WithEvents txtSellingPrice As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblProductType = New System.Windows.Forms.Label()
        Me.txtProductType = New System.Windows.Forms.TextBox()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.lblRecommendedPrice = New System.Windows.Forms.Label()
        Me.txtRecommendedPrice = New System.Windows.Forms.TextBox()
        Me.lblSellingPrice = New System.Windows.Forms.Label()
        Me.txtSellingPrice = New System.Windows.Forms.TextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblProductType
        '
        Me.lblProductType.Location = New System.Drawing.Point(16, 16)
        Me.lblProductType.Name = "lblProductType"
        Me.lblProductType.Size = New System.Drawing.Size(104, 20)
        Me.lblProductType.TabIndex = 6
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
        Me.lblDescription.TabIndex = 7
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
        'lblRecommendedPrice
        '
        Me.lblRecommendedPrice.Location = New System.Drawing.Point(16, 80)
        Me.lblRecommendedPrice.Name = "lblRecommendedPrice"
        Me.lblRecommendedPrice.Size = New System.Drawing.Size(104, 20)
        Me.lblRecommendedPrice.TabIndex = 8
        Me.lblRecommendedPrice.Text = "Recommended Price"
        Me.lblRecommendedPrice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRecommendedPrice
        '
        Me.txtRecommendedPrice.Location = New System.Drawing.Point(128, 80)
        Me.txtRecommendedPrice.Name = "txtRecommendedPrice"
        Me.txtRecommendedPrice.ReadOnly = True
        Me.txtRecommendedPrice.Size = New System.Drawing.Size(200, 20)
        Me.txtRecommendedPrice.TabIndex = 2
        Me.txtRecommendedPrice.TabStop = False
        '
        'lblSellingPrice
        '
        Me.lblSellingPrice.Location = New System.Drawing.Point(16, 112)
        Me.lblSellingPrice.Name = "lblSellingPrice"
        Me.lblSellingPrice.Size = New System.Drawing.Size(104, 20)
        Me.lblSellingPrice.TabIndex = 9
        Me.lblSellingPrice.Text = "Selling Price"
        Me.lblSellingPrice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSellingPrice
        '
        Me.txtSellingPrice.Location = New System.Drawing.Point(128, 112)
        Me.txtSellingPrice.Name = "txtSellingPrice"
        Me.txtSellingPrice.Size = New System.Drawing.Size(200, 20)
        Me.txtSellingPrice.TabIndex = 3
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(152, 152)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(80, 24)
        Me.btnSave.TabIndex = 4
        Me.btnSave.Text = "Save"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(240, 152)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 24)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Cancel"
        '
        'SellingPriceDialog
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(344, 190)
        Me.Controls.Add(Me.lblProductType)
        Me.Controls.Add(Me.txtProductType)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.lblRecommendedPrice)
        Me.Controls.Add(Me.txtRecommendedPrice)
        Me.Controls.Add(Me.lblSellingPrice)
        Me.Controls.Add(Me.txtSellingPrice)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SellingPriceDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Selling Price"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
