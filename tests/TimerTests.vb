Imports System.Threading

''' <summary>
''' Tests cover the timer windows the bar creates, including a countdown that needs real ticks.
''' PumpUntil makes those ticks happen by processing messages with Application.DoEvents between 20
''' ms sleeps, until a condition holds or five seconds pass. Callers assert right after it, so a
''' timeout shows up as a failed assertion and not a hang. Other tests pin a timer into Bar.Timer1,
''' remove timers, and edit them in TimerBulk, reading the countdown table through Db.
''' </summary>
Public Class TimerTests

    ''' <summary>Lets the program's own timers tick until done is true or five seconds pass.</summary>
    Private Shared Sub PumpUntil(ByVal done As Func(Of Boolean))
        Dim deadline As Date = Now.AddSeconds(5)
        ' done is checked before each pass, so a condition that already holds returns at once.
        While Not done() AndAlso Now < deadline
            ' Without DoEvents, the timers' tick messages on this thread would never be handled
            ' and the countdown would not move.
            Application.DoEvents()
            Thread.Sleep(20)
        End While
    End Sub

    <Fact>
    Public Sub AddTimerStoresARowAndOpensAWindowTitledTimer()
        Run(Sub()
                StartBar()
                Bar.AddTimerToolStripMenuItem.PerformClick()
                Assert.Equal("Timer", Db("select name from countdown"))
                Assert.Equal("Timer", Bar.Tims.Single.Text)
                Assert.True(Bar.Tims.Single.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub CountdownReachesZeroAndItsStartIsStored()
        Run(Sub()
                StartBar()
                Bar.AddTimerToolStripMenuItem.PerformClick()
                Dim tim As timer = Bar.Tims(0)
                tim.nSeconds.Value = 2
                tim.butStart.PerformClick()
                ' CountTimer stops itself at zero; two seconds fits well inside PumpUntil's
                ' five-second limit.
                PumpUntil(Function() Not tim.CountTimer.Enabled)
                Assert.Equal("0:00:00", tim.lCountDown.Text)
                Assert.False(tim.CountTimer.Enabled)
                Bar.Close()
                ' The stored starttime is the length that was set, 2 seconds shown as 0:00:02, not
                ' the 0:00:00 left on the label.
                Assert.Equal("0:00:02", Db("select starttime from countdown"))
            End Sub)
    End Sub

    <Fact>
    Public Sub PutInTrayCountsOnTimer1AndAClickFloatsItAgain()
        Run(Sub()
                StartBar()
                Bar.AddTimerToolStripMenuItem.PerformClick()
                Dim tim As timer = Bar.Tims(0)
                tim.nSeconds.Value = 5
                tim.butStart.PerformClick()
                tim.InTrayToolStripMenuItem.PerformClick()
                Assert.False(tim.Visible)
                Assert.True(Bar.Timer1.Visible)
                PumpUntil(Function() tim.lCountDown.Text <> "0:00:05")
                ' The wait ends at the first tick, and the bar slot mirrors the window's label:
                ' 0:00:05 minus one second is 0:00:04.
                Assert.Equal("0:00:04", Bar.Timer1.Text)
                ' The handler is called directly with Nothing as its event arguments.
                Bar.Timer1_MouseDown(Bar.Timer1, Nothing)
                Assert.True(tim.Visible)
                Assert.False(tim.InTray)
                Assert.False(Bar.Timer1.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub RemovingAnotherTimerKeepsTheBarSlotOnThePinnedOne()
        Run(Sub()
                StartBar()
                Bar.AddTimerToolStripMenuItem.PerformClick()
                Bar.AddTimerToolStripMenuItem.PerformClick()
                Dim pinned As timer = Bar.Tims(1)
                pinned.InTrayToolStripMenuItem.PerformClick()
                ' Removing Tims(0) moves the pinned timer to index 0, yet the slot click must
                ' still float that same timer.
                Bar.Tims(0).RemoveToolStripMenuItem.PerformClick()
                Bar.Timer1_MouseDown(Bar.Timer1, Nothing)
                Assert.True(pinned.Visible)
                Assert.False(Bar.Timer1.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub MyTimersStoresAClearedShowMeAndClosesThatTimer()
        Run(Sub()
                StartBar()
                Bar.AddTimerToolStripMenuItem.PerformClick()
                Bar.MyTimersToolStripMenuItem.PerformClick()
                Dim row As uTimer = Forms.TimerBulk.Controls.OfType(Of uTimer).Single
                row.cName.Text = "Tea's"
                row.ShowMeCheck.Checked = False
                Forms.TimerBulk.Close()
                Assert.Equal("Tea's", Db("select name from countdown"))
                Assert.Equal("0", Db("select showme from countdown"))
                ' Clearing ShowMe and closing TimerBulk stores "0" and also closes the timer,
                ' leaving Tims empty.
                Assert.Empty(Bar.Tims)
            End Sub)
    End Sub

End Class
