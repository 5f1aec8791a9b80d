''' <summary>
''' Selects a sheet through the list, opens the view screen and steps through title, chorus and
''' verses, checking that each button turns on and off with what the sheet holds. It then switches
''' to a sheet without a chorus from the view screen's own list.
''' </summary>
Public Class ViewScreenTests
    <Fact>
    Sub ShowsTheSelectedSheetPartByPart()
        Run(Sub(main)
                WriteSheet("Anthem", "Anthem Title", "Anthem chorus", "Verse one", "Verse two", "Verse three")
                WriteSheet("Ballad", "Ballad Title", Nothing, "Only verse")
                Dim dialogs As New Dialogs
                main.OpenSongSheetToolStripMenuItem.PerformClick()
                main._OpenSongSheet.ListBox1.SelectedItem = "Anthem"
                ' Lets queued UI work run before the menu's enabled state is read.
                Pump(300)
                Assert.True(main.SlideShowToolStripMenuItem.Enabled)
                main.OpenToolStripMenuItem.PerformClick()
                Dim show As ViewScreen = Forms.ViewScreen
                Assert.True(show.Visible)
                Assert.Equal("Anthem Title", show.RichTextBox1.Text)
                ' The sheet's header says SubChorReq 0, so SChorBut is off.
                Assert.False(show.SChorBut.Enabled)
                show.ChorusBut.PerformClick()
                Assert.Equal("Anthem chorus", show.RichTextBox2.Text)
                show.Button3.PerformClick()
                Assert.Equal("Verse one", show.RichTextBox2.Text)
                show.IncVer.PerformClick()
                Assert.Equal("Verse two", show.RichTextBox2.Text)
                show.IncVer.PerformClick()
                Assert.Equal("Verse three", show.RichTextBox2.Text)
                ' At the last of three verses IncVer is disabled.
                Assert.False(show.IncVer.Enabled)
                show.DecVer.PerformClick()
                Assert.Equal("Verse two", show.RichTextBox2.Text)
                show.TextBox1.Text = "4"
                show.Button3.PerformClick()
                Pump()
                ' Asking for verse 4 of three gives this message.
                Assert.Equal({"Cannot Exceed the number of verses entered"}, dialogs.Said)
                show.ListBox1.SelectedItem = "Ballad"
                Assert.Equal("Ballad Title", show.RichTextBox1.Text)
                ' Ballad has ChorReq 0, so ChorusBut turns off after the switch.
                Assert.False(show.ChorusBut.Enabled)
                show.Button1.PerformClick()
                Assert.True(show.IsDisposed)
            End Sub)
    End Sub
End Class
