Imports System.Reflection
''' <summary>
''' Works the modal windows that a handler under test opens: while its modal loop runs, each new
''' dialog is handed to the next of the given actions, and each message box is closed with its
''' text kept in Messages. Under Mono the first modal window after a Show() closes at once unless
''' Application.DoEvents() runs between them.
''' </summary>
Public Class FormDriver
    Implements IDisposable

    Private ReadOnly mTimer As New Timer With {.Interval = 50}
    Private ReadOnly mActions As New Queue(Of Action(Of Form))
    Private ReadOnly mSeen As New List(Of Form)
    ''' <summary>The text of each message box seen, in order.</summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>The caption of each message box seen, in order.</summary>
    Public ReadOnly Captions As New List(Of String)

    Public Sub New(ByVal ParamArray actions As Action(Of Form)())
        For Each a As Action(Of Form) In actions
            mActions.Enqueue(a)
        Next
        For Each f As Form In Application.OpenForms
            mSeen.Add(f)
        Next
        AddHandler mTimer.Tick, AddressOf OnTick
        mTimer.Start()
    End Sub

    Private Sub OnTick(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms
            If Not mSeen.Contains(f) AndAlso f.Visible Then
                mSeen.Add(f)
                Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                If text IsNot Nothing Then
                    Messages.Add(CStr(text.GetValue(f)))
                    Captions.Add(f.Text)
                    f.Close()
                ElseIf mActions.Count > 0 Then
                    ' Run outside this tick, so that ticks go on in the action's own modal windows.
                    f.BeginInvoke(mActions.Dequeue(), f)
                End If
                Exit For
            End If
        Next
    End Sub

    ''' <summary>Sorts the rows a grid lists, as a click on a column header does.</summary>
    Public Shared Sub SortGrid(ByVal grid As DataGrid, ByVal sort As String)
        CType(CType(grid.BindingContext(grid.DataSource, grid.DataMember), CurrencyManager).List, DataView).Sort = sort
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        mTimer.Dispose()
    End Sub

End Class
