Public Class LoginTests

    Public Sub New()
        TestDatabase.Reset()
    End Sub

    <Fact>
    Public Sub SeededAdminSignsIn()
        Dim id As Integer = UserDB.Authenticate("admin", "admin")
        Assert.True(id > 0)
        Assert.Equal(-1, UserDB.Authenticate("admin", "wrong"))
        Assert.Equal(-2, UserDB.Authenticate("nobody", "admin"))
        Dim ds As DataSet = UserDB.GetAllUsers()
        For Each c As DataColumn In ds.Tables(0).Columns
            Console.WriteLine(c.ColumnName & " " & c.DataType.Name)
        Next
        Assert.Equal("Admin", UserDB.GetUserDetails(id).Role)
    End Sub

End Class
