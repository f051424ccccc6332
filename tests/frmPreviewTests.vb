' Each test shows the dialog modally, as a caller does, and presses its buttons from the dialog's message loop.
Public Class frmPreviewTests
    Private Const Script As String = "CREATE PROCEDURE dbo.GetOrders" & vbCrLf & "AS SELECT * FROM Orders"

    Private Shared Function ShowWithScript(ByVal dialog As frmPreview, ByVal onShown As Action) As DialogResult
        dialog.SetText = Script
        ' Shown fires once the dialog is first displayed; BeginInvoke queues onShown on the
        ' dialog's message loop, and ShowDialog returns only after onShown closes the dialog.
        AddHandler dialog.Shown, Sub() dialog.BeginInvoke(onShown)
        Return dialog.ShowDialog()
    End Function

    <Fact>
    Public Sub Preview_ShowsTheScriptAndReadsBackEdits()
        Dim dialog As New frmPreview
        Dim shown As String = Nothing, readBack As String = Nothing
        ShowWithScript(dialog, Sub()
                                   Dim box As Control = dialog.Controls("txtPreview")
                                   shown = box.Text
                                   box.Text &= vbCrLf & "GO"
                                   ' The test expects the SetText getter to return the box's
                                   ' edited text, not the string assigned before showing.
                                   readBack = dialog.SetText
                                   dialog.Close()
                               End Sub)
        ' A modal dialog closed with Close is hidden rather than disposed, so the test disposes it
        ' itself.
        dialog.Dispose()
        Assert.Equal(Script, shown)
        Assert.Equal(Script & vbCrLf & "GO", readBack)
    End Sub

    <Fact>
    Public Sub Copy_PutsTheScriptOnTheClipboardShowsABoxAndCloses()
        Dim dialog As New frmPreview
        Dim boxesClosed As Integer = 0
        ' MessageBox.Show blocks the Copy handler: a timer closes the information box.
        Dim boxCloser As New Timer With {.Interval = 200}
        ' Each 200 ms tick closes the first open form that is not the preview and counts it.
        AddHandler boxCloser.Tick, Sub()
                                       For Each box As Form In Application.OpenForms
                                           If box IsNot dialog Then
                                               box.Close()
                                               boxesClosed += 1
                                               Exit For
                                           End If
                                       Next
                                   End Sub
        boxCloser.Start()
        ' The AcceptButton runs the Copy handler; the test expects it to end with
        ' DialogResult.Cancel, one closed box and the script on the clipboard.
        Dim result As DialogResult = ShowWithScript(dialog, Sub() dialog.AcceptButton.PerformClick())
        boxCloser.Dispose()
        dialog.Dispose()
        Assert.Equal(DialogResult.Cancel, result)
        Assert.Equal(1, boxesClosed)
        Assert.Equal(Script, Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub Cancel_ClosesAndDisposesTheDialog()
        Dim dialog As New frmPreview
        Dim result As DialogResult = ShowWithScript(dialog, Sub() dialog.CancelButton.PerformClick())
        Assert.Equal(DialogResult.Cancel, result)
        ' No Dispose call is made here, so IsDisposed holds only if pressing Cancel disposes the
        ' dialog itself.
        Assert.True(dialog.IsDisposed)
    End Sub
End Class
