''' <summary>
''' Tests the ChangePassword form as the admin user, starting each test from a reset database with
''' admin's details in Helper.UserDetails. A correct entry must show one message, hide the form,
''' make only the new password authenticate, keep the Admin role and put the encrypted new password
''' into Helper.UserDetails. A wrong current password, a mismatched confirmation or an empty new
''' password must each show one message, leave the form open and change neither stored copy.
''' </summary>
Public Class ChangePasswordTests

    Private ReadOnly mAdminID As Integer

    Public Sub New()
        TestDatabase.Reset()
        mAdminID = UserDB.Authenticate("admin", "admin")
        Helper.UserDetails = UserDB.GetUserDetails(mAdminID)
    End Sub

    <Fact>
    Public Sub OKStoresTheNewPassword()
        Dim frm As New ChangePassword
        frm.Show()
        Application.DoEvents()
        frm.txtCurrentPassword.Text = "admin"
        frm.txtNewPassword.Text = "n3w"
        frm.txtConfirmPassword.Text = "n3w"
        Using driver As New FormDriver()
            frm.btnOK.PerformClick()
            Assert.Equal(1, driver.Messages.Count)
        End Using
        Assert.False(frm.Visible)

        Assert.Equal(mAdminID, UserDB.Authenticate("admin", "n3w"))
        ' -1 is Authenticate's answer for a refused login.
        Assert.Equal(-1, UserDB.Authenticate("admin", "admin"))
        Assert.Equal("Admin", UserDB.GetUserDetails(mAdminID).Role)
        Assert.Equal(Helper.EncryptData("n3w"), Helper.UserDetails.Password)
    End Sub

    <Fact>
    Public Sub WrongCurrentMismatchOrEmptyNewChangesNothing()
        ' Read before the attempts, so both copies are compared with the password the constructor
        ' loaded.
        Dim stored As String = Helper.UserDetails.Password
        ' current, new, confirmation
        For Each entry As String() In {New String() {"wrong", "n3w", "n3w"},
                                       New String() {"admin", "n3w", "n4w"},
                                       New String() {"admin", "", ""}}
            Dim frm As New ChangePassword
            frm.Show()
            Application.DoEvents()
            frm.txtCurrentPassword.Text = entry(0)
            frm.txtNewPassword.Text = entry(1)
            frm.txtConfirmPassword.Text = entry(2)
            Using driver As New FormDriver()
                frm.btnOK.PerformClick()
                Assert.Equal(1, driver.Messages.Count)
            End Using
            Assert.True(frm.Visible)
            frm.Close()
        Next
        Assert.Equal(stored, UserDB.GetUserDetails(mAdminID).Password)
        Assert.Equal(stored, Helper.UserDetails.Password)
    End Sub

End Class
