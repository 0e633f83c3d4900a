Partial Public Class MainForm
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
    Friend WithEvents btnOrder As System.Windows.Forms.Button
    Friend WithEvents btnSell As System.Windows.Forms.Button
    Friend WithEvents btnSetSellingPrices As System.Windows.Forms.Button
    Friend WithEvents btnUpdateProductTypes As System.Windows.Forms.Button
    Friend WithEvents btnOrderReport As System.Windows.Forms.Button
    Friend WithEvents btnFailedOrderReport As System.Windows.Forms.Button
    Friend WithEvents btnUsers As System.Windows.Forms.Button
    Friend WithEvents btnChangePassword As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents AxWebBrowser1 As AxSHDocVw.AxWebBrowser

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MainForm))
        Me.btnOrder = New System.Windows.Forms.Button
        Me.btnSell = New System.Windows.Forms.Button
        Me.btnSetSellingPrices = New System.Windows.Forms.Button
        Me.btnUpdateProductTypes = New System.Windows.Forms.Button
        Me.btnOrderReport = New System.Windows.Forms.Button
        Me.btnFailedOrderReport = New System.Windows.Forms.Button
        Me.btnUsers = New System.Windows.Forms.Button
        Me.btnChangePassword = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.AxWebBrowser1 = New AxSHDocVw.AxWebBrowser
        CType(Me.AxWebBrowser1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOrder
        '
        Me.btnOrder.BackColor = System.Drawing.Color.Gold
        Me.btnOrder.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOrder.ForeColor = System.Drawing.Color.Olive
        Me.btnOrder.Image = CType(resources.GetObject("btnOrder.Image"), System.Drawing.Image)
        Me.btnOrder.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnOrder.Location = New System.Drawing.Point(32, 136)
        Me.btnOrder.Name = "btnOrder"
        Me.btnOrder.Size = New System.Drawing.Size(168, 64)
        Me.btnOrder.TabIndex = 0
        Me.btnOrder.Text = "Order e-Point"
        '
        'btnSell
        '
        Me.btnSell.BackColor = System.Drawing.Color.Gold
        Me.btnSell.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSell.ForeColor = System.Drawing.Color.Olive
        Me.btnSell.Image = CType(resources.GetObject("btnSell.Image"), System.Drawing.Image)
        Me.btnSell.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnSell.Location = New System.Drawing.Point(32, 216)
        Me.btnSell.Name = "btnSell"
        Me.btnSell.Size = New System.Drawing.Size(168, 64)
        Me.btnSell.TabIndex = 1
        Me.btnSell.Text = "Sell e-Point"
        '
        'btnSetSellingPrices
        '
        Me.btnSetSellingPrices.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnSetSellingPrices.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetSellingPrices.ForeColor = System.Drawing.Color.Lavender
        Me.btnSetSellingPrices.Image = CType(resources.GetObject("btnSetSellingPrices.Image"), System.Drawing.Image)
        Me.btnSetSellingPrices.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnSetSellingPrices.Location = New System.Drawing.Point(288, 216)
        Me.btnSetSellingPrices.Name = "btnSetSellingPrices"
        Me.btnSetSellingPrices.Size = New System.Drawing.Size(176, 64)
        Me.btnSetSellingPrices.TabIndex = 2
        Me.btnSetSellingPrices.Text = "     Set Selling Prices"
        '
        'btnUpdateProductTypes
        '
        Me.btnUpdateProductTypes.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnUpdateProductTypes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdateProductTypes.ForeColor = System.Drawing.Color.Lavender
        Me.btnUpdateProductTypes.Image = CType(resources.GetObject("btnUpdateProductTypes.Image"), System.Drawing.Image)
        Me.btnUpdateProductTypes.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnUpdateProductTypes.Location = New System.Drawing.Point(288, 136)
        Me.btnUpdateProductTypes.Name = "btnUpdateProductTypes"
        Me.btnUpdateProductTypes.Size = New System.Drawing.Size(176, 64)
        Me.btnUpdateProductTypes.TabIndex = 3
        Me.btnUpdateProductTypes.Text = "        Update Product Types"
        '
        'btnOrderReport
        '
        Me.btnOrderReport.BackColor = System.Drawing.Color.DimGray
        Me.btnOrderReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOrderReport.ForeColor = System.Drawing.Color.Gainsboro
        Me.btnOrderReport.Image = CType(resources.GetObject("btnOrderReport.Image"), System.Drawing.Image)
        Me.btnOrderReport.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnOrderReport.Location = New System.Drawing.Point(168, 296)
        Me.btnOrderReport.Name = "btnOrderReport"
        Me.btnOrderReport.Size = New System.Drawing.Size(168, 56)
        Me.btnOrderReport.TabIndex = 4
        Me.btnOrderReport.Text = "   Order Report"
        '
        'btnFailedOrderReport
        '
        Me.btnFailedOrderReport.BackColor = System.Drawing.Color.DimGray
        Me.btnFailedOrderReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFailedOrderReport.ForeColor = System.Drawing.Color.Gainsboro
        Me.btnFailedOrderReport.Location = New System.Drawing.Point(168, 368)
        Me.btnFailedOrderReport.Name = "btnFailedOrderReport"
        Me.btnFailedOrderReport.Size = New System.Drawing.Size(168, 56)
        Me.btnFailedOrderReport.TabIndex = 5
        Me.btnFailedOrderReport.Text = "Failed Order Report"
        '
        'btnUsers
        '
        Me.btnUsers.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnUsers.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUsers.ForeColor = System.Drawing.Color.Lavender
        Me.btnUsers.Location = New System.Drawing.Point(32, 440)
        Me.btnUsers.Name = "btnUsers"
        Me.btnUsers.Size = New System.Drawing.Size(168, 56)
        Me.btnUsers.TabIndex = 6
        Me.btnUsers.Text = "Users"
        '
        'btnChangePassword
        '
        Me.btnChangePassword.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnChangePassword.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangePassword.ForeColor = System.Drawing.Color.Lavender
        Me.btnChangePassword.Location = New System.Drawing.Point(288, 440)
        Me.btnChangePassword.Name = "btnChangePassword"
        Me.btnChangePassword.Size = New System.Drawing.Size(176, 56)
        Me.btnChangePassword.TabIndex = 11
        Me.btnChangePassword.Text = "Change Password"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.Label1.Location = New System.Drawing.Point(0, 504)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(504, 16)
        Me.Label1.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(512, 16)
        Me.Label2.TabIndex = 8
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(320, 32)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(176, 80)
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'AxWebBrowser1
        '
        Me.AxWebBrowser1.Enabled = True
        Me.AxWebBrowser1.Location = New System.Drawing.Point(0, 520)
        Me.AxWebBrowser1.OcxState = CType(resources.GetObject("AxWebBrowser1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWebBrowser1.Size = New System.Drawing.Size(504, 150)
        Me.AxWebBrowser1.TabIndex = 10
        '
        'MainForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(506, 615)
        Me.Controls.Add(Me.AxWebBrowser1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnChangePassword)
        Me.Controls.Add(Me.btnUsers)
        Me.Controls.Add(Me.btnFailedOrderReport)
        Me.Controls.Add(Me.btnOrderReport)
        Me.Controls.Add(Me.btnUpdateProductTypes)
        Me.Controls.Add(Me.btnSetSellingPrices)
        Me.Controls.Add(Me.btnSell)
        Me.Controls.Add(Me.btnOrder)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Online Trading Screen"
        CType(Me.AxWebBrowser1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
