''' <summary>
''' Tests cover ERMdata's query helpers and encryption, the first start and the trial countdown,
''' hiding and exiting the bar, and how bar slot tags hold up when items are removed. Most tests
''' call StartBar and then act only through menu items, buttons and raised events, reading results
''' back with Db or ERMdata. Handlers on the Shown events of Trail and Activation let a test see or
''' answer those dialogs while StartBar or a menu click is still running.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub ERMdataStoresAndReadsThroughTheStandIn()
        Run(Sub()
                ' PutSQL fills {0} and {1} from its later arguments, and "Bob's" checks that an
                ' apostrophe survives in stored text.
                ERMdata.PutSQL("insert into clocks (name, timezone) values('{0}','{1}')", "Bob's", "UTC")
                Dim id As Integer = ERMdata.GetNum("select max(id) from clocks")
                Assert.Equal("Bob's", ERMdata.GetText("select name from clocks where id = {0}", CStr(id)))
                Dim ds As DataSet = ERMdata.GetDs("select * from clocks where name = '{0}'", "Bob's")
                Assert.Equal("UTC", ds.Tables(0).Rows(0)("timezone"))
                ' GetNum gives -1 when a max is taken over a table with no rows.
                Assert.Equal(-1, ERMdata.GetNum("select max(id) from shopitems"))
                ' A write tells the rows it changed, and -1 when it fails.
                Assert.Equal(1, ERMdata.PutSQL("update clocks set name = '{0}' where id = {1}", "Bob", CStr(id)))
                ' Reusing the id of the row that already exists makes the insert fail.
                Assert.Equal(-1, ERMdata.PutSQL("insert into clocks (id, name) values({0},'{1}')", CStr(id), "Bob"))
            End Sub)
    End Sub

    <Fact>
    Public Sub EncryptedDateDecryptsToItself()
        ' The date is made with ToShortDateString, the same form the trial test encrypts for first
        ' use.
        Dim d As String = New Date(2026, 12, 31).ToShortDateString
        ' Decrypting the encrypted text must give back exactly the same string.
        Assert.Equal(d, ERMdata.Encryption.Decrypt(ERMdata.Encryption.Encrypt(d)))
    End Sub

    <Fact>
    Public Sub FirstStartBeginsTheTrialBehindTheTrailDialog()
        Run(Sub()
                Dim trailShown As Boolean = False
                ' Shown fires while StartBar is still running, so the flag is already set when the
                ' assert runs.
                AddHandler Forms.Trail.Shown, Sub() trailShown = True
                StartBar()
                Assert.True(trailShown)
                ' The activation value is compared with a fixed text; ActivateRefusesAWrongCode
                ' checks the same text to show a refused code left it unchanged.
                Assert.Equal("detintebra", Db(ERMdata.SQL.GetAct))
                ' First use is stored encrypted, so it is decrypted and parsed with CDate before
                ' it is compared with today.
                Assert.Equal(Now.Date, CDate(ERMdata.Encryption.Decrypt(Db(ERMdata.SQL.GetFirstUse))))
                ' A trial that starts today has 15 days left.
                Assert.Equal(15, ERMdata.Params.GetDaysLeft)
                Assert.True(Bar.ActivateToolStripMenuItem.Available)
                Assert.True(Bar.BuyNowToolStripMenuItem.Available)
                Assert.Equal(25, Bar.Height)
                ' The bar is 25 pixels high and sits on the bottom edge of the primary screen's
                ' working area.
                Assert.Equal(Screen.PrimaryScreen.WorkingArea.Bottom, Bar.Bottom)
            End Sub)
    End Sub

    <Fact>
    Public Sub HidingTheBarFloatsEveryPinnedItemAndIsStoredAsIsShowingIt()
        Run(Sub()
                StartBar()
                Bar.AddClockToolStripMenuItem.PerformClick()
                Bar.AddNoteToolStripMenuItem.PerformClick()
                Bar.AddNoteToolStripMenuItem.PerformClick()
                For Each c As Clock In Bar.Clocks
                    ' Each clock gets the first time zone in its own combo before it is pinned.
                    c.TimeZoneCombo.Text = CStr(c.TimeZoneCombo.Items(0))
                    c.InTrayToolStripMenuItem.PerformClick()
                Next
                Bar.Posts(0).InTrayToolStripMenuItem.PerformClick()
                Bar.Posts(1).InTrayToolStripMenuItem.PerformClick()
                Bar.ShowTimebarToolStripMenuItem.PerformClick()
                Assert.False(Bar.Visible)
                Assert.All(Bar.Clocks, Sub(c) Assert.True(c.Visible AndAlso Not c.InTray))
                Assert.All(Bar.Posts, Sub(p) Assert.True(p.Visible AndAlso Not p.InTray))
                ' GetBalk reads the stored bar visibility: "0" once hidden, and "-1" once shown,
                ' the value that VB's True converts to.
                Assert.Equal("0", Db(ERMdata.SQL.GetBalk))
                Bar.ShowTimebarToolStripMenuItem.PerformClick()
                Assert.True(Bar.Visible)
                Assert.Equal("-1", Db(ERMdata.SQL.GetBalk))
            End Sub)
    End Sub

    <Fact>
    Public Sub RemovingAnItemKeepsTheTagsOfItemsStoredOffTheBarWithVolgorde0()
        Run(Sub()
                ' Rows that an item pushed off a full bar left behind with volgorde 0.
                For Each table As String In {"reminders", "posts", "shoppinglist"}
                    For Each name As String In {"A", "B", "C"}
                        ' C is stored with volgorde 4 and A and B with 0, in each of the three
                        ' tables.
                        ERMdata.PutSQL("insert into " & table & " (name, volgorde) values('{0}',{1})", name, If(name = "C", "4", "0"))
                    Next
                Next
                StartBar()
                Bar.Rems(0).RemoveToolStripMenuItem.PerformClick()
                Bar.Rems(1).InTrayToolStripMenuItem.PerformClick()
                ' After one reminder is removed, pinning another must leave reminder1 tagged with
                ' C; the same check follows for posts and shopping lists.
                Assert.Equal("C", Bar.reminder1.Tag)
                Bar.Posts(0).RemoveToolStripMenuItem.PerformClick()
                Bar.Posts(1).InTrayToolStripMenuItem.PerformClick()
                Assert.Equal("C", Bar.Post1.Tag)
                Bar.ShopL(0).RemoveToolStripMenuItem.PerformClick()
                Bar.ShopL(1).InTrayToolStripMenuItem.PerformClick()
                Assert.Equal("C", Bar.sl1.Tag)
            End Sub)
    End Sub

    <Fact>
    Public Sub ActivateRefusesAWrongCode()
        Run(Sub()
                StartBar()
                AddHandler Forms.Activation.Shown, Sub()
                                                       Forms.Activation.Part1.Text = "abc123"
                                                       ' The answer is set up before okBut is clicked, so
                                                       ' the message box for the wrong code does not stop
                                                       ' the handler; cancelBut then closes the dialog so
                                                       ' the menu click can return.
                                                       AnswerNextMessageBox()
                                                       Forms.Activation.okBut.PerformClick()
                                                       Forms.Activation.cancelBut.PerformClick()
                                                   End Sub
                Bar.ActivateToolStripMenuItem.PerformClick()
                ' After the refusal, the activation value and both trial menu items are unchanged.
                Assert.Equal("detintebra", Db(ERMdata.SQL.GetAct))
                Assert.True(Bar.ActivateToolStripMenuItem.Available)
                Assert.True(Bar.BuyNowToolStripMenuItem.Available)
            End Sub)
    End Sub

    <Fact>
    Public Sub TrialDaysCountDownFromTheFirstUse()
        Run(Sub()
                ERMdata.Params.SetTrailStart()
                ' The first-use date is set to five days ago, encrypted just as the program stores
                ' it.
                ERMdata.PutSQL(ERMdata.SQL.SetFirstUse, ERMdata.Encryption.Encrypt(Now.Date.AddDays(-5).ToShortDateString))
                Dim shown As String = Nothing
                AddHandler Forms.Trail.Shown, Sub() shown = Forms.Trail.lTrail.Text
                StartBar()
                ' Fifteen trial days minus the five used gives 10.
                Assert.Equal("Your trail version ends in 10 days.", shown)
                ' Past the trial the start opens Activation, which ends the process, so only the count is checked.
                ERMdata.PutSQL(ERMdata.SQL.SetFirstUse, ERMdata.Encryption.Encrypt(Now.Date.AddDays(-20).ToShortDateString))
                ' The count goes below zero instead of stopping there: 15 − 20 = −5.
                Assert.Equal(-5, ERMdata.Params.GetDaysLeft)
            End Sub)
    End Sub

    <Fact>
    Public Sub ExitStoresWhatOnlyTheOpenWindowsHold()
        Run(Sub()
                StartBar()
                Dim c As Clock = Bar.Clocks(0)
                c.ToolStripName.Text = "Home's"
                ' Pressing Enter in ToolStripName is what hands the new name to the clock.
                Raise(c.ToolStripName, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                Bar.AddNoteToolStripMenuItem.PerformClick()
                Bar.Posts(0).tMemo.Text = "milk"
                Dim tray As NotifyIcon = Bar.MainSysTray
                Bar.ExitToolStripMenuItem.PerformClick()
                ' Exiting hides the tray icon.
                Assert.False(tray.Visible)
                ' The clock's name and the note's text are held only by the open windows, so they
                ' reach the database only because Exit writes them.
                Assert.Equal("Home's", Db("select name from clocks where id = {0}", CStr(c.ID)))
                Assert.Equal("milk", Db("select mem from posts"))
            End Sub)
    End Sub

End Class
