''' <summary>
''' Dialog that edits one note's reminder time and repeat mode. Init must run before Save, since
''' it sets Id, the note's index in fBalk.Posts.
''' </summary>
Public Class PostRepeat
    Public Id As Integer

    Private Sub okBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okBut.Click
        Try
            ' Repeat codes are those of RemRepeat: 0 none, 1 day, 2 week, 3 month and 4 year.
            Dim repeat As Integer = 0
            If RepDay.Checked Then repeat = 1
            If repWeek.Checked Then repeat = 2
            If RepMonth.Checked Then repeat = 3
            If RepYear.Checked Then repeat = 4
            fBalk.Posts(Id).Repeat = repeat

            ' 1 Jan 2000 means no reminder. Otherwise the date comes from AlarmDate and the hours
            ' and minutes from AlarmTime, with seconds zeroed.
            If noRem.Checked Then
                fBalk.Posts(Id).EndDate = Post.NoDate
            Else
                fBalk.Posts(Id).EndDate = New Date(AlarmDate.Value.Year, AlarmDate.Value.Month, AlarmDate.Value.Day, AlarmTime.Value.Hour, AlarmTime.Value.Minute, 0)
            End If

            fBalk.Posts(Id).Save()
        Catch
        End Try
        Me.Close()
    End Sub

    Private Sub CancelBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBut.Click
        Me.Close()
    End Sub

    Public Sub Init(ByVal id As Integer, ByVal isList As Boolean)
        ' isList changes nothing: the list and the note's own menu both pass an index into
        ' fBalk.Posts.
        Try
            ' No reminder starts unchecked, so Save sets the reminder the pickers show.
            noRem.Checked = False
            If fBalk.Posts(id).EndDate = Post.NoDate Then
                AlarmDate.Value = Now.Date
                AlarmTime.Value = Now()
            Else
                AlarmDate.Value = fBalk.Posts(id).EndDate
                AlarmTime.Value = fBalk.Posts(id).EndDate
            End If

            Dim rep As Integer = fBalk.Posts(id).Repeat
            If rep = 0 Then repNo.Checked = True
            If rep = 1 Then RepDay.Checked = True
            If rep = 2 Then repWeek.Checked = True
            If rep = 3 Then RepMonth.Checked = True
            If rep = 4 Then RepYear.Checked = True

            Me.Id = id
        Catch
        End Try
    End Sub
End Class
