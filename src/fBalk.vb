' Runs a 25-pixel strip across the bottom of the screen's working area that can hold up to three
' pinned clocks, reminders, notes and shopping lists and one pinned timer, and it creates, loads,
' saves and removes the windows behind them. Each kind keeps a list of its windows, whose Tag is
' reset to the window's position on removal, and a second list of positions in slot order, so slot
' n shows the item at entry n-1. The timer kind keeps a single position instead, -1 when the slot
' is empty. Load checks the Use state, places the bar and creates every list, and only then loads
' each kind from the database and starts a one-second tick. That tick refreshes the clocks,
' reloads reminders every tenth call and keeps the bar's visibility matched to its menu check.
' Pinning, releasing and removal keep the slot lists and each item's Volgorde in step, and closing
' the form saves every kind.
Imports System.Collections.ObjectModel

Public Class fBalk
    ''' <summary>
    ''' Clock windows in load and creation order. The bar refers to a clock only by its position
    ''' here, and RemoveClock resets every Tag to the clock's new position after a removal.
    ''' </summary>
    Public Clocks As List(Of Clock)
    ''' <summary>
    ''' Positions in Clocks of the pinned clocks, in slot order: entry 0 is shown by clock1, entry 1
    ''' by clock2 and entry 2 by clock3. A pinned clock's Volgorde equals its entry index plus one.
    ''' The list never grows past three, because AddClockToBalk frees slot 3 before it adds to a
    ''' full list.
    ''' </summary>
    Private BalkClocks As List(Of Integer)
    ''' <summary>
    ''' Reminder windows that are open now. Unlike the other kinds, LoadRems trims this list and
    ''' adds to it every tenth tick, so a reminder can leave or join it without any user action.
    ''' </summary>
    Public Rems As List(Of Reminder)
    ''' <summary>
    ''' Positions in Rems of the pinned reminders, in the same slot scheme as BalkClocks, shown by
    ''' reminder1 to reminder3.
    ''' </summary>
    Private BalkRems As List(Of Integer)
    ''' <summary>
    ''' Counts ClockTimer_Tick calls since the last reminder reload. At 10 it starts LoadRems and
    ''' goes back to 0.
    ''' </summary>
    Private remTiks As Integer
    Public Tims As List(Of timer)
    ''' <summary>
    ''' Position in Tims of the one timer shown by the Timer1 slot, or -1 when that slot is empty.
    ''' </summary>
    Private BalkTim As Integer
    Public Posts As List(Of Post)
    ''' <summary>
    ''' Positions in Posts of the pinned notes, shown by Post1 to Post3, with the same slot rules as
    ''' BalkClocks.
    ''' </summary>
    Private BalkPosts As List(Of Integer)
    Public ShopL As List(Of ShoppingList)
    ''' <summary>
    ''' Positions in ShopL of the pinned shopping lists, shown by sl1 to sl3, with the same slot
    ''' rules as BalkClocks.
    ''' </summary>
    Private BalkShopL As List(Of Integer)

    '=======================================================================================================================
    Private Sub fBalk_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    '=======================================================================================================================
    Try
            ' The saves run in this fixed order inside one Try. An exception from any kind skips
            ' the saves after it, and the form still closes.
            SaveAllClocks()
            SaveAllRems()
            SaveAllTimers()
            SaveAllPosts()
            SaveAllShopL()
        Catch
        End Try
        ' The tray icon is hidden so the process can end.
        MainSysTray.Visible = False
    End Sub
    '=======================================================================================================================
    Public Function DefaultSound() As String
    '=======================================================================================================================
    Return Application.StartupPath + "\def.wav"
    End Function

    ''' <summary>
    ''' Returns 1 only when the framework folder is missing and the user turns down the install, and
    ''' the caller then ends the program. When the folder exists it returns 0 at once. After a Yes,
    ''' the installer runs with Wait set to True, so this call blocks until that process exits. The
    ''' function then ends without a Return, which yields the Integer default 0, so loading goes on.
    ''' </summary>
    Private Function CheckFrameWork() As Integer
        '=======================================================================================================================

        If System.IO.Directory.Exists("C:\Windows\Microsoft.NET\Framework\v3.5") Then
            Return 0
        End If
        If MsgBox("Remember ALL needs Microsoft .Net Framework 3.5 to operate correct, do you want to install it now?", MsgBoxStyle.YesNo, "Framework not installed") = MsgBoxResult.Yes Then
            Shell(Application.StartupPath + "\dotnetruntime.exe", AppWinStyle.NormalFocus, True)
        Else
            MsgBox("Remember ALL will end", MsgBoxStyle.Exclamation)
            Return 1
        End If
    End Function
    ''' <summary>
    ''' Runs once when the bar form loads, and its steps are ordered. The framework and Use checks
    ''' come first and may end the program. Then the bar is placed and every item list is created,
    ''' and only after that are items made or loaded, since each Add and Load call writes into those
    ''' lists. Everything sits in one Try with an empty Catch, so an exception at any step silently
    ''' skips all later steps, including the start of ClockTimer.
    ''' </summary>
    Private Sub fBalk_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '=======================================================================================================================
        Try
            ' End stops the process at once and raises no FormClosing, so nothing is saved and the
            ' tray icon must be hidden here first.
            If CheckFrameWork() = 1 Then
                MainSysTray.Visible = False
                End
            End If
            Dim Use As Integer
            Dim [Rem] As Integer
            ' Activate and Buy Now start hidden. Only the Use 1 path and the Use 2 path with days
            ' left show them.
            ActivateToolStripMenuItem.Visible = False
            BuyNowToolStripMenuItem.Visible = False
            ' Use chooses the start-up path. A value of 1 starts the trial count and shows 15
            ' days. A value of 2 shows the days left, or the activation dialog once they are below
            ' zero. A value of 4 ends the program. Any other value runs none of these blocks.
            Use = ERMdata.Params.GetUse()
            If Use = 1 Then
                ERMdata.Params.SetTrailStart()
                Trail.SetDays(15)
                Trail.ShowDialog()
                ActivateToolStripMenuItem.Visible = True
                BuyNowToolStripMenuItem.Visible = True
            End If
            If Use = 2 Then
                [Rem] = ERMdata.Params.GetDaysLeft
                ' Zero days left still counts as inside the period. Only a negative count leads to
                ' the activation dialog.
                If [Rem] >= 0 Then
                    Trail.SetDays([Rem])
                    Trail.ShowDialog()
                    ActivateToolStripMenuItem.Visible = True
                    BuyNowToolStripMenuItem.Visible = True
                Else
                    MsgBox("Your trailperiod is over, please purchase your copy and activate it before further using it.", MsgBoxStyle.Exclamation, "End trail time")
                    ' ActivateOnEnd is True only on this path. The Activate menu item sets it to
                    ' False before it shows the same dialog. Load goes on after the dialog closes,
                    ' whatever its result.
                    Activation.ActivateOnEnd = True
                    Activation.ShowDialog()
                End If
            End If
            If Use = 4 Then
                MsgBox("Your copy seems to be illigal, please notify Soft @ Cylevio if you have a activationcode.", MsgBoxStyle.Exclamation)
                MainSysTray.Visible = False
                End
            End If


            ' The bar spans the full width of the primary screen's working area, is 25 pixels high
            ' and sits flush with the bottom edge. For example, a working area 1040 pixels high
            ' that starts at 0 gives Top = 1040 - 25 = 1015. Released windows are placed relative
            ' to this Top.
            Me.Width = My.Computer.Screen.WorkingArea.Width
            Me.Left = 0
            Me.Height = 25
            Me.Top = My.Computer.Screen.WorkingArea.Bottom - Me.Height
            Me.TopMost = True
            remTiks = 0
            ' Only a stored value equal to -1 starts the bar shown and checked. While the bar is
            ' hidden, every AddXToBalk method returns without pinning anything.
            If ERMdata.GetText(ERMdata.SQL.GetBalk) = -1 Then
                ShowTimebarToolStripMenuItem.Checked = True
                Me.Visible = True
            Else
                ShowTimebarToolStripMenuItem.Checked = False
                Me.Visible = False
            End If
            ' Clock slots start hidden, and AddClockToBalk shows each one as it fills it.
            clock1.Visible = False : clock2.Visible = False : clock3.Visible = False
            Clocks = New List(Of Clock)
            BalkClocks = New List(Of Integer)
            Rems = New List(Of Reminder)
            BalkRems = New List(Of Integer)
            Tims = New List(Of timer)
            ' -1 marks the timer slot as empty. AddTimerToBalk and RemoveTimer test for it.
            BalkTim = -1
            Posts = New List(Of Post)
            BalkPosts = New List(Of Integer)
            ShopL = New List(Of ShoppingList)
            BalkShopL = New List(Of Integer)
            ' On the first run, a default clock is created and opened through the Add Clock
            ' handler. This call must come after the lists above exist, because that handler adds
            ' to Clocks.
            If Use = 1 Then
                AddClockToolStripMenuItem_Click(Nothing, Nothing)
            End If

            ' The tick runs once a second, and through remTiks it also drives a reminder reload
            ' about every ten seconds. The timer is started before the loads, but its Tick runs on
            ' the UI thread through the message loop, so it cannot fire before Load returns.
            ClockTimer.Interval = 1000
            ClockTimer.Start()
            LoadClocks()
            LoadRems()
            LoadTimers()
            LoadPosts()
            LoadShopL()
            ' One direct tick fills in the clock times and matches the bar's visibility to its
            ' check straight away, instead of after the first second. Like every call, it also
            ' adds 1 to remTiks.
            Call ClockTimer_Tick(Nothing, Nothing)
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Toggles the bar. Turning it off stores the off setting, releases every pinned item so its
    ''' window floats above where the bar was, and then hides the bar. Turning it on only shows the
    ''' bar and stores the on setting, so items released earlier are not pinned again.
    ''' </summary>
    Private Sub ShowTimebarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowTimebarToolStripMenuItem.Click
        '=======================================================================================================================
        If ShowTimebarToolStripMenuItem.Checked Then
            ERMdata.PutSQL(ERMdata.SQL.SetBalkOff)
            Try
                ' Each visible slot is released through its own click handler, from the last slot
                ' back, since the slots after a released one shift down. The event argument passed
                ' is Nothing, which those handlers do not read.
                If clock3.Visible Then clocks_MouseDown(clock3, Nothing)
                If clock2.Visible Then clocks_MouseDown(clock2, Nothing)
                If clock1.Visible Then clocks_MouseDown(clock1, Nothing)
                If reminder3.Visible Then reminders_MouseDown(reminder3, Nothing)
                If reminder2.Visible Then reminders_MouseDown(reminder2, Nothing)
                If reminder1.Visible Then reminders_MouseDown(reminder1, Nothing)
                ' The timer slot holds a single item, so one release empties it.
                If Timer1.Visible Then Timer1_MouseDown(Nothing, Nothing)
                If Post3.Visible Then Posts_MouseDown(Post3, Nothing)
                If Post2.Visible Then Posts_MouseDown(Post2, Nothing)
                If Post1.Visible Then Posts_MouseDown(Post1, Nothing)
                If sl3.Visible Then sl_MouseDown(sl3, Nothing)
                If sl2.Visible Then sl_MouseDown(sl2, Nothing)
                If sl1.Visible Then sl_MouseDown(sl1, Nothing)
            Catch

            End Try
            ' Cleared only after the releases: a tick before that would hide the bar and its slots.
            ShowTimebarToolStripMenuItem.Checked = False
            Me.Visible = False
        Else
            ShowTimebarToolStripMenuItem.Checked = True
            Me.Visible = True
            ERMdata.PutSQL(ERMdata.SQL.SetBalkOn)
        End If
    End Sub

    ''' <summary>
    ''' The tick reads neither sender nor e. That lets Load, AddClockToBalk and the Add Clock
    ''' handler call it directly with Nothing to refresh at once.
    ''' </summary>
    Public Sub ClockTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClockTimer.Tick
        '=======================================================================================================================
        Dim ClDate As Date
        Dim ic As Integer

        Try
            ' remTiks counts direct calls as well as timer ticks. For example, two clock pins
            ' within one second bring the next reminder reload two seconds sooner.
            remTiks += 1
            For ic = 0 To Clocks.Count - 1
                ' Each clock's TimeZone must be a system time-zone ID. For an unknown ID,
                ' ConvertTimeBySystemTimeZoneId throws, and the Catch then skips the remaining
                ' clocks, the reminder reload and the visibility sync for this tick.
                ClDate = TimeZoneInfo.ConvertTimeBySystemTimeZoneId(Now, Clocks.Item(ic).TimeZone)
                ' The hour comes from the 0 to 23 Hour property and is not padded, while the
                ' minute is padded to two digits. So 9:05 in the evening shows as "21:05" and 9:05
                ' in the morning as "9:05". The date uses the current culture's short format.
                Clocks.Item(ic).SetTime(ClDate.Hour & ":" & ClDate.Minute.ToString.PadLeft(2, "0"c), ClDate.ToShortDateString)
            Next
            ' Testing for exactly 10 and then resetting gives one reload on every tenth call.
            ' LoadRems without refresh both closes far-off reminders and opens newly due ones.
            If remTiks = 10 Then
                LoadRems()
                remTiks = 0
            End If

            ' Setting Visible from the menu check every second makes that check the only lasting
            ' source of the bar's visibility.
            If ShowTimebarToolStripMenuItem.Checked Then
                Me.Visible = True
            Else
                Me.Visible = False
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Close raises FormClosing, so every kind is saved before the form goes away.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        '=======================================================================================================================
        Me.Close()
    End Sub


    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click
        '=======================================================================================================================
        fHelp.Show()
    End Sub

    ''' <summary>
    ''' Opens the activation dialog modally from the menu. Load opens the same dialog with
    ''' ActivateOnEnd True when the days left fall below zero, and this path sets the flag to False
    ''' before showing it.
    ''' </summary>
    Private Sub ActivateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActivateToolStripMenuItem.Click
        '=======================================================================================================================
        Activation.ActivateOnEnd = False
        Activation.ShowDialog()
    End Sub

