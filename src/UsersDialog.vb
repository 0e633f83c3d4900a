Public Class UsersDialog

    ''' <summary>
    ''' The user being edited, with its password already decrypted; Nothing when adding a user.
    ''' </summary>
    Private mUser As UserInfo

    Public Sub New(ByVal user As UserInfo)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        mUser = user
        ' A new user starts as Staff, so a role is always stored.
        If mUser Is Nothing Then
            cboRole.SelectedItem = "Staff"
        Else
            txtUserName.Text = mUser.UserName
            txtPassword.Text = mUser.Password
            cboRole.SelectedItem = mUser.Role
        End If
    End Sub

    ''' <summary>
    ''' Stores the password encrypted, as UserDB.Authenticate expects it.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If txtUserName.Text = "" Then
            MsgBox("Please enter the user name.")
            Exit Sub
        End If
        If txtPassword.Text = "" Then
            MsgBox("Please enter the password.")
            Exit Sub
        End If

        Dim user As New UserInfo
        user.UserName = txtUserName.Text
        user.Password = Helper.EncryptData(txtPassword.Text)
        user.Role = CStr(cboRole.SelectedItem)
        If mUser Is Nothing Then
            UserDB.InsertUser(user)
        Else
            user.PKUserId = mUser.PKUserId
            UserDB.ModifyUser(user)
        End If
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

End Class
