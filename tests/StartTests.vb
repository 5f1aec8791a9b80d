''' <summary>
''' Checks the start state of the main window and that its menu items show the new, open and help
''' forms.
''' </summary>
Public Class StartTests
    <Fact>
    Sub MenuItemsOpenTheFormsThatTheyName()
        Run(Sub(main)
                ' Help opens on its first topic, whose page is not in the test's folder.
                Dim dialogs As New Dialogs
                Assert.Equal("DalreLia", main.Text)
                ' Slide show stays disabled until a sheet is selected.
                Assert.False(main.SlideShowToolStripMenuItem.Enabled)
                Assert.False(main.ToolStripButton1.Enabled)
                ' The load handler made the save dialogs' folder, found here under the fresh
                ' working folder.
                Assert.True(IO.Directory.Exists("Song Sheets"))
                main.NewSongSheetToolStripMenuItem.PerformClick()
                main.OpenSongSheetToolStripMenuItem.PerformClick()
                main.HelpToolStripMenuItem.PerformClick()
                Pump()
                Assert.True(Forms.NewSongSheet.Visible)
                Assert.True(main._OpenSongSheet.Visible)
                Assert.True(Forms.HelpFile.Visible)
            End Sub)
    End Sub
End Class