#Region "CLOCK Menu"
    '=======================================================================================================================
    Private Sub LoadClocks()
        '=======================================================================================================================
        Dim dsCls As DataSet
        Dim iCl As Integer
        Dim myClock As Clock
        Dim clsDr As DataRow
        ' Builds one Clock window per row of the clock query, in row order. Tag is the row's
        ' position counted from 0, and the window is added to Clocks before LoadClock reads its
        ' row. Nothing is closed or cleared first, and only Load calls this. An exception on any
        ' row skips the rows after it.
        Try
            dsCls = ERMdata.GetDs(ERMdata.SQL.GetClocks, "")
            iCl = 0
            For Each clsDr In dsCls.Tables(0).Rows
                myClock = New Clock
                myClock.Tag = iCl
                Clocks.Add(myClock)
                myClock.LoadClock(clsDr)
                iCl += 1
            Next
        Catch

        End Try
    End Sub


    '=======================================================================================================================
    Public Sub RemoveClock(ByVal clTag As Integer)
        '=======================================================================================================================
        Dim tcl As Integer
        Try
            ' clTag must be the clock's current position. Removing it shifts each later clock down
            ' by one, so the loop resets every Tag to its new position. For example, with Clocks
            ' [A,B,C,D], removing B gives C and D Tags 1 and 2, and if D sat in slot 2,
            ' BalkClocks(1) changes from 3 to 2.
            Clocks.RemoveAt(clTag)
            For tcl = 0 To Clocks.Count - 1
                Clocks.Item(tcl).Tag = tcl
                ' A Volgorde of 1 to 3 is read as a bar slot number. The bar entry for slot Volgorde
                ' - 1 is rewritten so it points at the item's new index, not its old one.
                If Clocks.Item(tcl).Volgorde >= 1 And Clocks.Item(tcl).Volgorde <= 3 Then
                    BalkClocks(Clocks.Item(tcl).Volgorde - 1) = tcl
                End If
            Next
        Catch

        End Try
    End Sub

    '=======================================================================================================================
    Public Sub AddClockToBalk(ByVal clTag As Integer)
        '=======================================================================================================================
        Dim slot As Integer
        Dim vrClock As Clock
        ' Pins clock clTag to the next free slot. It does nothing while the bar is hidden, or when
        ' that clock is already pinned.
        Try

            If Not Me.Visible Then Exit Sub
            If BalkClocks.IndexOf(clTag) > -1 Then Exit Sub
            ' When all three slots are taken, the item in slot 3 gives up its place. Its window is
            ' set 30 pixels above the bar near clock3, and its Volgorde is set to 4, off the bar. For
            ' example, with BalkClocks [5,2,7], adding 9 leaves [5,2,9] and floats clock 7.
            If BalkClocks.Count = 3 Then
                Clocks(BalkClocks(2)).InTray = False
                Clocks(BalkClocks(2)).Top = Me.Top - Clocks(BalkClocks(2)).Height - 30
                Clocks(BalkClocks(2)).Left = clock3.Left + 30
                Clocks(BalkClocks(2)).Volgorde = 4
                BalkClocks.RemoveAt(2)
            End If
            ' The slot is worked out after any eviction, so it is 1 to 3 and a full bar always
            ' refills slot 3. For example, with BalkClocks [4], the clock goes to slot 2, gets
            ' Volgorde 2, and BalkClocks becomes [4, clTag].
            slot = BalkClocks.Count + 1
            vrClock = Clocks(clTag)
            vrClock.Volgorde = slot
            ' The slot label takes the clock's back color and its label's text color, and keeps
            ' the clock's name in Tag for the hover tooltip.
            Select Case slot
                Case 1
                    clock1.Visible = True
                    clock1.BackColor = vrClock.BackColor
                    clock1.ForeColor = vrClock.clockLabel.ForeColor
                    clock1.Tag = vrClock.cName
                Case 2
                    clock2.Visible = True
                    clock2.BackColor = vrClock.BackColor
                    clock2.ForeColor = vrClock.clockLabel.ForeColor
                    clock2.Tag = vrClock.cName
                Case 3
                    clock3.Visible = True
                    clock3.BackColor = vrClock.BackColor
                    clock3.ForeColor = vrClock.clockLabel.ForeColor
                    clock3.Tag = vrClock.cName
            End Select
            ' The tick runs before clTag is added to BalkClocks. It refreshes every clock's time
            ' now rather than up to a second later.
            ClockTimer_Tick(Nothing, Nothing)
            BalkClocks.Add(clTag)
        Catch

        End Try
    End Sub


    ''' <summary>
    ''' Creates a clock row in the database first and reads back its new ID, so the window is tied
    ''' to that row before it is shown. The new clock is named "Clock", uses the machine's local
    ''' time zone, shows its date, stays on top and is not in the tray. This handler serves both Add
    ''' Clock menu items, and Load also calls it on the first run.
    ''' </summary>
    Private Sub AddClockToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddClockToolStripMenuItem.Click, AddClockToolStripMenuItem1.Click
        '=======================================================================================================================
        Dim newClockId As Integer
        Dim newClock As Clock
        Dim tzi As ReadOnlyCollection(Of TimeZoneInfo)
        Dim tzim As Integer
        Try

            newClock = New Clock
            ERMdata.PutSQL(ERMdata.SQL.AddClock, "Clock")
            newClockId = ERMdata.GetNum(ERMdata.SQL.NewClockId)
            Clocks.Add(newClock)
            newClock.ID = newClockId
            newClock.cName = "Clock"
            newClock.TimeZone = TimeZoneInfo.Local.Id
            newClock.ShowDate = True
            newClock.OnTop = True
            newClock.InTray = False
            ' The combo gets every system time-zone ID, the same kind of ID that ClockTimer_Tick
            ' hands to ConvertTimeBySystemTimeZoneId. Its text starts as the local zone's ID.
            tzi = TimeZoneInfo.GetSystemTimeZones
            For tzim = 0 To tzi.Count - 1
                newClock.TimeZoneCombo.Items.Add(tzi.Item(tzim).Id)
            Next
            newClock.TimeZoneCombo.Text = newClock.TimeZone
            ' Count minus one is the position Add just gave the clock, so Tag matches its place in
            ' Clocks.
            newClock.Tag = Clocks.Count - 1
            newClock.Show()
            ClockTimer_Tick(Nothing, Nothing)
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' RemoveAll clears any tooltip still showing from another slot. This slot's tooltip then shows
    ''' the clock name kept in Tag for five seconds. The other hover handlers work the same way for
    ''' their own slots.
    ''' </summary>
    Private Sub Clock1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles clock1.MouseHover
        '=======================================================================================================================
        ClockToolTip.RemoveAll()
        ClockToolTip.Show(clock1.Tag, clock1, 5000)
    End Sub

    Private Sub Clock2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles clock2.MouseHover
        '=======================================================================================================================
        ClockToolTip.RemoveAll()
        ClockToolTip.Show(clock2.Tag, clock2, 5000)
    End Sub

    '=======================================================================================================================
    Private Sub clocks_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles clock1.MouseDown, clock2.MouseDown, clock3.MouseDown
    '=======================================================================================================================
        Dim BalkRestoolist As List(Of Integer)
        Dim ick As Integer
        ' Releases the clicked slot. Its clock gets Volgorde 4, leaves the tray, and is placed
        ' with its bottom edge 30 pixels above the bar and its left edge 30 pixels right of the
        ' slot label. The sender is matched by Name, so the bar toggle can pass a slot label
        ' itself.
        Try

            BalkRestoolist = New List(Of Integer)
            Select Case sender.name
                Case clock1.Name
                    Clocks(BalkClocks(0)).Volgorde = 4
                    Clocks(BalkClocks(0)).InTray = False
                    Clocks(BalkClocks(0)).Top = Me.Top - Clocks(BalkClocks(0)).Height - 30
                    Clocks(BalkClocks(0)).Left = clock1.Left + 30
                    ' Every entry after the first is kept, however many there are.
                    For ick = 1 To BalkClocks.Count - 1
                        BalkRestoolist.Add(BalkClocks(ick))
                    Next
                Case clock2.Name
                    Clocks(BalkClocks(1)).Volgorde = 4
                    Clocks(BalkClocks(1)).InTray = False
                    Clocks(BalkClocks(1)).Top = Me.Top - Clocks(BalkClocks(1)).Height - 30
                    Clocks(BalkClocks(1)).Left = clock2.Left + 30
                    BalkRestoolist.Add(BalkClocks(0))
                    ' The third entry exists only when all three slots are in use.
                    If BalkClocks.Count = 3 Then BalkRestoolist.Add(BalkClocks(2))
                Case clock3.Name
                    Clocks(BalkClocks(2)).Volgorde = 4
                    Clocks(BalkClocks(2)).InTray = False
                    Clocks(BalkClocks(2)).Top = Me.Top - Clocks(BalkClocks(2)).Height - 30
                    Clocks(BalkClocks(2)).Left = clock3.Left + 30
                    BalkRestoolist.Add(BalkClocks(0))
                    BalkRestoolist.Add(BalkClocks(1))
            End Select
            ' The list is cleared so that AddClockToBalk hands out slots from 1 again. Its IndexOf
            ' check would otherwise treat the kept clocks as already pinned. All three labels are
            ' hidden because AddClockToBalk only ever shows labels, so the slot left empty must
            ' already be hidden. For example, [5,2,7] with clock2 clicked is rebuilt as [5,7] in
            ' slots 1 and 2.
            BalkClocks.Clear()
            clock1.Visible = False : clock2.Visible = False : clock3.Visible = False
            For ick = 0 To BalkRestoolist.Count - 1
                AddClockToBalk(BalkRestoolist.Item(ick))
            Next
        Catch

        End Try
    End Sub

    Private Sub Clock3_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles clock3.MouseHover
        '=======================================================================================================================
        ClockToolTip.RemoveAll()
        ClockToolTip.Show(clock3.Tag, clock3, 5000)
    End Sub
    ''' <summary>
    ''' Opens the clock menu at the button's top-left corner. The point is (0,0), and Show with a
    ''' control takes the point in that control's coordinates. The reminder, timer, note and
    ''' shopping-list buttons open their menus the same way.
    ''' </summary>
    Private Sub ClocksBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClocksBut.Click
        '=======================================================================================================================
        Dim mp As New Drawing.Point()
        ClocksBut.PointToScreen(mp)
        ClockMenu.Show(ClocksBut, mp)
    End Sub
    '=======================================================================================================================
    Public Sub SaveAllClocks()
    '=======================================================================================================================
        For pc = 0 To Clocks.Count - 1
            ' There is no Try here. A failing SaveAll ends the loop and passes the exception to
            ' the caller, and FormClosing catches it there.
            Clocks.Item(pc).SaveAll()
        Next
    End Sub

    Private Sub MyClocksToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyClocksToolStripMenuItem1.Click, MyClocksToolStripMenuItem.Click
        '=======================================================================================================================
        ClockBulk.Show()
    End Sub
