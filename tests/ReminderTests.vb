''' <summary>
''' Checks reminder windows: adding, the repeat setup, the tray slots on the bar, a reload of the
''' reminders table through LoadRems, and renaming from the reminders list. Each test starts the bar
''' on a fresh database, creates reminders from the bar's menu or straight in the table, and
''' compares windows, bar labels and stored rows.
''' </summary>
Public Class ReminderTests

    <Fact>
    Public Sub AddReminderStoresARowAndOpensAWindow()
        Run(Sub()
                StartBar()
                Bar.AddReminderToolStripMenuItem.PerformClick()
                ' The bar starts with no reminder, so the one added is Rems(0).
                Assert.Equal("Reminder", Db("select name from reminders where id = {0}", CStr(Bar.Rems(0).ID)))
                Assert.Equal("Reminder", Bar.Rems(0).Text)
                Assert.True(Bar.Rems(0).Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub SetupWithDailyRepeatMovesAPassedDateOnADay()
        Run(Sub()
                StartBar()
                Bar.AddReminderToolStripMenuItem.PerformClick()
                ' A minute in the past, so the setup's tick finds it already due.
                Dim past As Date = Now.AddMinutes(-1)
                AddHandler Forms.RemRepeat.Shown, Sub()
                                                      Forms.RemRepeat.AlarmDate.Value = past
                                                      Forms.RemRepeat.AlarmTime.Value = past
                                                      Forms.RemRepeat.RepDay.Checked = True
                                                      Forms.RemRepeat.okBut.PerformClick()
                                                  End Sub
                Dim r As Reminder = Bar.Rems(0)
                ' okBut saves the setup and runs the window's tick, which rings and moves the date on.
                r.SetupToolStripMenuItem.PerformClick()
                ' Seconds are cleared in the expected value: a past time of h:31:45 expects
                ' h:31:00 the next day.
                Dim nextDay As Date = New Date(past.Year, past.Month, past.Day, past.Hour, past.Minute, 0).AddDays(1)
                Assert.Equal(nextDay, CDate(Db("select remdate from reminders where id = {0}", CStr(r.ID))))
                ' A daily repeat is stored as rep 1.
                Assert.Equal("1", Db("select rep from reminders where id = {0}", CStr(r.ID)))
            End Sub)
    End Sub

    <Fact>
    Public Sub PutInTrayFillsASlotAndAClickFloatsItBack()
        Run(Sub()
                StartBar()
                Bar.AddReminderToolStripMenuItem.PerformClick()
                Dim r As Reminder = Bar.Rems(0)
                ' Two days ahead, with a moment already gone by the time the label is drawn, gives
                ' text starting 1d 23h.
                r.EndDate = Now.AddDays(2)
                r.InTrayToolStripMenuItem.PerformClick()
                Assert.False(r.Visible)
                Assert.True(Bar.reminder1.Visible)
                Assert.Equal(r.lREm.Text, Bar.reminder1.Text)
                Assert.StartsWith("1d 23h", Bar.reminder1.Text)
                ' Pressing reminder1, through a direct handler call, floats the window back and
                ' hides the label.
                Bar.reminders_MouseDown(Bar.reminder1, Nothing)
                Assert.True(r.Visible)
                Assert.False(r.InTray)
                Assert.False(Bar.reminder1.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub AReminderAddedByTheReloadPinsItself()
        Run(Sub()
                StartBar()
                Bar.AddReminderToolStripMenuItem.PerformClick()
                ' The row is added to the table directly, so only the reload makes its window, at
                ' index 1.
                ERMdata.PutSQL(ERMdata.SQL.AddRem, "Due")
                Bar.LoadRems()
                Dim due As Reminder = Bar.Rems(1)
                due.InTrayToolStripMenuItem.PerformClick()
                Assert.Equal("Due", Bar.reminder1.Tag)
                Assert.True(Bar.Rems(0).Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub AReminderTheReloadClosesGivesUpItsBarSlot()
        Run(Sub()
                StartBar()
                For i As Integer = 0 To 2
                    Bar.AddReminderToolStripMenuItem.PerformClick()
                Next
                Dim later As Reminder = Bar.Rems(0), later2 As Reminder = Bar.Rems(1), soon As Reminder = Bar.Rems(2)
                soon.rName = "Soon"
                ' later is pinned first and soon second; after the reload closes both later
                ' reminders, soon must move up to reminder1, with reminder2 emptied, Volgorde 1
                ' and Tag 0.
                later.InTrayToolStripMenuItem.PerformClick()
                soon.InTrayToolStripMenuItem.PerformClick()
                For Each r As Reminder In {later, later2}
                    r.EndDate = Now.AddDays(1)
                    r.SaveAll()
                Next
                Bar.LoadRems()
                Assert.Equal("Soon", Bar.reminder1.Tag)
                Assert.False(Bar.reminder2.Visible)
                Assert.Equal(1, soon.Volgorde)
                ' Both later reminders are closed, and the one left is at index 0.
                Assert.Equal({soon}, Bar.Rems)
                Assert.Equal(0, soon.Tag)
            End Sub)
    End Sub

    <Fact>
    Public Sub MyRemindersStoresANameAndTheWindowFollows()
        Run(Sub()
                StartBar()
                Bar.AddReminderToolStripMenuItem.PerformClick()
                Bar.MyRemindersToolStripMenuItem1.PerformClick()
                ' Only one reminder exists, so the list has a single row; closing it stores the
                ' name and retitles the window.
                Forms.ReminderBulk.Controls.OfType(Of uReminder).Single.rName.Text = "Dentist"
                Forms.ReminderBulk.Close()
                Assert.Equal("Dentist", Db("select name from reminders where id = {0}", CStr(Bar.Rems(0).ID)))
                Assert.Equal("Dentist", Bar.Rems(0).Text)
            End Sub)
    End Sub

End Class
