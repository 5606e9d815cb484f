''' <summary>
''' One countdown window. Its boolean settings are stored in the countdown table as -1 for true
''' and 0 for false.
''' </summary>
Public Class timer
    ''' <summary>
    ''' Backing fields for the properties below; the flags stay Boolean here and become -1 or 0 only
    ''' through the ...ToSave properties that SaveAll writes.
    ''' </summary>
    Private _id As Integer
    Private _cname As String
    Private _intray As Boolean
    Private _ontop As Boolean
    Private _ondesktop As Boolean
    Private _showme As Boolean
    ''' <summary>The length the countdown last started from, as h:mm:ss text.</summary>
    Private _starttime As String
    ''' <summary>
    ''' Time still to count, set by butStart_Click and lowered by each tick; SaveAll stores
    ''' _starttime instead, and LoadTimer never sets this or starts CountTimer.
    ''' </summary>
    Private _left As TimeSpan

    ''' <summary>
    ''' Reads the three spinners into one length, e.g. 1, 5 and 0 give 1:05:00, which becomes both
    ''' the shown count and the _starttime SaveAll writes; a click while running restarts from the
    ''' spinners.
    ''' </summary>
    Private Sub butStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butStart.Click
        _left = New TimeSpan(nHours.Value, nMinutes.Value, nSeconds.Value)
        _starttime = _left.ToString("h\:mm\:ss")
        lCountDown.Text = _starttime
        ' A zero entry has nothing to count.
        CountTimer.Enabled = (_left > TimeSpan.Zero)
    End Sub

    ''' <summary>
    ''' Each tick removes one second however long really passed, so the count follows the number of
    ''' ticks; while in the tray the same text goes to the bar's Timer1.
    ''' </summary>
    Private Sub CountTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CountTimer.Tick
        _left = _left.Subtract(TimeSpan.FromSeconds(1))
        lCountDown.Text = _left.ToString("h\:mm\:ss")
        If Me.InTray Then
            fBalk.Timer1.Text = lCountDown.Text
        End If
        ' Stops on reaching zero, brings the window forward and plays the bar's default sound; an
        ' error from playing, such as a missing file, is swallowed so the stop still stands.
        If _left <= TimeSpan.Zero Then
            CountTimer.Stop()
            Me.Activate()
            Try
                My.Computer.Audio.Play(fBalk.DefaultSound())
            Catch
            End Try
        End If
    End Sub

    Public Sub SaveAll()
        ' Values are passed by position with ID last; integers such as the ARGB colours and the
        ' -1/0 flags become text on entering this string list, and cName turns an empty name into
        ' Timer.
        Dim dBList As New List(Of String) From {Me.cName, Me.InTrayToSave, Me.OnTopToSave, Me.BackColor.ToArgb, Me.lCountDown.ForeColor.ToArgb, Me.Left, Me.Top, Me.OnDeskTopToSave, _starttime, Me.ShowMeToSave, Me.ID}

        PutSQL(ERMdata.SQL.SaveTim, dBList.ToArray)
    End Sub

    ''' <summary>
    ''' All steps share one Try with an empty Catch, so the first failing conversion silently skips
    ''' the rest: a null name makes CStr throw before colours, position and flags are applied.
    ''' </summary>
    Public Sub LoadTimer(ByVal dr As DataRow)
        Try
            Me.ID = CInt(dr("id"))
            Me.cName = CStr(dr("name"))
            Me.ShowMe = (dr("showme") = -1)
            ' The entry and the count show the last start; a timer never started keeps 0:00:00.
            _starttime = dr("starttime").ToString
            Dim t As TimeSpan
            ' Reads the h:mm:ss text SaveAll wrote back into the spinners, e.g. 0:10:30 gives 0,
            ' 10, 30; text TryParse rejects leaves spinners and label unchanged.
            If TimeSpan.TryParse(_starttime, t) Then
                nHours.Value = t.Hours
                nMinutes.Value = t.Minutes
                nSeconds.Value = t.Seconds
                lCountDown.Text = _starttime
            End If

            If Not IsDBNull(dr("bcolor")) Then
                Me.BackColor = Color.FromArgb(CInt(dr("bcolor")))
            End If

            If Not IsDBNull(dr("fcolor")) Then
                Me.lCountDown.ForeColor = Color.FromArgb(CInt(dr("fcolor")))
            End If

            ' A stored position replaces the designer's centring.
            If Not IsDBNull(dr("pl")) Then
                ' StartPosition only takes effect when the form is first shown, so the stored
                ' place holds only if the row is loaded before that.
                Me.StartPosition = FormStartPosition.Manual
                Me.Left = CInt(dr("pl"))
            End If

            If Not IsDBNull(dr("pt")) Then
                Me.Top = CInt(dr("pt"))
            End If

            ' OnTop is applied before OndeskTop, and each one clears the other.
            Me.OnTop = (dr("ontop") = -1)
            ' With both flags stored as -1 this line wins: OndeskTop True sets OnTop back to
            ' False.
            Me.OndeskTop = (dr("ondesktop") = -1)
            ' This shows the form, or hides it and puts it on the bar.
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

    ''' <summary>
    ''' The getter writes Timer into the field when the name is empty, but only the setter changes
    ''' the caption and the menu's name box.
    ''' </summary>
    Property cName() As String
        Get
            If String.IsNullOrEmpty(_cname) Then
                _cname = "Timer"
            End If
            Return _cname
        End Get
        Set(ByVal value As String)
            _cname = value
            Me.Text = value
            Me.ToolStripName.Text = value
        End Set
    End Property

    Property ShowMe() As Boolean
        Get
            Return _showme
        End Get
        Set(ByVal value As Boolean)
            _showme = value
        End Set
    End Property

    Private ReadOnly Property ShowMeToSave() As Integer
        Get
            Return If(Me.ShowMe, -1, 0)
        End Get
    End Property

    ''' <summary>
    ''' While the bar is hidden a request for the tray becomes False and the window is shown. True
    ''' hides the window and hands its Tag, which CInt must read, to AddTimerToBalk; False frees no
    ''' bar entry.
    ''' </summary>
    Property InTray() As Boolean
        Get
            Return _intray
        End Get
        Set(ByVal value As Boolean)
            If Not fBalk.Visible Then
                value = False
            End If
            _intray = value

            If value Then
                Me.Visible = False
                fBalk.AddTimerToBalk(CInt(Me.Tag))
            Else
                Me.Visible = True
            End If
        End Set
    End Property

    Private ReadOnly Property InTrayToSave() As Integer
        Get
            Return If(Me.InTray, -1, 0)
        End Get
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
                ' The setters don't loop: this one calls OndeskTop only with False, and OndeskTop
                ' calls back only when set True.
                Me.OndeskTop = False
            End If
        End Set
    End Property

    Private ReadOnly Property OnTopToSave() As Integer
        Get
            Return If(Me.OnTop, -1, 0)
        End Get
    End Property

    Property OndeskTop() As Boolean
        Get
            Return _ondesktop
        End Get
        Set(ByVal value As Boolean)
            _ondesktop = value
            Me.PinOnDeskTopToolStripMenuItem.Checked = value
            ' A pinned timer has no border and goes behind other windows.
            If value Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                Me.OnTop = False
                Me.SendToBack()
            Else
                ' Unpinning brings the sizable border back but does not restore OnTop.
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
            End If
        End Set
    End Property

    Private ReadOnly Property OnDeskTopToSave() As Integer
        Get
            Return If(Me.OndeskTop, -1, 0)
        End Get
    End Property

    Private Sub OnTopToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnTopToolStripMenuItem.Click
        ' The item's Checked after the click is taken as the new state; the setter then writes the
        ' same value back.
        Me.OnTop = Me.OnTopToolStripMenuItem.Checked
    End Sub

    Private Sub InTrayToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InTrayToolStripMenuItem.Click
        Me.InTray = True
    End Sub

    Private Sub PinOnDeskTopToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PinOnDeskTopToolStripMenuItem.Click
        Me.OndeskTop = Me.PinOnDeskTopToolStripMenuItem.Checked
    End Sub

    Private Sub BackColorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackColorToolStripMenuItem.Click
        ' Both colour items share the ColorD dialog; Cancel keeps the colour, and a chosen one is
        ' stored only at the next SaveAll.
        If Me.ColorD.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Me.BackColor = Me.ColorD.Color
        End If
    End Sub

    Private Sub ForeColorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ForeColorToolStripMenuItem.Click
        If Me.ColorD.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Me.lCountDown.ForeColor = Me.ColorD.Color
        End If
    End Sub

    Private Sub ToolStripName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ToolStripName.KeyDown
        ' The new name is committed only when Enter is pressed.
        If e.KeyCode = Keys.Enter Then
            Me.cName = Me.ToolStripName.Text
            Me.TimerContext.Close()
        End If
    End Sub

    Private Sub RemoveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveToolStripMenuItem.Click
        ' The bar entry goes by Tag and the stored row by ID, both before the window closes.
        fBalk.RemoveTimer(CInt(Me.Tag))
        PutSQL(ERMdata.SQL.DelTim, CStr(Me.ID))
        Me.Close()
    End Sub
End Class