#End Region
#Region "REMINDER menu functions"
    '=======================================================================================================================
    Private Sub reminderbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reminderbut.Click
        '=======================================================================================================================
        Dim mp As Drawing.Point
        reminderbut.PointToScreen(mp)
        ReminderMenu.Show(reminderbut, mp)
    End Sub
    '=======================================================================================================================
    Public Sub AddRemToBalk(ByVal rTag As Integer)
    '=======================================================================================================================
        Dim slot As Integer
        Dim vrRem As Reminder
        ' Follows the same slot rules as AddClockToBalk, but the hidden-bar check runs before the
        ' Try. The slot label also copies the text of the reminder's lREm label, and Tag holds
        ' rName for the tooltip.
        If Not Me.Visible Then Exit Sub
        Try
            If BalkRems.IndexOf(rTag) > -1 Then Exit Sub

            If BalkRems.Count = 3 Then
                Rems(BalkRems(2)).InTray = False
                Rems(BalkRems(2)).Top = Me.Top - Rems(BalkRems(2)).Height - 30
                Rems(BalkRems(2)).Left = reminder3.Left + 30
                Rems(BalkRems(2)).Volgorde = 4
                BalkRems.RemoveAt(2)
            End If
            slot = BalkRems.Count + 1
            vrRem = Rems(rTag)
            vrRem.Volgorde = slot
            Select Case slot
                Case 1
                    reminder1.Visible = True
                    reminder1.Text = vrRem.lREm.Text
                    reminder1.BackColor = vrRem.BackColor
                    reminder1.ForeColor = vrRem.lREm.ForeColor
                    reminder1.Tag = vrRem.rName
                Case 2
                    reminder2.Visible = True
                    reminder2.Text = vrRem.lREm.Text
                    reminder2.BackColor = vrRem.BackColor
                    reminder2.ForeColor = vrRem.lREm.ForeColor
                    reminder2.Tag = vrRem.rName
                Case 3
                    reminder3.Visible = True
                    reminder3.Text = vrRem.lREm.Text
                    reminder3.BackColor = vrRem.BackColor
                    reminder3.ForeColor = vrRem.lREm.ForeColor
                    reminder3.Tag = vrRem.rName
            End Select
            ' The reminder's own tick runs once before its position is added, so its text is
            ' current while it sits in the slot.
            Rems.Item(rTag).rTimer_Tick(Nothing, Nothing)
            BalkRems.Add(rTag)
        Catch

        End Try
    End Sub

    '=======================================================================================================================
    Public Sub LoadRems(Optional ByVal refresh As Boolean = False)
    '=======================================================================================================================
        Dim ShowIt As Boolean
        Dim dsRems As DataSet
        Dim RemDate As Date
        Dim iTag As Integer
        Dim REmDr As DataRow
        Dim rk As Integer
        Dim newRem As Reminder
        ' ClockTimer_Tick calls this with refresh False every tenth time. The first loop handles
        ' reminders that are already open, and the row loop then opens any reminder that should be
        ' seen now. With refresh True, every open reminder is closed and forgotten and the slots
        ' are cleared, so all qualifying rows open again.
        Try
        dsRems = ERMdata.GetDs(ERMdata.SQL.GetRems, "")
        ' From the last back, so a removal leaves the indices still to visit in place.
        For rk = Rems.Count - 1 To 0 Step -1
            If refresh Then
                Rems(rk).Close()
            Else
                ' The inner Try keeps one failing reminder from stopping the rest of the pass. For
                ' example, at 12:00 an EndDate of 12:30 gives 30 minutes and the reminder is
                ' closed, 12:08 gives 8 and it stays, and a past date gives a negative count and
                ' it stays.
                Try
                    ' Without refresh, a loaded reminder that is not ShowAlways and is more than
                    ' 10 minutes away is taken off the bar, through its slot's click, and closed.
                    If Rems(rk).ShowAlways = False AndAlso DateDiff(DateInterval.Minute, Now, Rems(rk).EndDate) > 10 Then
                        ' BalkRems holds positions, so IndexOf(rk) gives the slot counted from 0.
                        ' Choose counts from 1, hence iTag + 1: an iTag of 1 picks reminder2.
                        iTag = BalkRems.IndexOf(rk)
                        If (iTag <> -1) Then
                            reminders_MouseDown(Choose(iTag + 1, reminder1, reminder2, reminder3), Nothing)
                        End If
                        ' Releasing first takes rk out of BalkRems and gives it Volgorde 4, so the
                        ' remapping in RemoveRem then covers only reminders that are still pinned.
                        Rems(rk).Close()
                        RemoveRem(rk)
                    End If
                Catch
                End Try

            End If
        Next
            If refresh Then
                Rems.Clear()
                BalkRems.Clear()
                reminder1.Visible = False : reminder2.Visible = False : reminder3.Visible = False

            End If
        ' A row opens when its remdate is within the next 10 minutes, already reached, empty, in
        ' the year 1899, or when showalways is -1. It opens only if no open reminder has the same
        ' ID.
        For Each REmDr In dsRems.Tables(0).Rows
            iTag = REmDr.Item("id")
            If IsDBNull(REmDr.Item("remdate")) Then
                ' Nothing gives the default Date, which is earlier than Now, so an empty remdate
                ' always qualifies.
                RemDate = Nothing
            Else
                RemDate = REmDr.Item("remdate")
            End If
            ShowIt = False
            ' At 12:00, a remdate of 12:08 gives a DateDiff of 8 and the reminder opens. A remdate
            ' of 12:30 gives 30 and waits for a later pass, which the tick brings about ten
            ' seconds later.
            If RemDate >= Now AndAlso DateDiff(DateInterval.Minute, Now, RemDate) <= 10 Then ShowIt = True
            If RemDate <= Now Then ShowIt = True
            If RemDate = Nothing Then ShowIt = True
            If RemDate.Year = 1899 Then ShowIt = True
            ' Only the stored value -1 forces the reminder open.
            If REmDr.Item("showalways") = -1 Then ShowIt = True
            ' The ID check stops a second copy from opening on the ten-second passes, where
            ' reminders opened earlier are still in Rems.
            For it = 0 To Rems.Count - 1
                If Rems(it).ID = iTag Then
                    ShowIt = False
                    Exit For
                End If
            Next

            If ShowIt Then
                newRem = New Reminder
                ' Tag is set to Rems.Count before Add, which is the position the reminder then
                ' takes.
                newRem.Tag = Rems.Count
                Rems.Add(newRem)
                newRem.LoadRem(REmDr)
                End If
        Next
        Catch

        End Try


    End Sub

    '=======================================================================================================================
    Public Sub RemoveRem(ByVal rTag As Integer)
    '=======================================================================================================================
        Dim trm As Integer
        Try
            ' Renumbers like RemoveClock. Later reminders move down one, each Tag is reset to its
            ' position, and each pinned reminder's BalkRems entry is pointed at its new position.
            Rems.RemoveAt(rTag)
            For trm = 0 To Rems.Count - 1
                Rems(trm).Tag = trm
                If Rems(trm).Volgorde >= 1 And Rems(trm).Volgorde <= 3 Then
                    BalkRems(Rems(trm).Volgorde - 1) = trm
                End If
            Next
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Works like SaveAllClocks and has no Try of its own.
    ''' </summary>
    Public Sub SaveAllRems()
        '=======================================================================================================================
        For rm = 0 To Rems.Count - 1
            Rems(rm).SaveAll()
        Next
    End Sub

    ''' <summary>
    ''' Adds a database row first and reads its ID. It then opens a reminder with an empty EndDate,
    ''' shown, not on the desktop and not in the tray, with def.wav from the start folder as its
    ''' sound. The empty EndDate lies before Now, so the far-off check in LoadRems never closes it.
    ''' Because the reminder is already in Rems under its new ID, the next pass does not open its
    ''' row a second time.
    ''' </summary>
    Private Sub AddReminderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddReminderToolStripMenuItem.Click, AddReminderToolStripMenuItem1.Click
        '=======================================================================================================================
        Dim newRemId As Integer
        Dim newRem As Reminder
        Try

            newRem = New Reminder
            ERMdata.PutSQL(ERMdata.SQL.AddRem, "Reminder")
            newRemId = ERMdata.GetNum(ERMdata.SQL.NewRemId)
            Rems.Add(newRem)
            newRem.ID = newRemId
            newRem.rName = "Reminder"
            newRem.EndDate = Nothing
            newRem.ShowEnd = True
            newRem.InTray = False
            newRem.ShowMe = True
            newRem.OndeskTop = False
            newRem.Sound = DefaultSound()
            newRem.Tag = Rems.Count - 1
            newRem.Show()
            ' The reminder's timer is started and ticked once, so it shows its state immediately.
            newRem.rTimer.Start()
            newRem.rTimer_Tick(Nothing, Nothing)
        Catch

        End Try
    End Sub

    '=======================================================================================================================
    Public Sub reminders_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles reminder1.MouseDown, reminder2.MouseDown, reminder3.MouseDown
        '=======================================================================================================================
        Dim BalkRestoolist As List(Of Integer)
        Dim ick As Integer
        Try
        ' Besides clicks, LoadRems and the bar toggle call this. It returns without change when
        ' nothing is pinned, when slot 2 is clicked with one entry, or when slot 3 is clicked with
        ' two. Otherwise the release works as in clocks_MouseDown.
        If BalkRems.Count = 0 Then Exit Sub
        BalkRestoolist = New List(Of Integer)
        Select Case sender.name
            Case reminder1.Name
                Rems(BalkRems(0)).Volgorde = 4
                Rems(BalkRems(0)).InTray = False
                Rems(BalkRems(0)).Top = Me.Top - Rems(BalkRems(0)).Height - 30
                Rems(BalkRems(0)).Left = reminder1.Left + 30
                For ick = 1 To BalkRems.Count - 1
                    BalkRestoolist.Add(BalkRems(ick))
                Next
            Case reminder2.Name
                If BalkRems.Count = 1 Then Exit Sub
                Rems(BalkRems(1)).Volgorde = 4
                Rems(BalkRems(1)).InTray = False
                Rems(BalkRems(1)).Top = Me.Top - Rems(BalkRems(1)).Height - 30
                Rems(BalkRems(1)).Left = reminder2.Left + 30
                BalkRestoolist.Add(BalkRems(0))
                If BalkRems.Count = 3 Then BalkRestoolist.Add(BalkRems(2))
            Case reminder3.Name
                If BalkRems.Count = 2 Then Exit Sub
                Rems(BalkRems(2)).Volgorde = 4
                Rems(BalkRems(2)).InTray = False
                Rems(BalkRems(2)).Top = Me.Top - Rems(BalkRems(2)).Height - 30
                Rems(BalkRems(2)).Left = reminder3.Left + 30
                BalkRestoolist.Add(BalkRems(0))
                BalkRestoolist.Add(BalkRems(1))
        End Select
        ' This is the same clear-and-refill step as in clocks_MouseDown, with the same reasons.
        BalkRems.Clear()
        reminder1.Visible = False : reminder2.Visible = False : reminder3.Visible = False
        For ick = 0 To BalkRestoolist.Count - 1
            AddRemToBalk(BalkRestoolist.Item(ick))
        Next
        Catch

        End Try

    End Sub
    '=======================================================================================================================
    Private Sub reminder3_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles reminder3.MouseHover
        '=======================================================================================================================
        RemToolTip.RemoveAll()
        RemToolTip.Show(reminder3.Tag, reminder3, 5000)
    End Sub
    Private Sub reminder2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles reminder2.MouseHover
        '=======================================================================================================================
        RemToolTip.RemoveAll()
        RemToolTip.Show(reminder2.Tag, reminder2, 5000)
    End Sub
    Private Sub reminder1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles reminder1.MouseHover
        '=======================================================================================================================
        RemToolTip.RemoveAll()
        RemToolTip.Show(reminder1.Tag, reminder1, 5000)
    End Sub
    Private Sub MyRemindersToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyRemindersToolStripMenuItem1.Click, MyRemindersToolStripMenuItem.Click
        '=======================================================================================================================
        ReminderBulk.Show()
    End Sub
