''' <summary>
''' One floating reminder window. Its boolean settings are stored in the reminders table as -1 for
''' true and 0 for false.
''' </summary>
Public Class Reminder
    Private _ondesktop As Boolean
    Private _intray As Boolean
    Private _rname As String
    Private _volgorde As Integer = 4 ' 4: not on the bar
    Private _ontop As Boolean
    Private _showend As Boolean
    Private _id As Integer
    Private _sound As String
    Private _enddate As Date
    Private _repeat As Integer
    Private _showme As Boolean
    Private _showalways As Boolean
    ''' <summary>
    ''' True once Alarm has run for the current EndDate. The EndDate setter clears it, so each date
    ''' value rings once.
    ''' </summary>
    Private _alarmdone As Boolean

    Public Sub rTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rTimer.Tick
        Try
            ' An EndDate that is Nothing or falls in year 1899 counts as unset: no count, no alarm.
            If Me.EndDate = Nothing OrElse Me.EndDate.Year = 1899 Then
                Me.lREm.Text = ""
                Me.lEnd.Text = ""
            Else
                ' The alarm check runs before the countdown is drawn. For a repeating reminder,
                ' the label therefore already counts towards the new EndDate.
                If Not _alarmdone AndAlso Me.EndDate <= Now Then
                    Alarm()
                End If
                Dim tLeft As TimeSpan = Me.EndDate - Now
                ' A past date that did not repeat is clamped, so the label shows 0d 0h 0m rather
                ' than negative parts.
                If tLeft < TimeSpan.Zero Then tLeft = TimeSpan.Zero
                ' Parts are truncated, not rounded. With 1 day, 3 h, 5 min and 40 s left, the
                ' label shows 1d 3h 5m.
                Me.lREm.Text = tLeft.Days & "d " & tLeft.Hours & "h " & tLeft.Minutes & "m"
                ' The "g" format is the current culture's short date followed by short time.
                Me.lEnd.Text = Me.EndDate.ToString("g")
            End If
            ' The bar slot copies the label text on each tick. It shows the same countdown, or an
            ' empty string when the date is unset.
            If Me.InTray Then
                ' Only Volgorde 1 to 3 have a slot in the bar.
                Select Case Me.Volgorde
                    Case 1
                        fBalk.reminder1.Text = Me.lREm.Text
                    Case 2
                        fBalk.reminder2.Text = Me.lREm.Text
                    Case 3
                        fBalk.reminder3.Text = Me.lREm.Text
                End Select
            End If
        Catch
        End Try
    End Sub

    Private Sub Alarm()
        ' Set first so that later ticks skip the alarm. For a repeating reminder, the EndDate
        ' assignment below clears it again.
        _alarmdone = True
        Me.Activate()
        Try
            ' Playback failures are swallowed so that the repeat step still runs.
            My.Computer.Audio.Play(Me.Sound)
        Catch
        End Try
        ' Any nonzero code repeats. NextDate treats codes other than 1 to 3, negative ones
        ' included, as yearly.
        If Me.Repeat = 0 Then Exit Sub
        ' Setting EndDate arms the alarm again.
        Me.EndDate = NextDate(Me.EndDate, Me.Repeat)
        ' Only the new date and ID go to the database, both as text. Other changes wait for
        ' SaveAll.
        PutSQL(ERMdata.SQL.RepeatRem, CStr(Me.EndDate), CStr(Me.ID))
    End Sub

    ''' <summary>
    ''' The first date after now that is whole repeat periods after d, so a missed alarm rings
    ''' once: 1 a day, 2 a week, 3 a month, any other code a year. Notes use it too.
    ''' </summary>
    Friend Shared Function NextDate(ByVal d As Date, ByVal rep As Integer) As Date
        ' A Do...Loop While runs at least once, so even a date that is still in the future moves
        ' one period ahead.
        Do
            Select Case rep
                Case 1
                    d = d.AddDays(1)
                Case 2
                    d = d.AddDays(7)
                Case 3
                    ' AddMonths clamps to the last day of the month. A 31 Jan date becomes 28 or
                    ' 29 Feb, and later steps continue from that day.
                    d = d.AddMonths(1)
                Case Else
                    ' A 29 Feb date steps to 28 Feb in a year that is not a leap year.
                    d = d.AddYears(1)
            End Select
        Loop While d <= Now
        ' Weekly example: due Monday 09:00 with now on Wednesday eight days later. Plus 7 gives
        ' the next Monday, which is still past. Plus 7 again gives the Monday after, which is
        ' returned.
        Return d
    End Function

    Public Sub SaveAll()
        ' Colours are stored as ARGB integers.
        Dim dBList As New List(Of String) From {Me.rName, Me.InTrayToSave, Me.Volgorde, Me.OnTopToSave, Me.BackColor.ToArgb, Me.lREm.ForeColor.ToArgb, Me.Left, Me.Top, Me.OnDeskTopToSave, Me.EndDate, Me.Sound, Me.ShowEndToSave, Me.Repeat, Me.ShowAlwaysToSave, Me.ID}

        PutSQL(ERMdata.SQL.SaveRem, dBList.ToArray)
    End Sub

    Public Sub LoadRem(ByVal dr As DataRow)
        Try
            ' One Try covers the whole load. The first failing conversion, such as a null name or
            ' rep, skips the rest, including starting rTimer.
            Me.ID = CInt(dr("id"))
            Me.rName = CStr(dr("name"))
            ' Compared late-bound against -1, the table's true value.
            Me.ShowEnd = (dr("showdate") = -1)
            ' A null date stays Nothing, which counts as unset.
            If Not IsDBNull(dr("remdate")) Then
                Me.EndDate = CDate(dr("remdate"))
            End If
            Me.Repeat = CInt(dr("rep"))
            Me.ShowAlways = (dr("showalways") = -1)
            If IsDBNull(dr("sound")) Then
                ' A null sound takes the default path. A stored path to a missing file is replaced
                ' by the Sound getter on its first read.
                Me.Sound = fBalk.DefaultSound()
            Else
                Me.Sound = CStr(dr("sound"))
            End If

            If Not IsDBNull(dr("bcolor")) Then
                Me.BackColor = Color.FromArgb(CInt(dr("bcolor")))
            End If

            If Not IsDBNull(dr("fcolor")) Then
                Me.lREm.ForeColor = Color.FromArgb(CInt(dr("fcolor")))
                ' The single stored foreground colour is applied to all three labels.
                Me.lEnd.ForeColor = Me.lREm.ForeColor
                Me.lName.ForeColor = Me.lREm.ForeColor
            End If

            ' A stored position replaces the centred start.
            If Not IsDBNull(dr("pl")) Then
                Me.StartPosition = FormStartPosition.Manual
                Me.Left = CInt(dr("pl"))
            End If

            If Not IsDBNull(dr("pt")) Then
                ' Only a non-null pl switches StartPosition to Manual, so pt takes effect only
                ' together with it.
                Me.Top = CInt(dr("pt"))
            End If

            ' OnTop is applied before OndeskTop, and each one clears the other.
            Me.Volgorde = CInt(dr("volgorde"))
            ' If both ontop and ondesktop are -1, the reminder ends pinned and not on top, because
            ' the OndeskTop setter clears OnTop.
            Me.OnTop = (dr("ontop") = -1)
            Me.OndeskTop = (dr("ondesktop") = -1)
            ' This shows the form, or hides it and adds it to the bar.
            Me.InTray = (dr("intray") = -1)
            ' Started after every setting is applied, so the first tick sees the loaded EndDate,
            ' Volgorde and bar state.
            Me.rTimer.Start()

        Catch
        End Try
    End Sub

    Property ID() As Integer
        Get
            Return _id
        End Get
        Set(ByVal value As Integer)
            _id = value
        End Set
    End Property

    Property rName() As String
        Get
            ' An empty or missing name reads as "Reminder", and that value is stored back.
            If String.IsNullOrEmpty(_rname) Then
                ' Only _rname takes the fallback. Text, lName and ToolStripName keep whatever they
                ' showed before.
                _rname = "Reminder"
            End If
            Return _rname
        End Get
        Set(ByVal value As String)
            _rname = value
            ' The title, the name label and the menu's name box are kept equal to _rname.
            Me.Text = value
            Me.lName.Text = value
            Me.ToolStripName.Text = value
        End Set
    End Property

    Property EndDate() As Date
        Get
            Return _enddate
        End Get
        Set(ByVal value As Date)
            _enddate = value
            ' Any new EndDate re-arms the alarm, including the date that Alarm itself sets.
            _alarmdone = False
        End Set
    End Property

    Property Repeat() As Integer
        Get
            Return _repeat
        End Get
        Set(ByVal value As Integer)
            _repeat = value
        End Set
    End Property

    Property ShowAlways() As Boolean
        Get
            Return _showalways
        End Get
        Set(ByVal value As Boolean)
            _showalways = value
        End Set
    End Property

    Private ReadOnly Property ShowAlwaysToSave() As Integer
        Get
            If Me.ShowAlways Then
                Return -1
            Else
                Return 0
            End If
        End Get
    End Property

    Property ShowEnd() As Boolean
        Get
            Return _showend
        End Get
        Set(ByVal value As Boolean)
            _showend = value
            ' Hiding lEnd leaves rTimer_Tick still filling its text, so showing it again shows the
            ' current value.
            Me.lEnd.Visible = value
        End Set
    End Property

    Private ReadOnly Property ShowEndToSave() As Integer
        Get
            If Me.ShowEnd Then
                Return -1
            Else
                Return 0
            End If
        End Get
    End Property

    Property ShowMe() As Boolean
        Get
            Return _showme
        End Get
        Set(ByVal value As Boolean)
            _showme = value
        End Set
    End Property

    Property OnTop() As Boolean
        Get
            Return _ontop
        End Get
        Set(ByVal value As Boolean)
            _ontop = value
            Me.TopMost = value
            Me.OnTopToolStripMenuItem.Checked = value
            ' Always-on-top and pinned-to-desktop are mutually exclusive.
            If value Then
                ' Only the true case calls OndeskTop, and OndeskTop calls back only when set true.
                ' The pair therefore never loops.
                Me.OndeskTop = False
            End If
        End Set
    End Property

    Private ReadOnly Property OnTopToSave() As Integer
        Get
            If Me.OnTop Then
                Return -1
            Else
                Return 0
            End If
        End Get
    End Property

    Property OndeskTop() As Boolean
        Get
            Return _ondesktop
        End Get
        Set(ByVal value As Boolean)
            _ondesktop = value
            Me.PinOnDeskTopToolStripMenuItem.Checked = value
            ' A pinned reminder has no border or title bar, so the name label is shown instead.
            If value Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                Me.OnTop = False
                Me.SendToBack()
                Me.lName.Visible = True
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
                Me.lName.Visible = False
            End If
        End Set
    End Property

    Private ReadOnly Property OnDeskTopToSave() As Integer
        Get
            If Me.OndeskTop Then
                Return -1
            Else
                Return 0
            End If
        End Get
    End Property

    Property InTray() As Boolean
        Get
            Return _intray
        End Get
        Set(ByVal value As Boolean)
            ' With fBalk hidden, the reminder stays a visible window and Volgorde becomes 4, which
            ' rTimer_Tick maps to no bar slot.
            If Not fBalk.Visible Then
                value = False
                Me.Volgorde = 4
            End If
            _intray = value

            If value Then
                Me.Visible = False
                ' Tag must hold the reminder's index in fBalk.Rems.
                fBalk.AddRemToBalk(CInt(Me.Tag))
            Else
                Me.Visible = True
            End If
        End Set
    End Property

    Private ReadOnly Property InTrayToSave() As Integer
        Get
            If Me.InTray Then
                Return -1
            Else
                Return 0
            End If
        End Get
    End Property

    Property Volgorde() As Integer
        Get
            Return _volgorde
        End Get
        Set(ByVal value As Integer)
            _volgorde = value
        End Set
    End Property

    Property Sound() As String
        Get
            ' A file that does not exist reads as the default sound.
            If Not IO.File.Exists(_sound) Then
                ' The fallback is stored in _sound, unlike in Post, so the next SaveAll writes the
                ' default path even if no sound was chosen.
                _sound = fBalk.DefaultSound()
            End If
            Return _sound
        End Get
        Set(ByVal value As String)
            _sound = value
        End Set
    End Property

    Private Sub OnTopToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnTopToolStripMenuItem.Click
        ' The item's Checked state becomes the setting, and the setter writes it back to the item.
        Me.OnTop = Me.OnTopToolStripMenuItem.Checked
    End Sub

    Private Sub InTrayToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InTrayToolStripMenuItem.Click
        ' This only sends the reminder to the bar. The InTray setter shows the window instead when
        ' the bar is hidden.
        Me.InTray = True
    End Sub

    Private Sub PinOnDeskTopToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PinOnDeskTopToolStripMenuItem.Click
        Me.OndeskTop = Me.PinOnDeskTopToolStripMenuItem.Checked
    End Sub

    Private Sub BackColorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackColorToolStripMenuItem.Click
        Dim d As Windows.Forms.DialogResult = Me.ColorD.ShowDialog(Me)
        If d = Windows.Forms.DialogResult.OK Then
            ' Only the form background changes. SaveAll stores it as the background ARGB value.
            Me.BackColor = Me.ColorD.Color
        End If
    End Sub

    Private Sub ForeColorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ForeColorToolStripMenuItem.Click
        Dim d As Windows.Forms.DialogResult = Me.ColorD.ShowDialog(Me)
        If d = Windows.Forms.DialogResult.OK Then
            ' All three labels get the colour, matching how LoadRem applies the stored foreground
            ' colour.
            Me.lREm.ForeColor = Me.ColorD.Color
            Me.lEnd.ForeColor = Me.ColorD.Color
            Me.lName.ForeColor = Me.ColorD.Color
        End If
    End Sub

    Private Sub ToolStripName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ToolStripName.KeyDown
        ' The new name is committed only when Enter is pressed.
        If e.KeyCode = Keys.Enter Then
            Me.rName = Me.ToolStripName.Text
            ' Closing the context menu ends the edit once the name is taken.
            Me.RemContext.Close()
        End If
    End Sub

    Private Sub SetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetupToolStripMenuItem.Click
        RemRepeat.Init(CInt(Me.Tag))
        RemRepeat.ShowDialog()
    End Sub

    Private Sub SoundToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SoundToolStripMenuItem.Click
        ' Cancelling the dialog keeps the previous sound.
        If Me.rSound.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The path is kept as chosen. The getter replaces it with the default if the file is
            ' missing when it is read.
            Me.Sound = Me.rSound.FileName
        End If
    End Sub

    Private Sub RemoveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveToolStripMenuItem.Click
        ' Removed from fBalk.Rems by Tag and from the database by ID, then closed.
        fBalk.RemoveRem(CInt(Me.Tag))
        ' The database row is deleted by ID, passed as text.
        PutSQL(ERMdata.SQL.DelRem, CStr(Me.ID))
        Me.Close()
    End Sub
End Class
