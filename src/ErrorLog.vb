Imports System.IO
''' <summary>
''' Appends errors to POSError.log beside the program and tells the user.
''' </summary>
Public Class ErrorLog

    Public Shared Sub LogError(ByVal ex As Exception)
        File.AppendAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "POSError.log"), Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & ex.ToString() & Environment.NewLine)
        MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

End Class
