''' <summary>
''' Dialog that reports OK or Cancel through DialogResult; OK only hides the form, so the caller can
''' still read it afterwards.
''' </summary>
Public Class ReportForm

    Public CompBln As Boolean

    Private Sub butCancel_Click(sender As Object, e As EventArgs) Handles butCancel.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

    Private Sub butOk_Click(sender As Object, e As EventArgs) Handles butOk.Click
        DialogResult = DialogResult.OK
        Cursor.Current = Cursors.WaitCursor
        Hide()
        Cursor.Current = Cursors.Default
    End Sub

    Public Sub SetButtonEnabledStatus()
        ' Call after setting CompBln; True disables OK, leaving only Cancel.
        butOk.Enabled = Not CompBln
    End Sub

End Class
