Public Class LoginForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' The program starts here: the main menu runs only after a user has logged in.
    ''' </summary>
    Shared Sub Main()
        Dim frm As New LoginForm
        If frm.ShowDialog() = DialogResult.OK Then
            Application.Run(New MainForm)
        End If
    End Sub

    ''' <summary>
    ''' Keeps the user in Helper.UserDetails with the rights of the role: Admin gets all three,
    ''' any other role none.
    ''' </summary>
    Private Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogin.Click
        Dim userID As Integer = UserDB.Authenticate(txtUserName.Text, txtPassword.Text)
        If userID = -2 Then
            MsgBox("Unknown user name")
        ElseIf userID = -1 Then
            MsgBox("Wrong password")
        Else
            Helper.UserDetails = UserDB.GetUserDetails(userID)
            Dim isAdmin As Boolean = (Helper.UserDetails.Role = "Admin")
            Helper.UserDetails.AccessUpdate = isAdmin
            Helper.UserDetails.AccessSetPrice = isAdmin
            Helper.UserDetails.AccessViewReport = isAdmin
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
