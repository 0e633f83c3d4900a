Partial Class UsersForm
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
    Friend WithEvents dgUsers As System.Windows.Forms.DataGrid
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents dgtsUsers As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents dgtbcUserName As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgtbcRole As System.Windows.Forms.DataGridTextBoxColumn
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.dgUsers = New System.Windows.Forms.DataGrid()
        Me.dgtsUsers = New System.Windows.Forms.DataGridTableStyle()
        Me.dgtbcUserName = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.dgtbcRole = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        CType(Me.dgUsers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgUsers
        '
        Me.dgUsers.Anchor = (((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)
        Me.dgUsers.CaptionText = "All Users"
        Me.dgUsers.DataMember = "Table"
        Me.dgUsers.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgUsers.Location = New System.Drawing.Point(0, 0)
        Me.dgUsers.Name = "dgUsers"
        Me.dgUsers.ReadOnly = True
        Me.dgUsers.Size = New System.Drawing.Size(600, 360)
        Me.dgUsers.TabIndex = 0
        Me.dgUsers.TableStyles.AddRange(New System.Windows.Forms.DataGridTableStyle() {Me.dgtsUsers})
        '
        'dgtsUsers
        '
        Me.dgtsUsers.DataGrid = Me.dgUsers
        Me.dgtsUsers.GridColumnStyles.AddRange(New System.Windows.Forms.DataGridColumnStyle() {Me.dgtbcUserName, Me.dgtbcRole})
        Me.dgtsUsers.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgtsUsers.MappingName = "Table"
        '
        'dgtbcUserName
        '
        Me.dgtbcUserName.Format = ""
        Me.dgtbcUserName.FormatInfo = Nothing
        Me.dgtbcUserName.HeaderText = "UserName"
        Me.dgtbcUserName.MappingName = "UserName"
        Me.dgtbcUserName.Width = 75
        '
        'dgtbcRole
        '
        Me.dgtbcRole.Format = ""
        Me.dgtbcRole.FormatInfo = Nothing
        Me.dgtbcRole.HeaderText = "Role"
        Me.dgtbcRole.MappingName = "Role"
        Me.dgtbcRole.Width = 75
        '
        'btnEdit
        '
        Me.btnEdit.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.btnEdit.Location = New System.Drawing.Point(247, 364)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(88, 24)
        Me.btnEdit.TabIndex = 1
        Me.btnEdit.Text = "Edit"
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.btnDelete.Location = New System.Drawing.Point(335, 364)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(88, 24)
        Me.btnDelete.TabIndex = 2
        Me.btnDelete.Text = "Delete"
        '
        'btnRefresh
        '
        Me.btnRefresh.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.btnRefresh.Location = New System.Drawing.Point(423, 364)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(88, 24)
        Me.btnRefresh.TabIndex = 3
        Me.btnRefresh.Text = "Refresh"
        '
        'btnExit
        '
        Me.btnExit.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(511, 364)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(88, 24)
        Me.btnExit.TabIndex = 4
        Me.btnExit.Text = "Exit"
        '
        'btnAdd
        '
        Me.btnAdd.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.btnAdd.Location = New System.Drawing.Point(159, 364)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnAdd.TabIndex = 0
        Me.btnAdd.Text = "Add"
        '
        'UsersForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(600, 390)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.dgUsers)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnAdd)
        Me.Name = "UsersForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "All Users"
        CType(Me.dgUsers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
