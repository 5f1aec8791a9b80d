''' <summary>
''' Opens help from the menu and selects each topic node by name, checking that the page shown
''' contains the node's text and that no message box appears.
''' </summary>
Public Class HelpFileTests
    <Fact>
    Sub EachTopicShowsItsPage()
        Run(Sub(main)
                ' The topic pages are not in the fresh folder that Run makes, so the test works
                ' from the output folder.
                Environment.CurrentDirectory = Output
                Dim dialogs As New Dialogs
                main.HelpToolStripMenuItem.PerformClick()
                Dim help As HelpFile = Forms.HelpFile
                For Each name As String In {"Welcome", "New Song Sheet", "Creating", "SavingN", "Open Song Sheet", "Opening", "Editing & Saving", "Editing", "SavingE", "Slide Show"}
                    help.TreeView1.SelectedNode = help.TreeView1.Nodes.Find(name, True).Single()
                    Assert.Contains(help.TreeView1.SelectedNode.Text, help.HelpDoc.Text)
                Next
                Pump()
                Assert.Empty(dialogs.Said)
            End Sub)
    End Sub
End Class
