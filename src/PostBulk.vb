Public Class PostBulk

    Private Sub PostBulk_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Each row writes its edits into fBalk.Posts immediately, so this one save keeps them all.
        fBalk.SaveAllPosts()
    End Sub

    Private Sub PostBulk_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            For i As Integer = 0 To fBalk.Posts.Count - 1
                Dim post As New uPost
                Me.Controls.Add(post)
                post.Top = ((post.Height * i) + 10)
                post.Left = 5
                post.Init(i)
            Next
        Catch
        End Try
    End Sub
End Class
