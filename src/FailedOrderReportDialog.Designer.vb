<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FailedOrderReportDialog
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

    Friend WithEvents crvFailedOrders As CrystalDecisions.Windows.Forms.CrystalReportViewer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.crvFailedOrders = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.SuspendLayout()
        '
        'crvFailedOrders
        '
        Me.crvFailedOrders.ActiveViewIndex = -1
        Me.crvFailedOrders.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.crvFailedOrders.DisplayGroupTree = False
        Me.crvFailedOrders.Location = New System.Drawing.Point(0, 0)
        Me.crvFailedOrders.Name = "crvFailedOrders"
        Me.crvFailedOrders.ReportSource = Nothing
        Me.crvFailedOrders.Size = New System.Drawing.Size(624, 440)
        Me.crvFailedOrders.TabIndex = 0
        '
        'FailedOrderReportDialog
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(624, 437)
        Me.Controls.Add(Me.crvFailedOrders)
        Me.Name = "FailedOrderReportDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Failed Orders Report"
        Me.ResumeLayout(False)

    End Sub

End Class
