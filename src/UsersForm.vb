Public Class UsersForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Dim dsUsers As DataSet

    Private Sub UsersForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BindGrid()
    End Sub
    ''' <summary>
    ''' Replaces dsUsers on every call. GetUserDetails reads from it, so it must stay the set bound
    ''' to the grid. Its table must be named "Table" to match the grid's table style.
    ''' </summary>
    Private Sub BindGrid()
        dsUsers = UserDB.GetAllUsers
        dgUsers.SetDataBinding(dsUsers, "Table")
        ' The grid is read-only, so its list takes no new rows: under Mono a grid whose list allows
        ' them edits a row that isn't there when it takes the focus with an empty list.
        CType(CType(BindingContext(dsUsers, "Table"), CurrencyManager).List, DataView).AllowNew = False
    End Sub
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim frm As New UsersDialog(Nothing)
        frm.ShowDialog()
        BindGrid()
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Dim frm As UsersDialog
        ' -1 means no current row, as in an empty list (where Mono's CurrentRowIndex stays 0).
        If BindingContext(dsUsers, "Table").Position <> -1 Then
            frm = New UsersDialog(GetUserDetails(Helper.CurrentTableRow(dgUsers)))
            frm.ShowDialog()
            BindGrid()
        End If
    End Sub
    ''' <summary>
    ''' Index is a row of the first table (Helper.CurrentTableRow). CStr throws on a DBNull field.
    ''' </summary>
    Private Function GetUserDetails(ByVal Index As Integer) As UserInfo
        Dim Info As New UserInfo
        Info.Password = Helper.DecryptData(Trim(CStr(dsUsers.Tables(0).Rows(Index)("Password"))))
        Info.PKUserId = CLng(dsUsers.Tables(0).Rows(Index)("PKUserID"))
        Info.Role = CStr(dsUsers.Tables(0).Rows(Index)("Role"))
        Info.UserName = CStr(dsUsers.Tables(0).Rows(Index)("UserName"))

        Return Info
    End Function
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If BindingContext(dsUsers, "Table").Position <> -1 Then
            If MsgBox("Do you really want to delete the user", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                UserDB.DeleteUser(GetUserDetails(Helper.CurrentTableRow(dgUsers)).PKUserId)
            End If
            ' Reloads whether or not the deletion was confirmed.
            BindGrid()

        End If

    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        BindGrid()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
