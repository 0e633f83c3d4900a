''' <summary>
''' Changes the password of the logged-in user, Helper.UserDetails.
''' </summary>
Public Class ChangePassword

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Stores the new password encrypted, as UserDB.Authenticate expects it, and keeps
    ''' Helper.UserDetails.Password in the same stored form.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If UserDB.Authenticate(Helper.UserDetails.UserName, txtCurrentPassword.Text) < 0 Then
            MsgBox("The current password is wrong.")
            Exit Sub
        End If
        If txtNewPassword.Text = "" Then
            MsgBox("Please enter the new password.")
            Exit Sub
        End If
        If txtNewPassword.Text <> txtConfirmPassword.Text Then
            MsgBox("The new password and its confirmation do not match.")
            Exit Sub
        End If

        Dim user As New UserInfo
        user.PKUserId = Helper.UserDetails.PKUserId
        user.UserName = Helper.UserDetails.UserName
        user.Role = Helper.UserDetails.Role
        user.Password = Helper.EncryptData(txtNewPassword.Text)
        UserDB.ModifyUser(user)
        Helper.UserDetails.Password = user.Password
        MsgBox("The password has been changed.")
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

End Class
