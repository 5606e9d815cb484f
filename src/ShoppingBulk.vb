Public Class ShoppingBulk

    Private Sub ShoppingBulk_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Each row writes its edits into fBalk.ShopL immediately, so this one save keeps them all.
        fBalk.SaveAllShopL()
    End Sub

    Private Sub ShoppingBulk_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            For i As Integer = 0 To fBalk.ShopL.Count - 1
                Dim list As New uShoppingList
                Me.Controls.Add(list)
                list.Top = ((list.Height * i) + 10)
                list.Left = 5
                list.Init(i)
            Next
        Catch
        End Try
    End Sub
End Class
