Public Class UserInfo

#Region "Member Variables"

    Public PKUserId As Long
    Public UserName As String
    Public Password As String
    Public Role As String
    ''' <summary>
    ''' UserDB never reads or writes these three flags; the login sets them from Role: all True
    ''' for Admin, all False for Staff.
    ''' </summary>
    Public AccessUpdate As Boolean
    Public AccessSetPrice As Boolean
    Public AccessViewReport As Boolean
#End Region

End Class
