Public Class RemRepeat
    ''' <summary>
    ''' Index into the reminder collection that this dialog edits. It is set only at the end of a
    ''' successful Init or InitFromList, so if loading failed it keeps its previous value, 0 by
    ''' default.
    ''' </summary>
    Public Id As Integer
    ''' <summary>
    ''' Chooses which collection both loading and saving use: fBalk.Rems when False,
    ''' ReminderBulk.Rems when True.
    ''' </summary>
    Private fromList As Boolean
    Private Sub okBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okBut.Click
        If fromList Then
            OkFromList()
        Else
            Try
                Dim EndDate As Date
                Dim repeat As Integer = 0
                ' Maps the radio buttons to repeat codes 0 to 4, the same codes Init reads back.
                ' The checks run in order, so if several buttons were checked, the last one
                ' checked would win.
                If repNo.Checked Then
                    repeat = 0
                End If
                If RepDay.Checked Then
                    repeat = 1
                End If
                If repWeek.Checked Then
                    repeat = 2
                End If
                If RepMonth.Checked Then
                    repeat = 3
                End If
                If RepYear.Checked Then
                    repeat = 4
                End If

                fBalk.Rems(Id).Repeat = repeat

                ' Takes the date from AlarmDate and the time from AlarmTime, and zeroes the
                ' seconds. For example, a time picker showing 14:37:52 stores 14:37:00 on the
                ' chosen day.
                EndDate = New Date(AlarmDate.Value.Year, AlarmDate.Value.Month, AlarmDate.Value.Day, AlarmTime.Value.Hour, AlarmTime.Value.Minute, 0)
                fBalk.Rems(Id).EndDate = EndDate

                If ShowAlways.Checked Then
                    fBalk.Rems(Id).ShowAlways = True
                Else
                    fBalk.Rems(Id).ShowAlways = False
                End If

                ' Saves first, then calls the reminder's timer tick handler directly with Nothing
                ' arguments, then reloads fBalk's reminders with False.
                fBalk.Rems(Id).SaveAll()
                fBalk.Rems(Id).rTimer_Tick(Nothing, Nothing)
                fBalk.LoadRems(False)
                Me.Close()
            Catch
                Me.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same save sequence as okBut_Click, but on ReminderBulk.Rems. It does not call the timer
    ''' tick, and it calls LoadRems with no argument.
    ''' </summary>
    Private Sub OkFromList()
        Try
            Dim EndDate As Date
            Dim repeat As Integer = 0
            If repNo.Checked Then
                repeat = 0
            End If
            If RepDay.Checked Then
                repeat = 1
            End If
            If repWeek.Checked Then
                repeat = 2
            End If
            If RepMonth.Checked Then
                repeat = 3
            End If
            If RepYear.Checked Then
                repeat = 4
            End If

            ReminderBulk.Rems(Id).Repeat = repeat

            EndDate = New Date(AlarmDate.Value.Year, AlarmDate.Value.Month, AlarmDate.Value.Day, AlarmTime.Value.Hour, AlarmTime.Value.Minute, 0)
            ReminderBulk.Rems(Id).EndDate = EndDate

            If ShowAlways.Checked Then
                ReminderBulk.Rems(Id).ShowAlways = True
            Else
                ReminderBulk.Rems(Id).ShowAlways = False
            End If

            ReminderBulk.Rems(Id).SaveAll()
            ReminderBulk.LoadRems()
        Catch
        End Try
        ' Placed outside the Try, so the dialog closes whether or not saving succeeded.
        Me.Close()
    End Sub

    Private Sub CancelBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBut.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Call this before showing the dialog. It records the source in fromList, then fills the
    ''' controls from reminder id. Exceptions are swallowed and leave the controls partly filled.
    ''' </summary>
    Public Sub Init(ByVal id As Integer, Optional ByVal isList As Boolean = False)
        fromList = isList
        If isList Then
            InitFromList(id)
        Else
            Try
                ' A Date compared with Nothing means Date.MinValue, year 1. That value and any
                ' year-1899 date are both treated as unset, and the pickers default to the current
                ' date and time.
                If fBalk.Rems(id).EndDate <> Nothing Then
                    If fBalk.Rems(id).EndDate.Year <> 1899 Then
                        AlarmDate.Value = fBalk.Rems(id).EndDate
                        AlarmTime.Value = fBalk.Rems(id).EndDate
                    Else
                        AlarmDate.Value = Now.Date
                        AlarmTime.Value = Now()
                    End If
                Else
                    AlarmDate.Value = Now.Date
                    AlarmTime.Value = Now()
                End If

                Dim rep As Integer = fBalk.Rems(id).Repeat
                ' A Repeat value outside 0 to 4 checks no button, so the controls keep their
                ' existing state.
                If rep = 0 Then repNo.Checked = True
                If rep = 1 Then RepDay.Checked = True
                If rep = 2 Then repWeek.Checked = True
                If rep = 3 Then RepMonth.Checked = True
                If rep = 4 Then RepYear.Checked = True

                If fBalk.Rems(id).ShowAlways Then
                    ShowAlways.Checked = True
                Else
                    ShowNotAlways.Checked = True
                End If

                Me.Id = id

            Catch
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Mirrors the non-list branch of Init, reading from ReminderBulk.Rems instead of fBalk.Rems.
    ''' </summary>
    Private Sub InitFromList(ByVal id As Integer)
        Try
            If ReminderBulk.Rems(id).EndDate <> Nothing Then
                If ReminderBulk.Rems(id).EndDate.Year <> 1899 Then
                    AlarmDate.Value = ReminderBulk.Rems(id).EndDate
                    AlarmTime.Value = ReminderBulk.Rems(id).EndDate
                Else
                    AlarmDate.Value = Now.Date
                    AlarmTime.Value = Now()
                End If
            Else
                AlarmDate.Value = Now.Date
                AlarmTime.Value = Now()
            End If

            Dim rep As Integer = ReminderBulk.Rems(id).Repeat
            If rep = 0 Then repNo.Checked = True
            If rep = 1 Then RepDay.Checked = True
            If rep = 2 Then repWeek.Checked = True
            If rep = 3 Then RepMonth.Checked = True
            If rep = 4 Then RepYear.Checked = True

            If ReminderBulk.Rems(id).ShowAlways Then
                ShowAlways.Checked = True
            Else
                ShowNotAlways.Checked = True
            End If

            Me.Id = id

        Catch
        End Try
    End Sub
End Class
