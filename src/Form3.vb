Public Class Form3

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Shows the default Form1 instance again, with the entries and results it kept, and hides
        ' this form.
        Form1.Show()
        Me.Hide()
    End Sub
End Class
