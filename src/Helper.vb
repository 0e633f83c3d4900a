Imports System.Configuration
Imports System.Security.Cryptography
Imports System.Text
''' <summary>
''' Application-wide state and settings: the logged-in user, the branch that logged in for the
''' failed order report, the connection string, and the cipher for passwords and top-up codes.
''' </summary>
Public Module Helper

    ''' <summary>
    ''' 0 until a branch logs in through LoginFailedOrder.
    ''' </summary>
    Public BranchID As Integer
    Public UserDetails As UserInfo

    Private ReadOnly CipherKey As Byte() = Encoding.ASCII.GetBytes("POSBranchClient!")
    Private ReadOnly CipherIV As Byte() = Encoding.ASCII.GetBytes("ePointsI")

    Public Function GetConnectionString() As String
        Return ConfigurationManager.AppSettings("ConnectionString")
    End Function

    ''' <summary>
    ''' Encrypts text with Triple DES and returns it as Base64 text; DecryptData reverses it.
    ''' </summary>
    Public Function EncryptData(ByVal plainText As String) As String
        Using cipher As New TripleDESCryptoServiceProvider
            Dim data As Byte() = Encoding.UTF8.GetBytes(plainText)
            Return Convert.ToBase64String(cipher.CreateEncryptor(CipherKey, CipherIV).TransformFinalBlock(data, 0, data.Length))
        End Using
    End Function

    ''' <summary>
    ''' The index in its table of the row that the grid's current row shows. A sorted grid lists
    ''' the rows in another order than the table.
    ''' </summary>
    Public Function CurrentTableRow(ByVal grid As DataGrid) As Integer
        Dim current As DataRowView = grid.BindingContext(grid.DataSource, grid.DataMember).Current
        Return current.Row.Table.Rows.IndexOf(current.Row)
    End Function

    Public Function DecryptData(ByVal encryptedText As String) As String
        Using cipher As New TripleDESCryptoServiceProvider
            Dim data As Byte() = Convert.FromBase64String(encryptedText)
            Return Encoding.UTF8.GetString(cipher.CreateDecryptor(CipherKey, CipherIV).TransformFinalBlock(data, 0, data.Length))
        End Using
    End Function

End Module
