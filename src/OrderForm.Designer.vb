Partial Public Class OrderForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtTopUpNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtTopUpPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtBalanceLeft As System.Windows.Forms.TextBox
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents txtSellingPrice As System.Windows.Forms.TextBox
    Friend WithEvents btnSellNow As System.Windows.Forms.Button
    Friend WithEvents btnSellLater As System.Windows.Forms.Button
    Friend WithEvents btnPlaceOrder As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lvwProductType As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PKProductID As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtProductType As System.Windows.Forms.TextBox
    Friend WithEvents btnSellNowPrint As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(OrderForm))
        Me.txtTopUpNumber = New System.Windows.Forms.TextBox()
        Me.txtTopUpPassword = New System.Windows.Forms.TextBox()
        Me.btnPlaceOrder = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtBalanceLeft = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtSellingPrice = New System.Windows.Forms.TextBox()
        Me.btnSellNow = New System.Windows.Forms.Button()
        Me.btnSellLater = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lvwProductType = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.PKProductID = New System.Windows.Forms.ColumnHeader()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.txtProductType = New System.Windows.Forms.TextBox()
        Me.btnSellNowPrint = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txtTopUpNumber
        '
        Me.txtTopUpNumber.Location = New System.Drawing.Point(432, 152)
        Me.txtTopUpNumber.Name = "txtTopUpNumber"
        Me.txtTopUpNumber.ReadOnly = True
        Me.txtTopUpNumber.Size = New System.Drawing.Size(184, 20)
        Me.txtTopUpNumber.TabIndex = 8
        Me.txtTopUpNumber.Text = ""
        '
        'txtTopUpPassword
        '
        Me.txtTopUpPassword.Location = New System.Drawing.Point(432, 184)
        Me.txtTopUpPassword.Name = "txtTopUpPassword"
        Me.txtTopUpPassword.ReadOnly = True
        Me.txtTopUpPassword.Size = New System.Drawing.Size(184, 20)
        Me.txtTopUpPassword.TabIndex = 9
        Me.txtTopUpPassword.Text = ""
        '
        'btnPlaceOrder
        '
        Me.btnPlaceOrder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPlaceOrder.Image = CType(resources.GetObject("btnPlaceOrder.Image"), System.Drawing.Image)
        Me.btnPlaceOrder.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPlaceOrder.Location = New System.Drawing.Point(320, 104)
        Me.btnPlaceOrder.Name = "btnPlaceOrder"
        Me.btnPlaceOrder.Size = New System.Drawing.Size(296, 40)
        Me.btnPlaceOrder.TabIndex = 1
        Me.btnPlaceOrder.Text = "Place Order"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(320, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Product Type"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(320, 160)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 16)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Top Up Number"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(320, 184)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 16)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Top Up Password"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBalanceLeft
        '
        Me.txtBalanceLeft.Location = New System.Drawing.Point(432, 216)
        Me.txtBalanceLeft.Name = "txtBalanceLeft"
        Me.txtBalanceLeft.ReadOnly = True
        Me.txtBalanceLeft.Size = New System.Drawing.Size(184, 20)
        Me.txtBalanceLeft.TabIndex = 10
        Me.txtBalanceLeft.Text = ""
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(320, 216)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 16)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Balance Left"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(432, 40)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ReadOnly = True
        Me.txtDescription.Size = New System.Drawing.Size(184, 20)
        Me.txtDescription.TabIndex = 5
        Me.txtDescription.Text = ""
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(320, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 16)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Description"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(320, 72)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(112, 16)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "Selling Price (RM)"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSellingPrice
        '
        Me.txtSellingPrice.Location = New System.Drawing.Point(432, 72)
        Me.txtSellingPrice.Name = "txtSellingPrice"
        Me.txtSellingPrice.ReadOnly = True
        Me.txtSellingPrice.Size = New System.Drawing.Size(184, 20)
        Me.txtSellingPrice.TabIndex = 7
        Me.txtSellingPrice.Text = ""
        '
        'btnSellNow
        '
        Me.btnSellNow.Enabled = False
        Me.btnSellNow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSellNow.Location = New System.Drawing.Point(480, 248)
        Me.btnSellNow.Name = "btnSellNow"
        Me.btnSellNow.Size = New System.Drawing.Size(136, 24)
        Me.btnSellNow.TabIndex = 3
        Me.btnSellNow.Text = "Sell Now"
        '
        'btnSellLater
        '
        Me.btnSellLater.Enabled = False
        Me.btnSellLater.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSellLater.Location = New System.Drawing.Point(320, 280)
        Me.btnSellLater.Name = "btnSellLater"
        Me.btnSellLater.Size = New System.Drawing.Size(136, 24)
        Me.btnSellLater.TabIndex = 4
        Me.btnSellLater.Text = "Sell Later"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(480, 280)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(136, 24)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Close"
        '
        'lvwProductType
        '
        Me.lvwProductType.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.PKProductID})
        Me.lvwProductType.Location = New System.Drawing.Point(8, 8)
        Me.lvwProductType.MultiSelect = False
        Me.lvwProductType.Name = "lvwProductType"
        Me.lvwProductType.Size = New System.Drawing.Size(304, 296)
        Me.lvwProductType.SmallImageList = Me.ImageList1
        Me.lvwProductType.TabIndex = 18
        Me.lvwProductType.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Product Type"
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Description"
        Me.ColumnHeader2.Width = 120
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Sell Price"
        Me.ColumnHeader3.Width = 80
        '
        'PKProductID
        '
        Me.PKProductID.Text = "PKProductID"
        Me.PKProductID.Width = 0
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'txtProductType
        '
        Me.txtProductType.Location = New System.Drawing.Point(432, 8)
        Me.txtProductType.Name = "txtProductType"
        Me.txtProductType.ReadOnly = True
        Me.txtProductType.Size = New System.Drawing.Size(184, 20)
        Me.txtProductType.TabIndex = 19
        Me.txtProductType.Text = ""
        '
        'btnSellNowPrint
        '
        Me.btnSellNowPrint.Enabled = False
        Me.btnSellNowPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSellNowPrint.Location = New System.Drawing.Point(320, 248)
        Me.btnSellNowPrint.Name = "btnSellNowPrint"
        Me.btnSellNowPrint.Size = New System.Drawing.Size(136, 24)
        Me.btnSellNowPrint.TabIndex = 20
        Me.btnSellNowPrint.Text = "Sell Now and Print"
        '
        'OrderForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 13)
        Me.ClientSize = New System.Drawing.Size(626, 320)
        Me.Controls.Add(Me.btnSellNowPrint)
        Me.Controls.Add(Me.txtProductType)
        Me.Controls.Add(Me.txtTopUpNumber)
        Me.Controls.Add(Me.txtTopUpPassword)
        Me.Controls.Add(Me.txtBalanceLeft)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.txtSellingPrice)
        Me.Controls.Add(Me.lvwProductType)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnPlaceOrder)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.btnSellNow)
        Me.Controls.Add(Me.btnSellLater)
        Me.Controls.Add(Me.btnCancel)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OrderForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Order Form"
        Me.ResumeLayout(False)

    End Sub

End Class
