''' <summary>
''' Tests LoginForm on a reset database with nobody signed in. SignIn shows a new form, types the
''' name and password, clicks login and returns the form for inspection. A good login must give
''' DialogResult OK and fill Helper.UserDetails, with all three access rights for admin and none for
''' an added Staff user. A wrong password or an unknown name must show one message, keep the form
''' open and leave Helper.UserDetails Nothing.
''' </summary>
Public Class LoginFormTests

    Public Sub New()
        TestDatabase.Reset()
        Helper.UserDetails = Nothing
    End Sub

    Private Function SignIn(ByVal userName As String, ByVal password As String) As LoginForm
        Dim frm As New LoginForm
        frm.Show()
        frm.txtUserName.Text = userName
        frm.txtPassword.Text = password
        frm.btnLogin.PerformClick()
        Return frm
    End Function

    <Fact>
    Public Sub LoginSetsTheRightsFromTheRole()
        Dim frm As LoginForm = SignIn("admin", "admin")
        Assert.Equal(DialogResult.OK, frm.DialogResult)
        Assert.Equal("admin", Helper.UserDetails.UserName)
        Assert.True(Helper.UserDetails.AccessUpdate AndAlso Helper.UserDetails.AccessSetPrice AndAlso Helper.UserDetails.AccessViewReport)

        ' Stored encrypted, while SignIn types the plain text.
        UserDB.InsertUser(New UserInfo With {.UserName = "clerk", .Password = Helper.EncryptData("secret"), .Role = "Staff"})
        frm = SignIn("clerk", "secret")
        Assert.Equal(DialogResult.OK, frm.DialogResult)
        Assert.Equal("clerk", Helper.UserDetails.UserName)
        Assert.False(Helper.UserDetails.AccessUpdate OrElse Helper.UserDetails.AccessSetPrice OrElse Helper.UserDetails.AccessViewReport)
    End Sub

    <Fact>
    Public Sub WrongPasswordOrUnknownNameIsRefused()
        For Each attempt As String() In {New String() {"admin", "wrong"}, New String() {"nobody", "admin"}}
            Using driver As New FormDriver()
                Dim frm As LoginForm = SignIn(attempt(0), attempt(1))
                Assert.Single(driver.Messages)
                Assert.True(frm.Visible)
                Assert.NotEqual(DialogResult.OK, frm.DialogResult)
                Assert.Null(Helper.UserDetails)
                frm.Close()
            End Using
        Next
    End Sub

End Class
