''' <summary>
''' A Windows Forms window that shows one clock and keeps its settings in a data row. LoadClock
''' reads the row into properties whose setters update the form's controls and call into fBalk, and
''' SaveAll writes the same settings back through PutSQL. SetTime receives text that is already
''' formatted, and when the clock is docked it copies that text to one of fBalk's three clock
''' labels, chosen by Volgorde. Boolean settings are stored as -1 for true and 0 for false. OnTop
''' and OndeskTop exclude each other, because setting either one to true clears the other.
''' </summary>
Public Class Clock
    Private _ondesktop As Boolean
    Private _timezone As String
    Private _intray As Boolean
    Private _cname As String
    Private _volgorde As Integer
    Private _ontop As Boolean
    Private _showdate As Boolean
    Private _id As Integer

    Private Sub Clock_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        ' Each time the form loses focus, TopMost is set back to the OnTop setting.
        Me.TopMost = OnTop
    End Sub

    Private Sub Clock_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        Try
            ' Dragging the form so that its bottom edge goes below fBalk's top edge docks it,
            ' which hides the form. For example, with fBalk.Top at 1040 a form whose bottom is at
            ' 1050 is docked.
            If Me.Bottom > fBalk.Top Then
                Me.Cursor = Cursors.PanSouth
                Me.InTray = True
            Else
                Me.Cursor = Cursors.Hand
            End If

        Catch
        End Try
    End Sub

    Private Sub Clock_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try
            ' The font size grows with the form height at 16 points per 100 pixels, so a form 150
            ' pixels tall gets 24-point text. If the height is zero, the Font constructor rejects
            ' the size, and the empty Catch keeps the old font.
            Dim newfont As Font = New Font(FontFamily.GenericSansSerif, 16 * (Me.Height / 100))
            Me.clockLabel.Font = newfont
        Catch
        End Try
    End Sub

    Public Sub SetTime(ByVal time As String, ByVal d As String)
        Try
            Me.clockLabel.Text = time
            Me.dateLabel.Text = d
            ' Only Volgorde values 1 to 3 are copied to fBalk. Any other value, such as the 4 that
            ' InTray sets, updates only this form's labels.
            If Me.InTray Then
                Select Case Me.Volgorde
                    Case 1
                        fBalk.clock1.Text = time
                    Case 2
                        fBalk.clock2.Text = time
                    Case 3
                        fBalk.clock3.Text = time
                End Select
            End If

        Catch
        End Try
    End Sub

    Public Sub SaveAll()
        ' PutSQL fills the numbered placeholders and doubles the single quotes of text values.
        ' Active is always written as -1, and colours are stored as ARGB integers.
        Dim dBList As New List(Of String) From {Me.cName, If(Me.TimeZone, ""), -1, Me.InTrayToSave, Me.Volgorde, Me.OnTopToSave, Me.BackColor.ToArgb, Me.clockLabel.ForeColor.ToArgb, Me.ShowDateToSave, Me.Left, Me.Top, Me.OnDeskTopToSave, Me.ID}

        ' The list order must match the placeholder order in ERMdata.SQL.SaveClock, so reordering
        ' the items would write values into the wrong columns. If(Me.TimeZone, "") turns a Nothing
        ' zone into an empty string.
        PutSQL(ERMdata.SQL.SaveClock, dBList.ToArray)
    End Sub

    Public Sub LoadClock(ByVal dr As DataRow)
        Try
            ' A null time zone falls back to the local zone id. Setting TimeZone also runs
            ' fBalk.ClockTimer_Tick right away, before the other fields are loaded.
            If IsDBNull(dr("timezone")) Then
                Me.TimeZone = TimeZoneInfo.Local.Id
            Else
                Me.TimeZone = CStr(dr("timezone"))
            End If
            Me.ID = CInt(dr("id"))
            ' Only -1 gives True, so 0 and any other stored number give False.
            Me.ShowDate = (dr("showdate") = -1)
            Me.cName = CStr(dr("name"))
            Me.lName.Text = CStr(dr("name"))
            Dim Kleur As New Color

            ' Colours are applied only when the column is not null; otherwise the form keeps its
            ' current colours.
            If Not IsDBNull(dr("bcolor")) Then
                Kleur = Color.FromArgb(CInt(dr("bcolor")))
                Me.BackColor = Kleur
            End If

            If Not IsDBNull(dr("fcolor")) Then
                Kleur = Color.FromArgb(CInt(dr("fcolor")))
                Me.clockLabel.ForeColor = Kleur
                Me.dateLabel.ForeColor = Kleur
            End If
            ' The order of these steps matters. If a row has both ontop and ondesktop set to -1,
            ' OnTop becomes True first, and then the OndeskTop setter sets OnTop back to False.
            ' InTray comes last because it may hide the form, and if fBalk is hidden it replaces
            ' the loaded Volgorde with 4.
            Me.Volgorde = CInt(dr("volgorde"))
            Me.OnTop = (dr("ontop") = -1)
            Me.OndeskTop = (dr("ondesktop") = -1)
            Me.InTray = (dr("intray") = -1)

            If Not IsDBNull(dr("px")) Then
                Me.Left = CInt(dr("px"))
            End If

            If Not IsDBNull(dr("py")) Then
                Me.Top = CInt(dr("py"))
            End If

            ' The combo is filled with every system zone id and then set to the stored id.
            ' Changing the combo's Text can raise TextChanged, which sets TimeZone again.
            Dim zones As System.Collections.ObjectModel.ReadOnlyCollection(Of TimeZoneInfo) = TimeZoneInfo.GetSystemTimeZones
            For i As Integer = 0 To zones.Count - 1
                Me.TimeZoneCombo.Items.Add(zones.Item(i).Id)
            Next
            Me.TimeZoneCombo.Text = Me.TimeZone
            Me.PinOnDeskTopToolStripMenuItem.Checked = Me.OndeskTop

        Catch
        End Try
    End Sub

    Property OndeskTop() As Boolean
        Get
            Return _ondesktop
        End Get
        Set(ByVal value As Boolean)
            _ondesktop = value
            ' With no border and no title bar, the name label is shown to identify the clock.
            ' OnTop is turned off and the form is sent behind other windows. The OnTop setter does
            ' not change OndeskTop when it is given False, so these setters do not call each other
            ' in a loop.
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

    ''' <summary>
    ''' This and the other ToSave properties turn True into -1 and False into 0, which matches the
    ''' -1 checks in LoadClock.
    ''' </summary>
    Private ReadOnly Property OnDeskTopToSave() As Integer
        Get
            If Me.OndeskTop Then
                Return -1
            Else
                Return 0
            End If
        End Get
    End Property

    Property TimeZone() As String
        Get
            Return _timezone
        End Get
        Set(ByVal value As String)
            _timezone = value
            ' Each change of zone runs a timer tick at once, so the shown time is refreshed
            ' without waiting for the next tick.
            fBalk.ClockTimer_Tick(Nothing, Nothing)
        End Set
    End Property

    Property InTray() As Boolean
        Get
            Return _intray
        End Get
        Set(ByVal value As Boolean)
            ' Docking is refused while fBalk is hidden. The value is forced to False and Volgorde
            ' becomes 4, so the form stays visible and SetTime copies the time to none of fBalk's
            ' labels.
            If Not fBalk.Visible Then
                value = False
                Me.Volgorde = 4
            End If
            _intray = value

            If value Then
                Me.Visible = False
                ' Tag is converted with CInt and used as the clock's key in fBalk, both here and
                ' in RemoveClock.
                fBalk.AddClockToBalk(CInt(Me.Tag))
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

    Property cName() As String
        Get
            ' An empty or Nothing name reads as "Clock" and is stored as such, so SaveAll never
            ' writes an empty name.
            If String.IsNullOrEmpty(_cname) Then
                _cname = "Clock"
            End If
            Return _cname
        End Get

        Set(ByVal value As String)
            _cname = value
            Me.Text = value
            Me.lName.Text = value
            Me.ToolStripName.Text = value
        End Set
    End Property

    ReadOnly Property ShortName() As Char
        Get
            Return Nothing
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

    Property OnTop() As Boolean
        Get
            Return _ontop
        End Get
        Set(ByVal value As Boolean)
            _ontop = value
            Me.TopMost = value
            Me.OnTopToolStripMenuItem.Checked = value
            ' Clearing OndeskTop here restores the sizable border and hides the name label.
            If value Then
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

    Property ShowDate() As Boolean
        Get
            Return _showdate
        End Get
        Set(ByVal value As Boolean)
            _showdate = value
            Me.dateLabel.Visible = value
            Me.ShowDateToolStripMenuItem.Checked = value
        End Set
    End Property

    Private ReadOnly Property ShowDateToSave() As Integer
        Get
            If Me.ShowDate Then
                Return -1
            Else
                Return 0
            End If
        End Get
    End Property

    Property ID() As Integer
        Get
            Return _id
        End Get
        Set(ByVal value As Integer)
            _id = value
        End Set
    End Property

    Private Sub OnTopToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnTopToolStripMenuItem.Click
        ' The item's Checked state becomes the new setting, and the setter then copies that value
        ' back to the check mark.
        Me.OnTop = Me.OnTopToolStripMenuItem.Checked
    End Sub


    Private Sub clockLabel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles clockLabel.MouseEnter
        Me.Cursor = Cursors.Default
    End Sub


    Private Sub InTrayToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InTrayToolStripMenuItem.Click
        Me.InTray = True
    End Sub


    Private Sub BackColorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackColorToolStripMenuItem.Click
        Dim d As Windows.Forms.DialogResult = Me.ColorD.ShowDialog(Me)
        If d = Windows.Forms.DialogResult.OK Then
            ' The colour changes only when the dialog returns OK, and SaveAll stores it as an ARGB
            ' integer.
            Me.BackColor = Me.ColorD.Color

        End If
    End Sub

    Private Sub ForeColorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ForeColorToolStripMenuItem.Click
        Dim d As Windows.Forms.DialogResult = Me.ColorD.ShowDialog(Me)
        If d = Windows.Forms.DialogResult.OK Then
            ' lName is recoloured here as well, but LoadClock restores the stored fcolor only to
            ' clockLabel and dateLabel.
            Me.clockLabel.ForeColor = Me.ColorD.Color
            Me.dateLabel.ForeColor = Me.ColorD.Color
            Me.lName.ForeColor = Me.ColorD.Color

        End If
    End Sub

    Private Sub ToolStripName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ToolStripName.KeyDown
        ' Only Enter commits the name and closes the menu; other keys just edit the text box.
        If e.KeyCode = Keys.Enter Then
            Me.cName = Me.ToolStripName.Text
            Me.ClockContext.Close()
        End If
    End Sub

    Private Sub ShowDateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowDateToolStripMenuItem.Click
        Me.ShowDate = Me.ShowDateToolStripMenuItem.Checked
    End Sub

    Private Sub RemoveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveToolStripMenuItem.Click
        ' The clock is first removed from fBalk, then its row is deleted by ID, and then the form
        ' is closed.
        fBalk.RemoveClock(CInt(Me.Tag))
        PutSQL(ERMdata.SQL.DelClock, New String() {CStr(Me.ID)})
        Me.Close()
    End Sub

    Private Sub TimeZoneCombo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimeZoneCombo.TextChanged
        ' Each keystroke in the combo sets TimeZone and triggers a tick, so a partly typed id is
        ' stored as it stands.
        Me.TimeZone = Me.TimeZoneCombo.Text
    End Sub

    Private Sub PinOnDeskTopToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PinOnDeskTopToolStripMenuItem.Click
        Me.OndeskTop = Me.PinOnDeskTopToolStripMenuItem.Checked
    End Sub
End Class
