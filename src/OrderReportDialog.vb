Partial Public Class OrderReportDialog

    ''' <summary>
    ''' The viewer starts with no report; callers must set ReportSource.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

End Class
