Module Program
    ' Shows the Preview dialog with the text of the script file named by the first argument.
    Sub Main(ByVal args As String())
        Dim preview As New SprocBuilder.frmPreview
        preview.SetText = System.IO.File.ReadAllText(args(0))
        preview.ShowDialog()
    End Sub
End Module
