''' <summary>
''' Checks the note windows: adding, saving, the repeat setup dialog, putting a note in the bar's
''' tray slots and renaming it from the notes list. Each test starts the bar on a fresh database
''' with no note stored, adds notes through the bar's menu, and reads the posts table back with Db;
''' handlers such as Posts_MouseDown and pTimer_Tick are called directly instead of through real
''' events.
''' </summary>
Public Class PostTests

    Private Function AddNote() As Post
        Bar.AddNoteToolStripMenuItem1.PerformClick()
        Return Bar.Posts(Bar.Posts.Count - 1)
    End Function

    <Fact>
    Public Sub AddNoteStoresARowAndShowsANoteWindow()
        Run(Sub()
                StartBar()
                Dim p As Post = AddNote()
                Assert.Equal("1", Db("select count(*) from posts"))
                Assert.Equal("Note", Db("select name from posts where id = {0}", p.ID))
                Assert.True(p.Visible)
                Assert.Equal("Note", p.Text)
                Assert.Equal("Note", p.tName.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub TypedNameAndTextAreStoredBySave()
        Run(Sub()
                StartBar()
                Dim p As Post = AddNote()
                p.tName.Text = "Bob's list"
                p.tMemo.Text = "milk" & vbCrLf & "bread"
                ' Save takes the typed name as caption and stores name and text, line break
                ' included.
                p.Save()
                Assert.Equal("Bob's list", p.Text)
                Assert.Equal("Bob's list", Db("select name from posts where id = {0}", p.ID))
                Assert.Equal("milk" & vbCrLf & "bread", Db("select mem from posts where id = {0}", p.ID))
            End Sub)
    End Sub

    <Fact>
    Public Sub ReminderSetupStoresDateAndRepeatAndAWeeklyReminderMovesOn()
        Run(Sub()
                StartBar()
                Dim p As Post = AddNote()
                Dim d As New Date(2030, 5, 6, 14, 30, 0)
                ' The dialog is answered from its Shown event, so the test can fill and confirm it
                ' from inside the menu click.
                AddHandler Forms.PostRepeat.Shown, Sub()
                                                       Forms.PostRepeat.AlarmDate.Value = d
                                                       Forms.PostRepeat.AlarmTime.Value = d
                                                       Forms.PostRepeat.repWeek.Checked = True
                                                       Forms.PostRepeat.okBut.PerformClick()
                                                   End Sub
                p.SetupToolStripMenuItem.PerformClick()
                Assert.Equal(d, CDate(Db("select remdate from posts where id = {0}", p.ID)))
                ' A weekly repeat is stored as rep 2.
                Assert.Equal("2", Db("select rep from posts where id = {0}", p.ID))

                Dim past As Date = Now.Date.AddDays(-1)
                p.EndDate = past
                ' A note due yesterday moves one week on, both in EndDate and in the row.
                p.pTimer_Tick(Nothing, Nothing)
                Assert.Equal(past.AddDays(7), p.EndDate)
                Assert.Equal(past.AddDays(7), CDate(Db("select remdate from posts where id = {0}", p.ID)))
                ' A note missed for several periods moves past now in one tick.
                p.EndDate = past.AddDays(-21)
                ' From 22 days back the date steps by a week, to -15, -8, -1 and then +6 days, the
                ' first value after now, which equals past plus 7.
                p.pTimer_Tick(Nothing, Nothing)
                Assert.Equal(past.AddDays(7), p.EndDate)
            End Sub)
    End Sub

    <Fact>
    Public Sub PutInTrayFillsSlotPost1AndAClickFloatsItAgain()
        Run(Sub()
                StartBar()
                Dim p As Post = AddNote()
                p.InTrayToolStripMenuItem.PerformClick()
                Assert.False(p.Visible)
                Assert.True(Bar.Post1.Visible)
                Assert.Equal("Note", Bar.Post1.Text)
                Assert.Equal(1, p.Volgorde)

                ' The handler is called with the bar label as sender and Nothing as event data.
                Bar.Posts_MouseDown(Bar.Post1, Nothing)
                Assert.True(p.Visible)
                Assert.False(p.InTray)
                Assert.False(Bar.Post1.Visible)
                Assert.Equal(4, p.Volgorde)
            End Sub)
    End Sub

    <Fact>
    Public Sub MyNotesRowRenamesTheNoteAndStoresIt()
        Run(Sub()
                StartBar()
                Dim p As Post = AddNote()
                Bar.MyNotesToolStripMenuItem1.PerformClick()
                ' Single holds because the one note gives the list exactly one row; closing the
                ' list stores the name and passes it to the window.
                Dim row As uPost = Forms.PostBulk.Controls.OfType(Of uPost).Single
                row.rName.Text = "Groceries"
                Forms.PostBulk.Close()
                Assert.Equal("Groceries", p.tName.Text)
                Assert.Equal("Groceries", p.Text)
                Assert.Equal("Groceries", Db("select name from posts where id = {0}", p.ID))
            End Sub)
    End Sub

    <Fact>
    Public Sub RemovingANoteAfterAFourthWasPinnedKeepsTheBarSlotsRight()
        Run(Sub()
                StartBar()
                For i As Integer = 0 To 4
                    Bar.AddNoteToolStripMenuItem.PerformClick()
                Next
                For i As Integer = 1 To 4
                    Bar.Posts(i).InTrayToolStripMenuItem.PerformClick()
                Next
                Bar.Posts(0).RemoveToolStripMenuItem.PerformClick()
                ' Removing Posts(0) shifts the list, so Posts(3) is the fifth note, the last one
                ' put in the tray, and Post3 must still float that one.
                Dim last As Post = Bar.Posts(3)
                Bar.Posts_MouseDown(Bar.Post3, Nothing)
                Assert.True(last.Visible)
                Assert.False(last.InTray)
            End Sub)
    End Sub

End Class
