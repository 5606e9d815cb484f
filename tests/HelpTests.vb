''' <summary>
''' Checks that the bar's Help menu item opens the read-only Help window, on a fresh bar started by
''' StartBar.
''' </summary>
Public Class HelpTests

    <Fact>
    Public Sub HelpMenuItemOpensTheHelpWindow()
        Run(Sub()
                StartBar()
                Bar.HelpToolStripMenuItem.PerformClick()
                Assert.True(Forms.fHelp.Visible)
                Assert.Equal("Help", Forms.fHelp.Text)
                Assert.True(Forms.fHelp.HelpText.ReadOnly)
            End Sub)
    End Sub

End Class
