''' <summary>
''' Drives UsersForm and UsersDialog against a reset database that holds only the admin user, and
''' checks the results through UserDB. The main test adds a Staff user through the dialog, edits its
''' role and then deletes it, using FormDriver actions to fill each dialog and ClickAnsweringYes to
''' confirm the delete. Between steps, RowOf and GridCount read the stored users and the grid rows.
''' The other test saves a dialog with an empty name or an empty password, and expects one message
''' and no new user.
''' </summary>
Public Class ManageUsersTests

    Public Sub New()
        TestDatabase.Reset()
    End Sub

    ''' <summary>The row of the named user in UserDB.GetAllUsers, or -1.</summary>
    Private Shared Function RowOf(ByVal userName As String) As Integer
        ' The index follows the order GetAllUsers returns; the test uses it only to tell a present
        ' user from an absent one (-1).
        Dim rows As DataRowCollection = UserDB.GetAllUsers().Tables(0).Rows
        For i As Integer = 0 To rows.Count - 1
            If CStr(rows(i)("UserName")) = userName Then Return i
        Next
        Return -1
    End Function

    ''' <summary>The number of users the form's grid lists.</summary>
    Private Shared Function GridCount(ByVal frm As UsersForm) As Integer
        ' Counts the rows of the list the grid is bound to, through its CurrencyManager, not the
        ' rows in the database.
        Return frm.dgUsers.BindingContext(frm.dgUsers.DataSource, frm.dgUsers.DataMember).Count
    End Function

    ''' <summary>
    ''' Clicks the button and answers its message box with Yes. (FormDriver closes message boxes,
    ''' which MsgBox reports as Cancel, so a Yes/No question is never confirmed that way.)
    ''' </summary>
    Private Shared Sub ClickAnsweringYes(ByVal button As Button)
        ' Ticks every 50 ms while the click's modal question is open; leaving the Using block
        ' stops it.
        Using t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       For Each c As Control In f.Controls
                                           ' The first open form with a button captioned Yes is
                                           ' taken to be the question; Exit Sub ends only this
                                           ' tick's search, and the timer keeps ticking.
                                           If TypeOf c Is Button AndAlso c.Text = "Yes" Then
                                               CType(c, Button).PerformClick()
                                               Exit Sub
                                           End If
                                       Next
                                   Next
                               End Sub
            t.Start()
            button.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub UsersFormAddsEditsAndDeletesAUser()
        Dim frm As New UsersForm
        frm.Show()
        Application.DoEvents()
        Using driver As New FormDriver(Sub(dlg)
                                           Dim d = CType(dlg, UsersDialog)
                                           d.txtUserName.Text = "clerk"
                                           d.txtPassword.Text = "s3cret"
                                           d.cboRole.SelectedItem = "Staff"
                                           d.btnSave.PerformClick()
                                       End Sub)
            frm.btnAdd.PerformClick()
        End Using
        ' Two rows: the reset admin plus clerk, so the grid was refreshed after the dialog saved.
        Assert.Equal(2, GridCount(frm))
        Dim id As Integer = UserDB.Authenticate("clerk", "s3cret")
        Assert.True(id > 0)
        Assert.Equal(Helper.EncryptData("s3cret"), UserDB.GetUserDetails(id).Password)
        Assert.Equal("Staff", UserDB.GetUserDetails(id).Role)

        ' The dialog gets the password decrypted, so saving it unchanged keeps the login working.
        ' Sorted by name, the grid lists clerk first.
        FormDriver.SortGrid(frm.dgUsers, "UserName DESC")
        ' Makes clerk the current row, which the edit then applies to.
        frm.dgUsers.CurrentRowIndex = 0
        Using driver As New FormDriver(Sub(dlg)
                                           Dim d = CType(dlg, UsersDialog)
                                           d.cboRole.SelectedItem = "Admin"
                                           d.btnSave.PerformClick()
                                       End Sub)
            frm.btnEdit.PerformClick()
        End Using
        Assert.Equal("Admin", UserDB.GetUserDetails(id).Role)
        Assert.Equal(id, UserDB.Authenticate("clerk", "s3cret"))

        ' Sorted by name, the grid lists clerk first.
        FormDriver.SortGrid(frm.dgUsers, "UserName DESC")
        frm.dgUsers.CurrentRowIndex = 0
        ClickAnsweringYes(frm.btnDelete)
        ' Only the admin row is left once the delete is confirmed.
        Assert.Equal(1, GridCount(frm))
        frm.Close()
        ' Checked against the database after the form closes, so the delete was stored and not
        ' only removed from the grid.
        Assert.Equal(-1, RowOf("clerk"))
        Assert.NotEqual(-1, RowOf("admin"))
    End Sub

    <Fact>
    Public Sub EmptyNameOrPasswordIsRefused()
        For Each entry As String() In {New String() {"", "s3cret"}, New String() {"clerk", ""}}
            ' Shown on its own rather than through UsersForm, so the test fills it in and saves it
            ' directly.
            Dim dlg As New UsersDialog(Nothing)
            dlg.Show()
            Application.DoEvents()
            dlg.txtUserName.Text = entry(0)
            dlg.txtPassword.Text = entry(1)
            Using driver As New FormDriver()
                dlg.btnSave.PerformClick()
                Assert.Equal(1, driver.Messages.Count)
            End Using
            Assert.True(dlg.Visible)
            dlg.Close()
        Next
        ' Still only admin, so neither refused save reached UserDB.
        Assert.Equal(1, UserDB.GetAllUsers().Tables(0).Rows.Count)
    End Sub

End Class
