''' <summary>
''' Tests drive a shopping list window through its own buttons and menu items, then check its
''' controls and the rows that Db reads back. Each test gets a list from NewList and then adds
''' items, saves, removes, pins the list into a bar slot or renames it in the bulk window. Db
''' returns text, so counts and numbers are compared as strings such as "2".
''' </summary>
Public Class ShoppingListTests

    ''' <summary>Adds a list through the bar's menu and returns its window.</summary>
    Private Function NewList() As ShoppingList
        StartBar()
        Bar.AddShoppinglistToolStripMenuItem.PerformClick()
        ' Taking ShopL(0) assumes the bar held no shopping list before this click.
        Return Bar.ShopL(0)
    End Function

    <Fact>
    Public Sub TwoNewItemsAreStoredOnSave()
        Run(Sub()
                Dim list As ShoppingList = NewList()
                list.AddBut.PerformClick()
                list.AddBut.PerformClick()
                list.Items(0).slitem.Text = "Milk" : list.Items(0).slAantal.Value = 2
                ' The apostrophe in "Jo's eggs" checks that a quote inside item text is stored and
                ' queried intact.
                list.Items(1).slitem.Text = "Jo's eggs" : list.Items(1).slAantal.Value = 12
                list.Save()
                ' Db fills {0} and {1} from the later arguments, and the list's ID limits the
                ' check to rows of this list.
                Assert.Equal("2", Db("select aantal from shopitems where itemtext = '{0}' and slid = {1}", "Milk", CStr(list.ID)))
                Assert.Equal("12", Db("select aantal from shopitems where itemtext = '{0}' and slid = {1}", "Jo's eggs", CStr(list.ID)))
            End Sub)
    End Sub

    <Fact>
    Public Sub RemovingTheFirstItemLetsTheSecondBeRemovedToo()
        Run(Sub()
                Dim list As ShoppingList = NewList()
                list.AddBut.PerformClick()
                list.AddBut.PerformClick()
                Dim second As uShopItem = list.Items(1)
                ' As uShopItem's X button does after its Yes.
                list.RemoveItem(list.Items(0).MyListIndex)
                ' No Save was called, yet one row is left, so AddBut stores a row at once and
                ' RemoveItem deletes it at once.
                Assert.Equal("1", Db("select count(*) from shopitems"))
                ' The first removal must renumber the second item from 1 to 0, or the next
                ' RemoveItem would point past the end of Items.
                Assert.Equal(0, second.MyListIndex)
                list.RemoveItem(second.MyListIndex)
                Assert.Equal("0", Db("select count(*) from shopitems"))
                Assert.Empty(list.Items)
                ' Items and ItemPanel's controls must both be emptied, so the list and the panel
                ' stay in step.
                Assert.Equal(0, list.ItemPanel.Controls.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub NewItemOffersStoredTexts()
        Run(Sub()
                Dim list As ShoppingList = NewList()
                list.AddBut.PerformClick()
                list.Items(0).slitem.Text = "Milk"
                list.Save()
                list.AddBut.PerformClick()
                ' The texts offered come from stored items, so Save has to run before the second
                ' AddBut click for "Milk" to appear.
                Assert.Contains("Milk", list.Items(1).slitem.Items.Cast(Of String))
            End Sub)
    End Sub

    <Fact>
    Public Sub PutInTrayFillsSlotAndClickFloatsIt()
        Run(Sub()
                Dim list As ShoppingList = NewList()
                list.InTrayToolStripMenuItem.PerformClick()
                Assert.False(list.Visible)
                Assert.True(Bar.sl1.Visible)
                Assert.Equal("Shoppinglist", Bar.sl1.Text)
                ' Pinning hides the window, shows sl1 with the window's text and sets Volgorde to
                ' 1.
                Assert.Equal(1, list.Volgorde)
                ' A click on the slot raises its MouseDown, which the bar handles.
                Raise(Bar.sl1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                Assert.True(list.Visible)
                Assert.False(list.InTray)
                Assert.False(Bar.sl1.Visible)
                ' Floating the list again hides sl1, clears InTray and sets Volgorde to 4.
                Assert.Equal(4, list.Volgorde)
            End Sub)
    End Sub

    <Fact>
    Public Sub MyShoppinglistsRenamesTheList()
        Run(Sub()
                Dim list As ShoppingList = NewList()
                Bar.MyShoppinglistsToolStripMenuItem.PerformClick()
                Dim row As uShoppingList = Forms.ShoppingBulk.Controls.OfType(Of uShoppingList).Single
                row.rName.Text = "Groceries"
                ' Editing rName renames the open window and its tName at once, but the database
                ' row is checked only after ShoppingBulk closes.
                Assert.Equal("Groceries", list.Text)
                Assert.Equal("Groceries", list.tName.Text)
                Forms.ShoppingBulk.Close()
                Assert.Equal("Groceries", Db("select name from shoppinglist where id = {0}", CStr(list.ID)))
            End Sub)
    End Sub

End Class
