' Manages BranchUser rows through AccessHelper and checks logins. Insert, modify, delete and
' lookup map UserInfo fields to columns with positional parameters, and Password is bracketed in
' the SQL. Authenticate compares the stored Password with Helper.EncryptData of the typed one.
' Stored passwords must therefore already be in that encrypted form, because InsertUser and
' ModifyUser write user.Password exactly as given.
Imports System.Data.OleDb
Public Class UserDB

    Inherits DBClass


#Region "Methods"

    ''' <summary>
    ''' PKUserID is not part of the insert; only the name, password and role are written. The caller
    ''' must pass the password already passed through Helper.EncryptData, or Authenticate will never
    ''' match it.
    ''' </summary>
    Public Shared Function InsertUser(ByVal user As UserInfo) As Long

        Dim pUserName As New OleDbParameter("UserName", OleDbType.VarChar, 20)
        Dim pPassword As New OleDbParameter("password", System.Data.OleDb.OleDbType.VarChar, 255)
        Dim pRole As New OleDbParameter("Role", System.Data.OleDb.OleDbType.VarChar, 20)
        pUserName.Value = user.UserName
        pPassword.Value = user.Password
        pRole.Value = user.Role

        AccessHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, "INSERT INTO BranchUser (UserName, [Password], Role) values (?,?,?)", pUserName, pPassword, pRole)

    End Function

    ''' <summary>
    ''' Overwrites all three columns at once for user.PKUserId. The caller must pass the current
    ''' value of any field it does not mean to change, including the encrypted password.
    ''' </summary>
    Public Shared Sub ModifyUser(ByVal user As UserInfo)

        Dim pPKUserId As New OleDbParameter("PKUserID", OleDbType.BigInt)
        Dim pUserName As New OleDbParameter("UserName", System.Data.OleDb.OleDbType.VarChar, 20)
        Dim pPassword As New OleDbParameter("password", System.Data.OleDb.OleDbType.VarChar, 255)
        Dim pRole As New OleDbParameter("Role", System.Data.OleDb.OleDbType.VarChar, 20)
        pPKUserId.Value = user.PKUserId
        pUserName.Value = user.UserName
        pPassword.Value = user.Password
        pRole.Value = user.Role
        AccessHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, "Update BranchUser set UserName=?, [Password]=?, Role=? where PKUserID=?", pUserName, pPassword, pRole, pPKUserId)

    End Sub

    ''' <summary>
    ''' Deletes by key. Any order whose FKUserID still points to a deleted user drops out of the
    ''' BranchUser join in OrderDB.GetAllOrdersWithProducts.
    ''' </summary>
    Public Shared Sub DeleteUser(ByVal PKUserID As Long)

        Dim pPKUserId As New OleDbParameter("PKUserID", OleDbType.BigInt) ' has to be corresponding to the actual data type
        pPKUserId.Value = PKUserID
        AccessHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, "Delete from BranchUser where PKUserID=?", pPKUserId)

    End Sub

    Public Shared Function GetAllUsers() As System.Data.DataSet

        Return AccessHelper.ExecuteDataset(ConnectionString, CommandType.Text, "select * from BranchUser")

    End Function

    ''' <summary>
    ''' Returns Nothing when no row matches. Each DBNull column leaves its field at 0 or Nothing.
    ''' </summary>
    Public Shared Function GetUserDetails(ByVal PKUserID As Long) As UserInfo

        Dim pPKUserId As New OleDbParameter("PKUserID", OleDbType.BigInt)
        pPKUserId.Value = PKUserID
        Dim dr As OleDbDataReader = AccessHelper.ExecuteReader(ConnectionString, CommandType.Text, "select * from BranchUser where PKUserID=?", pPKUserId)

        If dr.Read Then
            Dim newUser As New UserInfo
            If Not IsDBNull(dr("PKUserID")) Then
                newUser.PKUserId = dr("PKUserID")
            End If
            If Not IsDBNull(dr("UserName")) Then
                newUser.UserName = dr("UserName")
            End If
            If Not IsDBNull(dr("Password")) Then
                newUser.Password = dr("Password")
            End If
            If Not IsDBNull(dr("Role")) Then
                newUser.Role = dr("Role")
            End If
            dr.Close()
            Return newUser
        Else
            dr.Close()
            Return Nothing
        End If

    End Function

    ''' <summary>
    ''' Returns the user's PKUserID on a match, -1 for a known name with a wrong password, and -2
    ''' for an unknown name. Only the first row with that UserName is checked. For example, if the
    ''' stored Password is H, then EncryptData(pword) = H returns the ID and anything else returns
    ''' -1.
    ''' </summary>
    Public Shared Function Authenticate(ByVal userName As String, ByVal pword As String) As Integer
        Dim pUserName As New OleDbParameter("@userName", OleDbType.VarChar, 20)
        pUserName.Value = userName
        Dim dr As OleDbDataReader = AccessHelper.ExecuteReader(ConnectionString, CommandType.Text, "select * from BranchUser where [UserName]=?", pUserName)

        Try
            If dr.Read Then
                'If the password is matched then return the userid;otherwise return minus one
                If dr("Password") = Helper.EncryptData(pword) Then
                    Return dr("PKUserID")
                Else
                    Return -1
                End If
            Else
                Return -2
            End If
        Finally
            ' The Finally closes the reader on every path, including the Returns inside Try.
            dr.Close()
        End Try

    End Function
    ''' <summary>
    ''' Looks a user up by name alone, with no password check. It returns PKUserID if the name is
    ''' found and -2 otherwise; -1 never comes back from this overload.
    ''' </summary>
    Public Shared Function Authenticate(ByVal userName As String) As Integer
        Dim pUserName As New OleDbParameter("@userName", OleDbType.VarChar, 20)
        pUserName.Value = userName
        Dim dr As OleDbDataReader = AccessHelper.ExecuteReader(ConnectionString, CommandType.Text, "select * from BranchUser where [UserName]=?", pUserName)

        Try
            If dr.Read Then

                Return dr("PKUserID")

            Else
                Return -2
            End If
        Finally
            dr.Close()
        End Try

    End Function

#End Region

End Class