#End Region
#Region "TIMER menu functions"


    '=======================================================================================================================
    Public Sub LoadTimers()
    '=======================================================================================================================
        Dim dsTimers As DataSet
        Dim iTimer As Integer
        Dim tikTimer As timer
        Dim TimerDr As DataRow
        Dim tic As Integer

        ' Rebuilds the timers completely. Every open timer window is closed, the slot is emptied
        ' and hidden, and the list is cleared. Then one timer is made per row, with Tag equal to
        ' its row position, which is also its list position because the list starts empty.
        Try
        dsTimers = ERMdata.GetDs(ERMdata.SQL.GetTims, "")
        iTimer = 0
        For tic = 0 To Tims.Count - 1
            Tims(tic).Close()
        Next
        BalkTim = -1
        Timer1.Visible = False
        Tims.Clear()
        For Each TimerDr In dsTimers.Tables(0).Rows
            tikTimer = New timer
            tikTimer.Tag = iTimer
            Tims.Add(tikTimer)
            tikTimer.LoadTimer(TimerDr)
            iTimer += 1
        Next
        Catch

        End Try
    End Sub


    ''' <summary>
    ''' Pins timer tTag to the single timer slot. It does nothing while the bar is hidden, or when
    ''' that timer is already pinned. A different pinned timer is moved off first, with its window
    ''' placed 30 pixels above the bar near the slot. The slot then shows the timer's colors and
    ''' countdown text, and keeps the window's Text in Tag for the tooltip.
    ''' </summary>
    Public Sub AddTimerToBalk(ByVal tTag As Integer)
        Dim tiTimer As timer
        If Not Me.Visible Then Exit Sub
        Try
        If BalkTim = tTag Then Exit Sub
        If BalkTim <> -1 Then
            Tims.Item(BalkTim).InTray = False
            Tims.Item(BalkTim).Top = Me.Top - Tims.Item(BalkTim).Height - 30
            Tims.Item(BalkTim).Left = Timer1.Left + 30
        End If
        BalkTim = tTag
        Timer1.Visible = True
        tiTimer = Tims.Item(BalkTim)
        Timer1.BackColor = tiTimer.BackColor
            Timer1.ForeColor = tiTimer.lCountDown.ForeColor
            Timer1.Tag = tiTimer.Text
            Timer1.Text = tiTimer.lCountDown.Text
        Catch

        End Try
    End Sub


    '=======================================================================================================================
    Public Sub RemoveTimer(ByVal tTag As Integer)
    '=======================================================================================================================
        Dim tmr As Integer
        Try
            ' Timers mark being pinned with InTray rather than with Volgorde. If the removed timer
            ' has InTray set, the slot is emptied before the removal.
            If Tims(tTag).InTray Then
                BalkTim = -1
                Timer1.Visible = False
            End If
            ' For example, with Tims [A,B,C], C pinned (BalkTim 2) and A removed, B and C get Tags
            ' 0 and 1 and BalkTim becomes 1.
            Tims.RemoveAt(tTag)
            For tmr = 0 To Tims.Count - 1
                Tims.Item(tmr).Tag = tmr
                ' The bar slot follows the pinned timer to its new index.
                If Tims.Item(tmr).InTray Then BalkTim = tmr
            Next
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Adds a database row, reads its new ID, and opens a timer named "Timer" that is shown and not
    ''' in the tray, at the last position in Tims.
    ''' </summary>
    Private Sub AddTimerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddTimerToolStripMenuItem.Click, AddTimerToolStripMenuItem1.Click
        '=======================================================================================================================
        Dim newTimerId As Integer
        Dim newTimer As timer
        Try

            newTimer = New timer
            ERMdata.PutSQL(ERMdata.SQL.AddTim, "Timer")
            newTimerId = ERMdata.GetNum(ERMdata.SQL.NewTimId)
            Tims.Add(newTimer)
            newTimer.ID = newTimerId
            newTimer.cName = "Timer"
            newTimer.ShowMe = True
            newTimer.InTray = False

            newTimer.Tag = Tims.Count - 1
            newTimer.Show()


        Catch

        End Try
    End Sub
    Private Sub MyTimersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyTimersToolStripMenuItem.Click, MyTimersToolStripMenuItem1.Click
        '=======================================================================================================================
        TimerBulk.Show()
    End Sub

    '=======================================================================================================================
    Public Sub Timer1_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.MouseDown
        '=======================================================================================================================
        Try
            ' Releases the pinned timer. Its window leaves the tray and is placed 30 pixels above
            ' the bar, and the slot is emptied. With BalkTim at -1, Tims(-1) throws, and the Catch
            ' leaves everything as it was.
            Tims(BalkTim).InTray = False
            Tims(BalkTim).Top = Me.Top - Tims(BalkTim).Height - 30
            Tims(BalkTim).Left = Timer1.Left + 30
            BalkTim = -1
            Timer1.Visible = False
        Catch

        End Try
    End Sub

    Private Sub Timerbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timerbut.Click
        '=======================================================================================================================
        Dim mp As New Drawing.Point()
        Timerbut.PointToScreen(mp)
        TimerMenu.Show(Timerbut, mp)
    End Sub
    Public Sub SaveAllTimers()
        '=======================================================================================================================
        For tm = 0 To Tims.Count - 1
            Tims(tm).SaveAll()
        Next
    End Sub

    '=======================================================================================================================
    Private Sub Timer1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.MouseHover
    '=======================================================================================================================
        TimToolTip.RemoveAll()
        TimToolTip.Show(Timer1.Tag, Timer1, 5000)
    End Sub
