''' <summary>
''' Logs a branch in to the central service for the failed order report. After ShowDialog,
''' success tells whether the login was accepted and BranchID holds the branch that logged in.
''' </summary>
Public Class LoginFailedOrder

    Public success As Boolean
    Public BranchID As Integer

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim id As Integer
        If Not Integer.TryParse(txtBranchID.Text, id) Then
            MsgBox("Please enter the branch ID as a number.")
            Exit Sub
        End If

        Try
            Dim objPosService As New POService.PosService()
            If objPosService.LoginBranch(id, txtPassword.Text) Then
                success = True
                BranchID = id
                Me.Close()
            Else
                MsgBox("The branch ID or password is wrong.")
            End If
        Catch ex As System.Net.WebException
            MsgBox("The central service cannot be reached: " & ex.Message)
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

End Class
