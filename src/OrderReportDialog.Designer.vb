<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class OrderReportDialog
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents crvOrderReport As CrystalDecisions.Windows.Forms.CrystalReportViewer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.crvOrderReport = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.SuspendLayout()
        '
        'crvOrderReport
        '
        Me.crvOrderReport.ActiveViewIndex = -1
        Me.crvOrderReport.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.crvOrderReport.DisplayGroupTree = False
        Me.crvOrderReport.Location = New System.Drawing.Point(0, 0)
        Me.crvOrderReport.Name = "crvOrderReport"
        Me.crvOrderReport.ReportSource = Nothing
        Me.crvOrderReport.Size = New System.Drawing.Size(624, 440)
        Me.crvOrderReport.TabIndex = 0
        '
        'OrderReportDialog
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(624, 437)
        Me.Controls.Add(Me.crvOrderReport)
        Me.Name = "OrderReportDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Order Report"
        Me.ResumeLayout(False)

    End Sub

End Class