#End Region
#Region "POST / NOTES menu functions"
    '=======================================================================================================================
    Private Sub LoadPosts()
    '=======================================================================================================================
        Dim dsPosts As DataSet
        Dim iPost As Integer
        Dim newPost As Post
        Dim PostDr As DataRow

        ' Appends one note per row. Tag is set to the row position, and the note is added to Posts
        ' before LoadPost reads its row. Nothing is cleared first, and only Load calls this.
        Try
        dsPosts = ERMdata.GetDs(ERMdata.SQL.GetPosts, "")
        iPost = 0
        For Each PostDr In dsPosts.Tables(0).Rows
            newPost = New Post
            newPost.Tag = iPost
            Posts.Add(newPost)
            newPost.LoadPost(PostDr)
            iPost += 1
        Next
        Catch

        End Try
    End Sub

    '=======================================================================================================================
    Public Sub SaveAllPosts()
    '=======================================================================================================================

        For pt = 0 To Posts.Count - 1
            ' Notes and shopping lists use Save rather than SaveAll. As in the other save loops,
            ' an exception leaves the loop.
            Posts(pt).Save()
        Next
    End Sub
    ''' <summary>
    ''' Follows the same slot rules as AddClockToBalk, but the hidden-bar check sits inside the Try.
    ''' The slot takes the memo box's back color, black text, and the name box's text as its
    ''' caption, with rName in Tag for the tooltip.
    ''' </summary>
    Public Sub AddPostToBalk(ByVal pTag As Integer)
        Dim slot As Integer
        Dim vrPost As Post
        Try

        If Not Me.Visible Then Exit Sub
        If BalkPosts.IndexOf(pTag) > -1 Then Exit Sub
        If BalkPosts.Count = 3 Then
            Posts(BalkPosts(2)).InTray = False
            Posts(BalkPosts(2)).Top = Me.Top - Posts(BalkPosts(2)).Height - 30
            Posts(BalkPosts(2)).Left = Post3.Left + 30
            Posts(BalkPosts(2)).Volgorde = 4
            BalkPosts.RemoveAt(2)
        End If
        slot = BalkPosts.Count + 1
        vrPost = Posts(pTag)
        vrPost.Volgorde = slot
        Select Case slot
            Case 1
                    Post1.Visible = True
                    Post1.BackColor = vrPost.tMemo.BackColor
                    Post1.ForeColor = Drawing.Color.Black
                    Post1.Text = vrPost.tName.Text
                    Post1.Tag = vrPost.rName
            Case 2
                    Post2.Visible = True
                    Post2.BackColor = vrPost.tMemo.BackColor
                    Post2.ForeColor = Drawing.Color.Black
                    Post2.Text = vrPost.tName.Text
                    Post2.Tag = vrPost.rName
            Case 3
                    Post3.Visible = True
                    Post3.BackColor = vrPost.tMemo.BackColor
                    Post3.ForeColor = Drawing.Color.Black
                    Post3.Text = vrPost.tName.Text
                    Post3.Tag = vrPost.rName
        End Select
        BalkPosts.Add(pTag)
        Catch

        End Try
    End Sub

    '=======================================================================================================================
    Public Sub RemovePost(ByVal pTag As Integer)
        '=======================================================================================================================
        Dim ip As Integer
        Try

            ' Renumbers like RemoveClock, on Posts and BalkPosts.
            Posts.RemoveAt(pTag)
            For ip = 0 To Posts.Count - 1
                Posts(ip).Tag = ip
                If Posts(ip).Volgorde >= 1 And Posts(ip).Volgorde <= 3 Then
                BalkPosts(Posts(ip).Volgorde - 1) = ip
                End If
        Next
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Adds a "Note" row and reads its ID. It then opens the note with EndDate set to Post.NoDate
    ''' and not in the tray. Volgorde 4 lies outside 1 to 3, so RemovePost does not treat the note
    ''' as pinned.
    ''' </summary>
    Private Sub AddNoteToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNoteToolStripMenuItem1.Click, AddNoteToolStripMenuItem.Click
        '=======================================================================================================================
        Dim newPostId As Integer
        Dim newPost As Post
        Try

            newPost = New Post
            ERMdata.PutSQL(ERMdata.SQL.AddPost, "Note")
            newPostId = ERMdata.GetNum(ERMdata.SQL.NewPostId)
            Posts.Add(newPost)
            newPost.ID = newPostId
            newPost.rName = "Note"
            newPost.EndDate = Post.NoDate
            newPost.InTray = False
            newPost.Volgorde = 4
            newPost.Tag = Posts.Count - 1
            newPost.Show()


        Catch

        End Try
    End Sub
    Private Sub MyNotesToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyNotesToolStripMenuItem1.Click, MyNotesToolStripMenuItem.Click
        '=======================================================================================================================
        PostBulk.Show()
    End Sub
    Private Sub postBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles postBut.Click
        '=======================================================================================================================
        Dim mp As New Drawing.Point()
        postBut.PointToScreen(mp)
        postMenu.Show(postBut, mp)
    End Sub

    '=======================================================================================================================
    Public Sub Posts_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Post1.MouseDown, Post2.MouseDown, Post3.MouseDown
        '=======================================================================================================================
        Dim BalkRestoolist As List(Of Integer)
        Dim ips As Integer
        Try

            ' Releases a note slot exactly as clocks_MouseDown does, on Posts, BalkPosts and Post1
            ' to Post3.
            BalkRestoolist = New List(Of Integer)
            Select Case sender.name
                Case Post1.Name
                    Posts(BalkPosts(0)).Volgorde = 4
                    Posts(BalkPosts(0)).InTray = False
                    Posts(BalkPosts(0)).Top = Me.Top - Posts(BalkPosts(0)).Height - 30
                    Posts(BalkPosts(0)).Left = Post1.Left + 30
                    For ips = 1 To BalkPosts.Count - 1
                        BalkRestoolist.Add(BalkPosts(ips))
                    Next
                Case Post2.Name
                    Posts(BalkPosts(1)).Volgorde = 4
                    Posts(BalkPosts(1)).InTray = False
                    Posts(BalkPosts(1)).Top = Me.Top - Posts(BalkPosts(1)).Height - 30
                    Posts(BalkPosts(1)).Left = Post2.Left + 30
                    BalkRestoolist.Add(BalkPosts(0))
                    If BalkPosts.Count = 3 Then BalkRestoolist.Add(BalkPosts(2))
                Case Post3.Name
                    Posts(BalkPosts(2)).Volgorde = 4
                    Posts(BalkPosts(2)).InTray = False
                    Posts(BalkPosts(2)).Top = Me.Top - Posts(BalkPosts(2)).Height - 30
                    Posts(BalkPosts(2)).Left = Post3.Left + 30
                    BalkRestoolist.Add(BalkPosts(0))
                    BalkRestoolist.Add(BalkPosts(1))
            End Select
            ' This is the same clear-and-refill step as in clocks_MouseDown.
            BalkPosts.Clear()
            Post1.Visible = False : Post2.Visible = False : Post3.Visible = False
            For ips = 0 To BalkRestoolist.Count - 1
                AddPostToBalk(BalkRestoolist.Item(ips))
            Next
            Catch

        End Try
    End Sub
    Private Sub Post1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Post1.MouseHover
        '=======================================================================================================================
        PostToolTip.RemoveAll()
        PostToolTip.Show(Post1.Tag, Post1, 5000)
    End Sub
    Private Sub Post2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Post2.MouseHover
        '=======================================================================================================================
        PostToolTip.RemoveAll()
        PostToolTip.Show(Post2.Tag, Post2, 5000)
    End Sub
    Private Sub Post3_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Post3.MouseHover
        '=======================================================================================================================
        PostToolTip.RemoveAll()
        PostToolTip.Show(Post3.Tag, Post3, 5000)
    End Sub
