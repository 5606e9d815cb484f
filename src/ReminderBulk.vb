Public Class ReminderBulk
    Public Rems As List(Of uRems)

    Public Sub LoadRems()
        Try
            ' A second call replaces the rows.
            Me.Controls.Clear()
            Rems = New List(Of uRems)
            For Each dr As DataRow In ERMdata.GetDs(ERMdata.SQL.GetRems).Tables(0).Rows
                Dim r As New uRems
                r.LoadRem(dr)
                r.Tag = Rems.Count
                Rems.Add(r)
                Dim row As New uReminder
                Me.Controls.Add(row)
                row.Top = ((row.Height * r.Tag) + 10)
                row.Left = 5
                row.Init(r.Tag)
            Next
        Catch
        End Try
    End Sub

    Private Sub ReminderBulk_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The open windows are saved first, so the list shows what they hold.
        fBalk.SaveAllRems()
        LoadRems()
    End Sub

    Private Sub ReminderBulk_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        For Each r As uRems In Rems
            r.SaveAll()
        Next
        ' The reminder windows are rebuilt from the saved rows.
        fBalk.LoadRems(True)
    End Sub
End Class
