''' <summary>
''' Edits one entry of fBalk.ShopL. Init binds the control to an index and copies that entry's name,
''' item count and two flags into the controls. Each change handler then writes its control's value
''' straight back to the same entry.
''' </summary>
Public Class uShoppingList
    Dim ID As Integer

    Public Sub Init(ByVal fid As Integer)
        ' Set before filling the controls, because assigning Text or Checked raises the handlers
        ' below, which write through ID.
        ID = fid
        ShoppingListName.Text = fBalk.ShopL.Item(fid).rName
        rName.Text = fBalk.ShopL.Item(fid).rName
        ' Shown once; no handler here refreshes it.
        lAantal.Text = fBalk.ShopL.Item(fid).Items.Count
        OnTopCheck.Checked = fBalk.ShopL.Item(fid).OnTop
        onDeskTopCheck.Checked = fBalk.ShopL.Item(fid).OndeskTop
    End Sub


    Private Sub rName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rName.TextChanged
        fBalk.ShopL.Item(ID).rName = rName.Text
    End Sub

    Private Sub OnTopCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnTopCheck.CheckedChanged
        fBalk.ShopL.Item(ID).OnTop = OnTopCheck.Checked

    End Sub

    Private Sub onDeskTopCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles onDeskTopCheck.CheckedChanged
        fBalk.ShopL.Item(ID).OndeskTop = onDeskTopCheck.Checked
    End Sub
End Class
