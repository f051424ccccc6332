''' <summary>
''' Dialog that shows text in txtPreview, filled through the SetText property, and lets the user
''' copy that text to the clipboard or close and dispose the form.
''' </summary>
Public Class frmPreview

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Passes straight through to txtPreview.Text, so the caller sets it before showing the form
    ''' and can read it back later.
    ''' </summary>
    Public Property SetText() As String
        Get
            Return Me.txtPreview.Text
        End Get
        Set(ByVal Value As String)
            Me.txtPreview.Text = Value
        End Set
    End Property

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
        ' After this, the instance cannot be shown again, so each preview needs a new frmPreview.
        Me.Dispose()
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        Try
            ' True keeps the text on the clipboard after the application exits; any failure is
            ' reported in the message box below rather than thrown.
            Clipboard.SetDataObject(Me.txtPreview.Text, True)
            MessageBox.Show("This script was copyed to the clipbord", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
