Public Class StartTests

    <Fact>
    Public Sub ERMdataStoresAndReadsThroughTheStandIn()
        Run(Sub()
                ERMdata.PutSQL("insert into clocks (name, timezone) values('{0}','{1}')", "Bob's", "UTC")
                Dim id As Integer = ERMdata.GetNum("select max(id) from clocks")
                Assert.Equal("Bob's", ERMdata.GetText("select name from clocks where id = {0}", CStr(id)))
                Dim ds As DataSet = ERMdata.GetDs("select * from clocks where name = '{0}'", "Bob's")
                Assert.Equal("UTC", ds.Tables(0).Rows(0)("timezone"))
                Assert.Equal(-1, ERMdata.GetNum("select max(id) from shopitems"))
            End Sub)
    End Sub

    <Fact>
    Public Sub EncryptedDateDecryptsToItself()
        Dim d As String = New Date(2026, 12, 31).ToShortDateString
        Assert.Equal(d, ERMdata.Encryption.Decrypt(ERMdata.Encryption.Encrypt(d)))
    End Sub

    <Fact>
    Public Sub FirstStartBeginsTheTrialBehindTheTrailDialog()
        Run(Sub()
                Dim trailShown As Boolean = False
                AddHandler Forms.Trail.Shown, Sub() trailShown = True
                StartBar()
                Assert.True(trailShown)
                Assert.Equal("detintebra", Db(ERMdata.SQL.GetAct))
                Assert.Equal(Now.Date, CDate(ERMdata.Encryption.Decrypt(Db(ERMdata.SQL.GetFirstUse))))
                Assert.Equal(15, ERMdata.Params.GetDaysLeft)
                Assert.True(Bar.ActivateToolStripMenuItem.Available)
                Assert.True(Bar.BuyNowToolStripMenuItem.Available)
                Assert.Equal(25, Bar.Height)
                Assert.Equal(Screen.PrimaryScreen.WorkingArea.Bottom, Bar.Bottom)
            End Sub)
    End Sub

    <Fact>
    Public Sub HidingTheBarFloatsEveryPinnedItemAndIsStored()
        Run(Sub()
                StartBar()
                Bar.AddNoteToolStripMenuItem.PerformClick()
                Bar.AddNoteToolStripMenuItem.PerformClick()
                Bar.Posts(0).InTrayToolStripMenuItem.PerformClick()
                Bar.Posts(1).InTrayToolStripMenuItem.PerformClick()
                Bar.ShowTimebarToolStripMenuItem.PerformClick()
                Assert.False(Bar.Visible)
                Assert.All(Bar.Posts, Sub(p) Assert.True(p.Visible AndAlso Not p.InTray))
                Assert.Equal("0", Db(ERMdata.SQL.GetBalk))
            End Sub)
    End Sub

End Class
