''' <summary>
''' Closes the form, or opens the label's text as a web address.
''' </summary>
Public Class frmOproge
    Private Sub kClose_Click(sender As Object, e As EventArgs) Handles kClose.Click
        Me.Dispose()
    End Sub

    Private Sub lblURL_Click(sender As Object, e As EventArgs) Handles lblURL.Click
        OpenURL(lblURL.Text)
    End Sub
End Class
