' TEMPORARY placeholders so the project compiles; each is replaced by its real form.
Public Class ChangePassword
    Inherits System.Windows.Forms.Form
End Class
Public Class UsersDialog
    Inherits System.Windows.Forms.Form
    Public Sub New(ByVal user As UserInfo)
    End Sub
End Class
Public Class LoginFailedOrder
    Inherits System.Windows.Forms.Form
    Public success As Boolean
    Public BranchID As Integer
End Class
Public Class OrderReportDialog
    Inherits System.Windows.Forms.Form
    Friend crvOrderReport As CrystalDecisions.Windows.Forms.CrystalReportViewer
End Class
