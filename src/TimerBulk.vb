Public Class TimerBulk
    Public tims As List(Of uTim)

    Private Sub TimerBulk_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        For Each tim As uTim In tims
            tim.Save()
        Next
        ' Reloading closes the timers whose Show Me was cleared and opens those where it was set.
        fBalk.LoadTimers()
    End Sub

    Private Sub TimerBulk_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The open timers are stored first, so the list reads their current values.
            fBalk.SaveAllTimers()
            tims = New List(Of uTim)
            For Each dr As DataRow In ERMdata.GetDs(ERMdata.SQL.GetTimsForList).Tables(0).Rows
                tims.Add(New uTim With {.ID = dr("id"), .Name = dr("name").ToString, .OnTop = (dr("ontop") = -1), .ShowMe = (dr("showme") = -1), .StartTime = dr("starttime").ToString})
            Next
            For i As Integer = 0 To tims.Count - 1
                Dim tim As New uTimer
                Me.Controls.Add(tim)
                tim.Top = ((tim.Height * i) + 10)
                tim.Left = 5
                tim.Init(i)
            Next
        Catch
        End Try
    End Sub
End Class
