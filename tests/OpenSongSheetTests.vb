''' <summary>
''' Lists the sheets through MainWindow's Open menu and checks what OpenSongSheet builds for a
''' selection: the sheet's parts in named boxes with the saved font and size. A file without the
''' tags must give one message and drop out of both lists, leaving the others usable.
''' </summary>
Public Class OpenSongSheetTests
    <Fact>
    Sub ListsTheSheetsAndShowsTheSelectedOne()
        Run(Sub(main)
                WriteSheet("Amazing", "Amazing Title", "The chorus", "First verse", "Second verse", "Third verse")
                WriteSheet("Plain", "Plain Title", Nothing, "Only verse")
                Dim dialogs As New Dialogs
                main.OpenSongSheetToolStripMenuItem.PerformClick()
                Dim list As OpenSongSheet = main._OpenSongSheet
                ' The order of the folder listing is not fixed, so names are sorted before
                ' comparing.
                Assert.Equal({"Amazing", "Plain"}, list.ListBox1.Items.Cast(Of String).OrderBy(Function(name) name))
                Clipboard.SetText("Copied elsewhere")
                list.ListBox1.SelectedItem = "Amazing"
                ' Selecting a sheet must leave the user's clipboard text in place.
                Assert.Equal("Copied elsewhere", Clipboard.GetText())
                Dim panel As Control.ControlCollection = list.Panel1.Controls
                Assert.Equal("Amazing Title", panel("TitleRTB").Text)
                Assert.Equal("The chorus", panel("ChorusRTB").Text)
                Assert.Equal({"First verse", "Second verse", "Third verse"}, {panel("VersesRTB1").Text, panel("VersesRTB2").Text, panel("VersesRTB3").Text})
                Assert.Null(panel("VersesRTB4"))
                ' Font and size come from the file's header, which WriteSheet fills with FontName
                ' and 12.
                Assert.Equal(FontName, panel("VersesRTB2").Font.Name)
                Assert.Equal(12, panel("VersesRTB2").Font.Size)
                ' Clearing the selection, as the edit window does when it closes, says nothing.
                list.ListBox1.SelectedItem = Nothing
                Pump()
                Assert.Empty(dialogs.Said)
                Assert.Equal(0, list.Panel1.Controls.Count)
            End Sub)
    End Sub

    <Fact>
    Sub FileWithoutTheTagsGivesOneErrorAndLeavesTheList()
        Run(Sub(main)
                WriteSheet("Good", "Good Title", Nothing, "Good verse")
                WriteRtf("Untagged", "Just some words")
                Dim dialogs As New Dialogs
                main.OpenSongSheetToolStripMenuItem.PerformClick()
                Dim list As OpenSongSheet = main._OpenSongSheet
                list.ListBox1.SelectedItem = "Untagged"
                Pump()
                ' Reading an untagged file gives this single message and removes it by index from
                ' the names and the paths.
                Assert.Equal({"Font type used is not supported"}, dialogs.Said)
                Assert.Equal({"Good"}, list.ListBox1.Items.Cast(Of String))
                Assert.Equal(1, list.ListBox2.Items.Count)
                ' The remaining sheet still loads after the removal.
                list.ListBox1.SelectedItem = "Good"
                Assert.Equal("Good verse", list.Panel1.Controls("VersesRTB1").Text)
            End Sub)
    End Sub
End Class
