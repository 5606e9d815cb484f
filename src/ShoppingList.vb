''' <summary>
''' One shopping-list window with its item rows. Its boolean settings are stored in the
''' shoppinglist table as -1 for true and 0 for false.
''' </summary>
Public Class ShoppingList
    Private _id As Integer
    Private _rname As String
    ''' <summary>
    ''' Holds the ARGB integer read in LoadShopL. Save reads BackColor rather than this field.
    ''' </summary>
    Private _bcolor As Integer
    Private _ontop As Boolean
    Private _ondesktop As Boolean
    Private _intray As Boolean
    Private _volgorde As Integer
    ''' <summary>
    ''' Item rows in display order. Each row's MyListIndex equals its position here, which
    ''' RemoveItem keeps true after a removal.
    ''' </summary>
    Private _items As New List(Of uShopItem)

    Public Sub LoadShopL(ByVal dr As DataRow, ByVal itemRows As DataRowCollection)
        Try
            ' ID is set first because AddItem below passes it to every item row.
            Me.ID = CInt(dr("id"))
            ' CStr fails on a null name, and the empty Catch then skips everything after it,
            ' including the items and InTray.
            Me.rName = CStr(dr("name"))
            If Not IsDBNull(dr("bcolor")) Then
                Me.BColor = CInt(dr("bcolor"))
                Me.BackColor = Color.FromArgb(Me.BColor)
            End If
            If Not IsDBNull(dr("fcolor")) Then
                Me.ForeColor = Color.FromArgb(CInt(dr("fcolor")))
            End If
            ' Without Manual the stored position is replaced by CenterScreen when the window shows.
            If Not IsDBNull(dr("pl")) Then
                Me.StartPosition = FormStartPosition.Manual
                Me.Left = CInt(dr("pl"))
            End If
            If Not IsDBNull(dr("pt")) Then
                ' pt alone does not switch StartPosition to Manual, so it takes effect only when
                ' pl was also present.
                Me.Top = CInt(dr("pt"))
            End If
            Me.Volgorde = CInt(dr("volgorde"))
            ' With both flags at -1, the list ends pinned and not on top, because the OndeskTop
            ' setter clears OnTop.
            Me.OnTop = (dr("ontop") = -1)
            Me.OndeskTop = (dr("ondesktop") = -1)

            For Each r As DataRow In itemRows
                ' Items are added in the order of itemRows, which fixes their list index and panel
                ' order.
                AddItem(CStr(r("itemtext")), CInt(r("aantal")), CInt(r("id")))
            Next

            ' This shows the window, or hides it and adds it to the bar.
            Me.InTray = (dr("intray") = -1)
        Catch
        End Try
    End Sub

    Public Sub Save()
        ' One text array, ID last. Colours come from the form's own BackColor and ForeColor.
        Dim dBList As New List(Of String) From {Me.rName, Me.InTrayToSave, Me.Volgorde, Me.OnTopToSave, Me.BackColor.ToArgb, Me.ForeColor.ToArgb, Me.Left, Me.Top, Me.OnDeskTopToSave, Me.ID}

        PutSQL(ERMdata.SQL.SaveShopL, dBList.ToArray)
        ' The list row is written first, then each item saves its own row.
        For Each item As uShopItem In Me.Items
            item.Save()
        Next
    End Sub

    Private Sub AddItem(ByVal itemText As String, ByVal aantal As Integer, ByVal itemId As Integer)
        ' An itemId of -1 makes Init insert a new shopitems row.
        Dim item As New uShopItem
        Me.ItemPanel.Controls.Add(item)
        ' The index passed is Items.Count before the Add, so it equals the row's position
        ' afterwards. With three items, the new row gets index 3 and becomes the fourth entry.
        item.Init(Me.ID, CInt(Me.Tag), itemText, aantal, Me.Items.Count, itemId)
        Me.Items.Add(item)
    End Sub

    Public Sub RemoveItem(ByVal index As Integer)
        ' The database row goes first, while MyID can still be read from the item.
        PutSQL(ERMdata.SQL.DelShopItem, Me.Items(index).MyID)
        ' Disposing takes the row out of ItemPanel, whose layout closes the gap.
        Me.Items(index).Dispose()
        ' RemoveAt shifts later rows down one, so each MyListIndex from index on is reset.
        ' Removing index 1 of 4 renumbers the old 2 and 3 as 1 and 2.
        Me.Items.RemoveAt(index)
        For i As Integer = index To Me.Items.Count - 1
            Me.Items(i).MyListIndex = i
        Next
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
            ' The title and the name box mirror _rname.
            Me.Text = value
            Me.tName.Text = value
        End Set
    End Property

    Property BColor() As Integer
        Get
            Return _bcolor
        End Get
        Set(ByVal value As Integer)
            _bcolor = value
        End Set
    End Property

    Property Items() As List(Of uShopItem)
        Get
            Return _items
        End Get
        Set(ByVal value As List(Of uShopItem))
            _items = value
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
                ' Only the true case calls OndeskTop, and OndeskTop calls back only when set true,
                ' so the pair never loops.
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
            ' A pinned list has no border and goes behind other windows.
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
            ' A hidden bar turns the request into a visible window, with Volgorde set to 4.
            If Not fBalk.Visible Then
                value = False
                Me.Volgorde = 4
            End If
            _intray = value

            If value Then
                Me.Visible = False
                ' Tag must be the list's index in fBalk's shopping lists, the same value
                ' RemoveToolStripMenuItem passes.
                fBalk.AddShopLToBalk(CInt(Me.Tag))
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

    Private Sub tName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tName.TextChanged
        ' Typing updates _rname and the window title through the rName setter.
        Me.rName = Me.tName.Text
    End Sub

    Private Sub AddBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddBut.Click
        ' A new row starts with empty text and aantal 1. Its id of -1 makes its Init create the
        ' database row.
        AddItem("", 1, -1)
    End Sub

    Private Sub OnTopToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnTopToolStripMenuItem.Click
        Me.OnTop = Me.OnTopToolStripMenuItem.Checked
    End Sub

    Private Sub InTrayToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InTrayToolStripMenuItem.Click
        ' This only sends the list to the bar. The InTray setter shows the window instead when the
        ' bar is hidden.
        Me.InTray = True
    End Sub

    Private Sub PinOnDeskTopToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PinOnDeskTopToolStripMenuItem.Click
        Me.OndeskTop = Me.PinOnDeskTopToolStripMenuItem.Checked
    End Sub

    Private Sub BackColorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackColorToolStripMenuItem.Click
        If Me.ColorD.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' Save reads BackColor, so the new colour is what gets stored. BColor keeps the value
            ' loaded earlier.
            Me.BackColor = Me.ColorD.Color
        End If
    End Sub

    Private Sub ForeColorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ForeColorToolStripMenuItem.Click
        If Me.ColorD.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Me.ForeColor = Me.ColorD.Color
        End If
    End Sub

    Private Sub RemoveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveToolStripMenuItem.Click
        ' Removed from the bar's list by Tag, from the database with its items by ID.
        fBalk.RemoveShopL(CInt(Me.Tag))
        ' The items are deleted before the list row, both by the list's ID.
        PutSQL(ERMdata.SQL.DelShopItemS, Me.ID)
        PutSQL(ERMdata.SQL.DelShopL, Me.ID)
        Me.Close()
    End Sub
End Class