#End Region
#Region "SHOPPINGLIST menu functions"
    '=======================================================================================================================
    Public Sub LoadShopL()
    '=======================================================================================================================
        Dim dsSL As DataSet
        Dim dssiSL As DataSet
        Dim iSL As Integer
        Dim newSL As ShoppingList
        Dim SlDR As DataRow

        ' Appends one shopping list per row, with Tag set to the row position and the list added
        ' before it loads. Nothing is cleared first, and only Load calls this.
        Try
        dsSL = ERMdata.GetDs(ERMdata.SQL.GetShopL, "")
        iSL = 0
        For Each SlDR In dsSL.Tables(0).Rows
            newSL = New ShoppingList
            ' A second query fetches this list's item rows, keyed by the row's id turned into a
            ' string. LoadShopL then receives the list row and those item rows separately.
            dssiSL = ERMdata.GetDs(ERMdata.SQL.GetShopI, CStr(SlDR("id")))
            newSL.Tag = iSL
            ShopL.Add(newSL)
            newSL.LoadShopL(SlDR, dssiSL.Tables(0).Rows)
            iSL += 1
        Next
        Catch

        End Try
    End Sub
    Public Sub SaveAllShopL()
        '=======================================================================================================================
        For slk = 0 To ShopL.Count - 1
            ShopL(slk).Save()
        Next
    End Sub

    '=======================================================================================================================
    Public Sub AddShopLToBalk(ByVal sTag As Integer)
    '=======================================================================================================================
        Dim slot As Integer
        Dim vrSl As ShoppingList
        Try

            ' Follows the same slot rules as AddClockToBalk. The slot takes the list window's back
            ' color, black text, and the name box's text, with rName in Tag for the tooltip.
            If Not Me.Visible Then Exit Sub
            If BalkShopL.IndexOf(sTag) > -1 Then Exit Sub
            If BalkShopL.Count = 3 Then
                ShopL(BalkShopL(2)).InTray = False
                ShopL(BalkShopL(2)).Top = Me.Top - ShopL(BalkShopL(2)).Height - 30
                ShopL(BalkShopL(2)).Left = sl3.Left + 30
                ShopL(BalkShopL(2)).Volgorde = 4
                BalkShopL.RemoveAt(2)
            End If
            slot = BalkShopL.Count + 1
            vrSl = ShopL(sTag)
            vrSl.Volgorde = slot
            Select Case slot
                Case 1
                    sl1.Visible = True
                    sl1.BackColor = vrSl.BackColor
                    sl1.ForeColor = Drawing.Color.Black
                    sl1.Text = vrSl.tName.Text
                    sl1.Tag = vrSl.rName
                Case 2
                    sl2.Visible = True
                    sl2.BackColor = vrSl.BackColor
                    sl2.ForeColor = Drawing.Color.Black
                    sl2.Text = vrSl.tName.Text
                    sl2.Tag = vrSl.rName
                Case 3
                    sl3.Visible = True
                    sl3.BackColor = vrSl.BackColor
                    sl3.ForeColor = Drawing.Color.Black
                    sl3.Text = vrSl.tName.Text
                    sl3.Tag = vrSl.rName
            End Select
            BalkShopL.Add(sTag)
        Catch

        End Try
    End Sub

    '=======================================================================================================================
    Public Sub RemoveShopL(ByVal sTag As Integer)
    '=======================================================================================================================
        Dim ib As Integer
        Try

            ' Renumbers like RemoveClock, on ShopL and BalkShopL.
            ShopL.RemoveAt(sTag)
            For ib = 0 To ShopL.Count - 1
                ShopL(ib).Tag = ib
                If ShopL(ib).Volgorde >= 1 And ShopL(ib).Volgorde <= 3 Then
                BalkShopL(ShopL(ib).Volgorde - 1) = ib
                End If
            Next
            Catch

        End Try
    End Sub

    ''' <summary>
    ''' Adds a "Shoppinglist" row and reads its ID. It then opens the list with no items, not in the
    ''' tray, with BColor 4, and with Volgorde 4 so that RemoveShopL does not treat it as pinned.
    ''' </summary>
    Private Sub AddShoppinglistToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddShoppinglistToolStripMenuItem.Click, AddShoplistToolStripMenuItem.Click
        '=======================================================================================================================
        Dim newShopLId As Integer
        Dim newShopL As ShoppingList

        Try

            newShopL = New ShoppingList
            ERMdata.PutSQL(ERMdata.SQL.AddShopL, "Shoppinglist")
            newShopLId = ERMdata.GetNum(ERMdata.SQL.NewShopLId)
            ShopL.Add(newShopL)
            newShopL.ID = newShopLId
            newShopL.rName = "Shoppinglist"
            newShopL.InTray = False
            newShopL.Volgorde = 4
            newShopL.BColor = 4
            newShopL.Items = New List(Of uShopItem)
            newShopL.Tag = ShopL.Count - 1
            newShopL.Show()


        Catch

        End Try
    End Sub
    Private Sub MyShoppinglistsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyShoppinglistsToolStripMenuItem.Click, MyShoplistsToolStripMenuItem.Click
        '=======================================================================================================================
        ShoppingBulk.Show()
    End Sub

    Private Sub slBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles slBut.Click
        '=======================================================================================================================
        Dim mp As New Drawing.Point()
        slBut.PointToScreen(mp)
        ShopListMenu.Show(slBut, mp)
    End Sub

    Private Sub sl3_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sl3.MouseHover
        '=======================================================================================================================
        slToolTip.RemoveAll()
        slToolTip.Show(sl3.Tag, sl3, 5000)
    End Sub

    '=======================================================================================================================
    Private Sub sl_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles sl1.MouseDown, sl2.MouseDown, sl3.MouseDown
    '=======================================================================================================================
        Dim BalkRestoolist As List(Of Integer)
        Dim isls As Integer
        Try

            ' Releases a shopping-list slot exactly as clocks_MouseDown does, on ShopL, BalkShopL
            ' and sl1 to sl3.
            BalkRestoolist = New List(Of Integer)
            Select Case sender.name
                Case sl1.Name
                    ShopL(BalkShopL(0)).Volgorde = 4
                    ShopL(BalkShopL(0)).InTray = False
                    ShopL(BalkShopL(0)).Top = Me.Top - ShopL(BalkShopL(0)).Height - 30
                    ShopL(BalkShopL(0)).Left = sl1.Left + 30
                    For isls = 1 To BalkShopL.Count - 1
                        BalkRestoolist.Add(BalkShopL(isls))
                    Next
                Case sl2.Name
                    ShopL(BalkShopL(1)).Volgorde = 4
                    ShopL(BalkShopL(1)).InTray = False
                    ShopL(BalkShopL(1)).Top = Me.Top - ShopL(BalkShopL(1)).Height - 30
                    ShopL(BalkShopL(1)).Left = sl2.Left + 30
                    BalkRestoolist.Add(BalkShopL(0))
                    If BalkShopL.Count = 3 Then BalkRestoolist.Add(BalkShopL(2))
                Case sl3.Name
                    ShopL(BalkShopL(2)).Volgorde = 4
                    ShopL(BalkShopL(2)).InTray = False
                    ShopL(BalkShopL(2)).Top = Me.Top - ShopL(BalkShopL(2)).Height - 30
                    ShopL(BalkShopL(2)).Left = sl3.Left + 30
                    BalkRestoolist.Add(BalkShopL(0))
                    BalkRestoolist.Add(BalkShopL(1))
            End Select
            ' This is the same clear-and-refill step as in clocks_MouseDown.
            BalkShopL.Clear()
            sl1.Visible = False : sl2.Visible = False : sl3.Visible = False
            For isls = 0 To BalkRestoolist.Count - 1
                AddShopLToBalk(BalkRestoolist.Item(isls))
            Next

            Catch

        End Try
    End Sub

    Private Sub sl1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles sl1.MouseHover
        '=======================================================================================================================
        slToolTip.RemoveAll()
        slToolTip.Show(sl1.Tag, sl1, 5000)
    End Sub

    Private Sub sl2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles sl2.MouseHover
        '=======================================================================================================================
        slToolTip.RemoveAll()
        slToolTip.Show(sl2.Tag, sl2, 5000)
    End Sub


#End Region


    ''' <summary>
    ''' Shows the buyNow form without blocking. Load makes this item visible only on the Use 1 path
    ''' and on the Use 2 path with days left.
    ''' </summary>
    Private Sub BuyNowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuyNowToolStripMenuItem.Click
        '=======================================================================================================================
        buyNow.Show()
    End Sub

End Class
