''' <summary>
''' Drives clock windows through the bar's menus and checks the windows, the bar's tray labels and
''' the clocks table. Each test runs inside Run on a fresh database and starts the bar with
''' StartBar, which already holds one clock, so AddClock returns the last entry of Bar.Clocks. Menus
''' are clicked with PerformClick, mouse presses go through Raise, and stored values are read back
''' with Db.
''' </summary>
Public Class ClockTests

    ''' <summary>The time a clock in zone shows, as the bar's tick writes it.</summary>
    Private Shared Function TimeIn(ByVal zone As String) As String
        ' Hour unpadded and minute padded to two digits, e.g. 9:05, matching the bar's clock text.
        Dim d As Date = TimeZoneInfo.ConvertTimeBySystemTimeZoneId(Now, zone)
        Return d.Hour & ":" & d.Minute.ToString.PadLeft(2, "0"c)
    End Function

    Private Shared Function AddClock() As Clock
        Bar.AddClockToolStripMenuItem.PerformClick()
        Return Bar.Clocks(Bar.Clocks.Count - 1)
    End Function

    <Fact>
    Public Sub AddClockShowsItsZonesTimeAndPutInTrayShowsItOnClock1()
        Run(Sub()
                StartBar()
                Dim c As Clock = AddClock()
                Assert.Equal("Clock", Db("select name from clocks where id = {0}", CStr(c.ID)))
                Assert.True(c.Visible)
                ' Reading the expected time before and after the zone change lets the check pass
                ' when a minute turns over in between.
                Dim before As String = TimeIn("Asia/Tokyo")
                c.TimeZoneCombo.Text = "Asia/Tokyo"
                Assert.Contains(c.clockLabel.Text, {before, TimeIn("Asia/Tokyo")})
                c.InTrayToolStripMenuItem.PerformClick()
                Assert.False(c.Visible)
                Assert.True(Bar.clock1.Visible)
                Assert.Equal(c.clockLabel.Text, Bar.clock1.Text)
                ' A left press on clock1, raised through its OnMouseDown, brings the clock back
                ' and empties that slot.
                Raise(Bar.clock1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                Assert.True(c.Visible)
                Assert.False(c.InTray)
                Assert.False(Bar.clock1.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub MyClocksStoresATypedNameWhenItCloses()
        Run(Sub()
                StartBar()
                Bar.MyClocksToolStripMenuItem.PerformClick()
                Dim row As uClock = Forms.ClockBulk.Controls.OfType(Of uClock).Single
                row.cName.Text = "Bob's"
                Forms.ClockBulk.Close()
                Assert.Equal("Bob's", Db("select name from clocks where id = {0}", CStr(Bar.Clocks(0).ID)))
            End Sub)
    End Sub

    <Fact>
    Public Sub OnTopAndPinOnDesktopExcludeEachOther()
        Run(Sub()
                StartBar()
                Dim c As Clock = AddClock()
                ' A new clock starts on top, so pinning must clear both OnTop and TopMost.
                Assert.True(c.OnTop)
                c.PinOnDeskTopToolStripMenuItem.PerformClick()
                Assert.False(c.OnTop)
                Assert.False(c.TopMost)
                Assert.Equal(FormBorderStyle.None, c.FormBorderStyle)
                c.OnTopToolStripMenuItem.PerformClick()
                Assert.True(c.TopMost)
                Assert.False(c.OndeskTop)
                Assert.Equal(FormBorderStyle.Sizable, c.FormBorderStyle)
            End Sub)
    End Sub

    <Fact>
    Public Sub AFourthClockInTheTrayPushesTheThirdOut()
        Run(Sub()
                StartBar()
                ' With the clock StartBar gives, Bar.Clocks holds four here; put in the tray in
                ' order, the fourth takes over clock3 and the third is shown again.
                AddClock() : AddClock() : AddClock()
                For Each c As Clock In Bar.Clocks
                    c.InTrayToolStripMenuItem.PerformClick()
                Next
                Dim third As Clock = Bar.Clocks(2)
                Assert.True(third.Visible)
                Assert.False(third.InTray)
                Assert.Equal(4, third.Volgorde)
                Assert.Equal(3, Bar.Clocks(3).Volgorde)
                Assert.Equal(Bar.Clocks(3).cName, Bar.clock3.Tag)
            End Sub)
    End Sub

    <Fact>
    Public Sub AfterRemovingTheFirstOfThreeClocksTheOthersStillPinAndRemove()
        Run(Sub()
                StartBar()
                AddClock() : AddClock()
                Dim first As Integer = Bar.Clocks(0).ID
                Bar.Clocks(0).RemoveToolStripMenuItem.PerformClick()
                Assert.Equal("0", Db("select count(*) from clocks where id = {0}", CStr(first)))
                ' A reversed copy is walked because each removal changes Bar.Clocks; with one
                ' clock in the tray at a time it always lands on clock1.
                For Each c As Clock In Bar.Clocks.AsEnumerable.Reverse.ToList
                    c.InTrayToolStripMenuItem.PerformClick()
                    Assert.True(Bar.clock1.Visible)
                    Raise(Bar.clock1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                    Assert.True(c.Visible)
                    c.RemoveToolStripMenuItem.PerformClick()
                    Assert.DoesNotContain(c, Bar.Clocks)
                Next
                Assert.Equal("0", Db("select count(*) from clocks"))
            End Sub)
    End Sub

End Class
