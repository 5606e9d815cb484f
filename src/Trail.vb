''' <summary>
''' Dialog that shows a day count in its label and closes when its button is clicked.
''' </summary>
Public Class Trail

    Private Sub butGoOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butGoOn.Click
        Me.Close()
    End Sub

#Region "Public Functions"
    Public Sub SetDays(ByVal d As Integer)
        ' The label's current text serves as the format template, so it is replaced by the
        ' filled-in result.
        Me.lTrail.Text = String.Format(Me.lTrail.Text, d)
    End Sub
#End Region

End Class
