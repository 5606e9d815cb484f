''' <summary>
''' Shows one shopping-list line: an item name from a list of known shop items, and a quantity. Init
''' fills the choices and records the parent list and this line's index and row id. Save writes the
''' current name and quantity to the row MyID names. Delete asks the parent list, found through
''' fBalk.ShopL, to remove the line by its index.
''' </summary>
Public Class uShopItem
    Private ParentID As Integer
    Private ParentTag As Integer
    Public MyListIndex As Integer
    Public MyID As Integer

    Public Sub Init(ByVal pId As Integer, ByVal pTag As Integer, ByVal ItemT As String, ByVal Aantal As Integer, ByVal mLIndex As Integer, ByVal mId As Integer)
        Dim ds As DataSet
        Dim r As DataRow
        ds = ERMdata.GetDs(ERMdata.SQL.GetAllShopItems)
        ' The choices come from the first column of each returned row.
        For Each r In ds.Tables(0).Rows
            slitem.Items.Add(r(0).ToString)
        Next

        ParentID = pId
        ParentTag = pTag
        slAantal.Value = Aantal
        slitem.Text = ItemT
        MyListIndex = mLIndex
        MyID = mId
        ' A MyID of -1 marks a new item: its row is inserted and MyID takes the new id.
        If MyID = -1 Then
            ERMdata.PutSQL(ERMdata.SQL.AddShopI, ParentID, ItemT, Aantal)
            ' MyID now holds the largest id in shopitems, and Save updates the row with that id.
            MyID = ERMdata.GetNum("select max(id) from shopitems")
        End If

    End Sub

    Private Sub RemoveItemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Public Sub Save()
        ERMdata.PutSQL(ERMdata.SQL.SaveShopI, _
                       slitem.Text, slAantal.Value, MyID)
    End Sub

    Private Sub DelBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DelBut.Click
        If MsgBox("Are you sure to remove this item ?", MsgBoxStyle.YesNo, "Comfirm Delete") = MsgBoxResult.Yes Then
            fBalk.ShopL(ParentTag).RemoveItem(MyListIndex)
        End If


    End Sub

    Private Sub slAantal_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles slAantal.GotFocus
        ' Selects every digit so that typing replaces the quantity; for a value of 25 it selects
        ' two characters.
        slAantal.Select(0, slAantal.Value.ToString.Length)
    End Sub


    Private Sub slAantal_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles slAantal.ValueChanged

    End Sub
End Class
