Imports System.Drawing.Printing
''' <summary>
''' Prints the lines on the default printer as soon as it is created, one per line; a Nothing or
''' empty entry is a blank line. Nothing is caught here, so a missing printer throws to the
''' caller.
''' </summary>
Public Class PrintArrayOfStrings

    Private mLines As String()

    Public Sub New(ByVal lines As String())
        mLines = lines
        Using document As New PrintDocument
            AddHandler document.PrintPage, AddressOf PrintPage
            document.Print()
        End Using
    End Sub

    Private Sub PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Using printFont As New Font("Courier New", 10)
            Dim y As Single = e.MarginBounds.Top
            For Each line As String In mLines
                If line <> "" Then
                    e.Graphics.DrawString(line, printFont, Brushes.Black, e.MarginBounds.Left, y)
                End If
                y += printFont.GetHeight(e.Graphics)
            Next
        End Using
    End Sub

End Class
