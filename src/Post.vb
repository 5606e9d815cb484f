''' <summary>
''' One sticky-note window. Its boolean settings are stored in the posts table as -1 for true and
''' 0 for false. An EndDate of 1 Jan 2000 means the note has no reminder.
''' </summary>
Public Class Post
    Private _id As Integer
    Private _rname As String
    Private _enddate As Date
    ''' <summary>
    ''' Set when the reminder has gone off for the current EndDate. Only the EndDate setter clears
    ''' it, so pTimer_Tick rings once for each date value.
    ''' </summary>
    Private _rung As Boolean
    Private _sound As String
    Private _repeat As Integer
    Private _ontop As Boolean
    Private _ondesktop As Boolean
    Private _intray As Boolean
    ''' <summary>
    ''' Stored with the note as read. The InTray setter sets it to 4 when fBalk is hidden.
    ''' </summary>
    Private _volgorde As Integer
    ''' <summary>
    ''' Shared so that PostRepeat can test and assign the same no-reminder value. Comparing against
    ''' it is how pTimer_Tick and PostRepeat.Init recognise a note without a reminder.
    ''' </summary>
    Friend Shared ReadOnly NoDate As New Date(2000, 1, 1)

    Public Sub pTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pTimer.Tick
        ' The reminder goes off once when EndDate is reached. A repeat moves EndDate past now, which
        ' arms it again.
        If Me.EndDate = NoDate OrElse _rung OrElse Now < Me.EndDate Then Exit Sub
        ' Set before anything else so that a following tick exits early. If the note repeats,
        ' assigning EndDate below clears it again.
        _rung = True
        Me.Activate()
        Try
            ' Playback errors, such as a file that cannot be played, are swallowed so that the
            ' repeat step below still runs.
            My.Computer.Audio.Play(Me.Sound)
        Catch
        End Try
        ' Codes outside 1 to 4, including 0, leave the note rung with its old EndDate. It then
        ' stays silent until EndDate is set again.
        If Me.Repeat < 1 OrElse Me.Repeat > 4 Then Exit Sub
        ' NextDate skips every missed period. A daily note due at 08:00 on the 3rd and checked at
        ' 10:00 on the 5th steps to the 4th, then the 5th (both past), then returns 08:00 on the
        ' 6th.
        Me.EndDate = Reminder.NextDate(Me.EndDate, Me.Repeat)
        ' Only the new date is written here. The rest of the note is stored by Save.
        PutSQL(ERMdata.SQL.RepeatPost, Me.EndDate, Me.ID)
    End Sub

    Public Sub Save()
        ' Every value is turned into text and passed positionally as one array, with ID last.
        ' Booleans go through the ToSave properties so that the table gets -1 or 0, and colours
        ' are the memo's ARGB integers. Sound is read through its getter, so a missing file is
        ' saved as the default sound path.
        Dim dBList As New List(Of String) From {Me.rName, Me.InTrayToSave, Me.Volgorde, Me.OnTopToSave, Me.tMemo.BackColor.ToArgb, Me.tMemo.ForeColor.ToArgb, Me.Left, Me.Top, Me.OnDeskTopToSave, Me.EndDate, Me.Sound, Me.Repeat, Me.tMemo.Text, Me.ID}

        PutSQL(ERMdata.SQL.SavePost, dBList.ToArray)
    End Sub

    Public Sub LoadPost(ByVal dr As DataRow)
        Try
            ' One Try with an empty Catch covers the whole load. The first value that fails to
            ' convert, such as a null rep, stops loading there, and the later settings keep their
            ' current values.
            Me.ID = CInt(dr("id"))
            Me.rName = dr("name").ToString
            Me.tMemo.Text = dr("mem").ToString
            Me.Sound = dr("sound").ToString
            Me.Repeat = CInt(dr("rep"))
            ' A null remdate maps to NoDate, and the assignment also clears _rung.
            If IsDBNull(dr("remdate")) Then
                Me.EndDate = NoDate
            Else
                Me.EndDate = CDate(dr("remdate"))
            End If

            If Not IsDBNull(dr("bcolor")) Then
                Me.tMemo.BackColor = Color.FromArgb(CInt(dr("bcolor")))
                ' The name box takes the memo colours, since Save stores only the memo's.
                Me.tName.BackColor = Me.tMemo.BackColor
            End If

            If Not IsDBNull(dr("fcolor")) Then
                Me.tMemo.ForeColor = Color.FromArgb(CInt(dr("fcolor")))
                Me.tName.ForeColor = Me.tMemo.ForeColor
            End If

            If Not IsDBNull(dr("pl")) Then
                ' Left and Top are applied separately, so a row holding only one of them moves the
                ' window on that axis only.
                Me.Left = CInt(dr("pl"))
            End If

            If Not IsDBNull(dr("pt")) Then
                Me.Top = CInt(dr("pt"))
            End If

            ' As in LoadClock: OnTop before OndeskTop, and InTray last, since it may hide the
            ' form and add it to the bar.
            Me.Volgorde = CInt(dr("volgorde"))
            ' With both ontop and ondesktop at -1, the note ends pinned and not on top, because
            ' the OndeskTop setter clears OnTop.
            Me.OnTop = (dr("ontop") = -1)
            Me.OndeskTop = (dr("ondesktop") = -1)
            Me.InTray = (dr("intray") = -1)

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
            Return _rname
        End Get
        Set(ByVal value As String)
            _rname = value
            ' The window title and the name box show the same text as _rname.
            Me.Text = value
            Me.tName.Text = value
        End Set
    End Property

    Property EndDate() As Date
        Get
            Return _enddate
        End Get
        Set(ByVal value As Date)
            ' Any new EndDate re-arms the reminder, whether it comes from LoadPost, from
            ' PostRepeat, or from the repeat step in pTimer_Tick.
            _enddate = value
            _rung = False
        End Set
    End Property

    Property Sound() As String
        Get
            ' A missing file or a null or empty path reads as fBalk.DefaultSound() without
            ' changing _sound. The stored path stays in memory, but Save writes the default.
            If Not System.IO.File.Exists(_sound) Then
                Return fBalk.DefaultSound()
            End If
            Return _sound
        End Get
        Set(ByVal value As String)
            _sound = value
        End Set
    End Property

    ''' <summary>0 none, 1 day, 2 week, 3 month, 4 year, the codes RemRepeat uses.</summary>
    Property Repeat() As Integer
        Get
            Return _repeat
        End Get
        Set(ByVal value As Integer)
            _repeat = value
        End Set
    End Property

    Property Volgorde() As Integer
        Get
            Return _volgorde
        End Get
        Set(ByVal value As Integer)
            _volgorde = value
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
                ' Only the true case touches OndeskTop, and OndeskTop touches OnTop only when set
                ' true. The two setters therefore never call each other in a loop.
                Me.OndeskTop = False
            End If
        End Set
    End Property

    Private ReadOnly Property OnTopToSave() As Integer
        Get
            If Me.OnTop Then
                ' -1 is the table's true value, which LoadPost compares against.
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
            ' A pinned note has no border or title bar and goes behind other windows.
            If value Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                Me.OnTop = False
                Me.SendToBack()
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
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
            ' With the bar hidden, a request to go to the bar turns into showing the window, and
            ' Volgorde becomes 4.
            If Not fBalk.Visible Then
                value = False
                Me.Volgorde = 4
            End If
            _intray = value

            If value Then
                Me.Visible = False
                ' Tag must hold the note's index in fBalk.Posts. A Tag that is not numeric makes
                ' CInt throw here.
                fBalk.AddPostToBalk(CInt(Me.Tag))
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

    Private Sub tName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tName.TextChanged
        ' Typing in the name box updates _rname and the window title through the rName setter.
        Me.rName = Me.tName.Text
    End Sub

    Private Sub OnTopToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnTopToolStripMenuItem.Click
        ' The item's Checked state is taken as the new setting, and the setter writes it back to
        ' the item.
        Me.OnTop = Me.OnTopToolStripMenuItem.Checked
    End Sub

    Private Sub InTrayToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InTrayToolStripMenuItem.Click
        ' This only moves the note to the bar. When the bar is hidden, the InTray setter shows the
        ' window instead.
        Me.InTray = True
    End Sub

    Private Sub PinOnDeskTopToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PinOnDeskTopToolStripMenuItem.Click
        Me.OndeskTop = Me.PinOnDeskTopToolStripMenuItem.Checked
    End Sub

    Private Sub BackColorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackColorToolStripMenuItem.Click
        If Me.ColorD.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' Both boxes get the colour because LoadPost applies the stored memo colour to both.
            Me.tMemo.BackColor = Me.ColorD.Color
            Me.tName.BackColor = Me.ColorD.Color
        End If
    End Sub

    Private Sub ForeColorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ForeColorToolStripMenuItem.Click
        If Me.ColorD.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Me.tMemo.ForeColor = Me.ColorD.Color
            Me.tName.ForeColor = Me.ColorD.Color
        End If
    End Sub

    Private Sub SetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetupToolStripMenuItem.Click
        ' Tag is the index into fBalk.Posts that PostRepeat later edits and saves through.
        PostRepeat.Init(CInt(Me.Tag), False)
        PostRepeat.ShowDialog()
    End Sub

    Private Sub SoundToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SoundToolStripMenuItem.Click
        ' On cancel the previous sound is kept.
        If Me.psound.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The chosen path is kept as given. If the file is later missing, the getter falls
            ' back to the default.
            Me.Sound = Me.psound.FileName
        End If
    End Sub

    Private Sub RemoveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveToolStripMenuItem.Click
        ' The bar's list is updated by Tag before the database row is deleted by ID, and the
        ' window closes last.
        fBalk.RemovePost(CInt(Me.Tag))
        PutSQL(ERMdata.SQL.DelPost, Me.ID)
        Me.Close()
    End Sub
End Class
