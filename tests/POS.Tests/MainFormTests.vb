''' <summary>
''' Checks MainForm for a Staff user put straight into Helper.UserDetails without touching the
''' database: the update, selling-price and order-report buttons must be disabled, the users,
''' change-password and failed-order-report buttons must be visible and enabled, and the
''' change-password button must open a ChangePassword dialog, which the driver's action records and
''' closes.
''' </summary>
Public Class MainFormTests

    <Fact>
    Public Sub StaffMenuAndChangePasswordButton()
        Helper.UserDetails = New UserInfo With {.UserName = "clerk", .Role = "Staff"}
        Dim frm As New MainForm
        frm.Show()
        Application.DoEvents()

        Assert.False(frm.btnUpdateProductTypes.Enabled)
        Assert.False(frm.btnSetSellingPrices.Enabled)
        Assert.False(frm.btnOrderReport.Enabled)
        For Each b As Button In {frm.btnUsers, frm.btnChangePassword, frm.btnFailedOrderReport}
            Assert.True(b.Visible And b.Enabled, b.Name)
        Next

        Dim opened As Form = Nothing
        Using driver As New FormDriver(Sub(dlg)
                                           opened = dlg
                                           dlg.Close()
                                       End Sub)
            frm.btnChangePassword.PerformClick()
        End Using
        Assert.IsType(Of ChangePassword)(opened)

        frm.Close()
    End Sub

End Class
