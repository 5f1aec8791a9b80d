''' <summary>
''' Builds a sheet through NewSongSheet: the chorus box and verse count decide which text boxes
''' Button1 adds, the font and size lists restyle them, and Save writes the tagged text. The test
''' also opens a second sheet to check that the progress bar is reset, and a second test checks the
''' rule on the verse count.
''' </summary>
Public Class NewSongSheetTests
    <Fact>
    Sub CreatesAndSavesASheet()
        Run(Sub(main)
                Dim dialogs As New Dialogs
                main.NewSongSheetToolStripMenuItem.PerformClick()
                Dim sheet As NewSongSheet = Forms.NewSongSheet
                ' Ticking CheckBox1 asks for a chorus box; with it, the header saves ChorReq 1.
                sheet.CheckBox1.Checked = True
                sheet.TextBox3.Text = "3"
                sheet.Button1.PerformClick()
                ' Button1 adds its progress steps for all three verses, so the bar ends full at
                ' 100.
                Assert.Equal(100, main.ToolStripProgressBar1.Value)
                Dim panel As Control.ControlCollection = sheet.Panel2.Controls
                ' No sub chorus was asked for, and only boxes 1 to 3 exist for three verses.
                Assert.Null(panel("SubChorusRTB"))
                Assert.Null(panel("VersesRTB4"))
                panel("TitleRTB").Text = "My Title"
                panel("ChorusRTB").Text = "My chorus"
                For i As Integer = 1 To 3
                    panel("VersesRTB" & i).Text = "Verse number " & i
                Next
                sheet.ToolStripComboBox1.SelectedItem = FontName
                sheet.ToolStripComboBox2.SelectedItem = "16"
                ' Size 16 reaches the verse boxes, while the title box keeps 15, so the title is
                ' not resized with them.
                Assert.Equal(16, panel("VersesRTB3").Font.Size)
                Assert.Equal(15, panel("TitleRTB").Font.Size)
                sheet.SaveFileDialog1.FileName = IO.Path.GetFullPath("Song Sheets/Mine" & SheetExtension())
                sheet.SaveToolStripButton.PerformClick()
                Assert.Equal({"Saved Successfully"}, dialogs.Said)
                Dim saved As String = ReadRtf(sheet.SaveFileDialog1.FileName)
                ' The header records the chosen font and size, chorus 1, sub chorus 0 and three
                ' verses.
                Assert.StartsWith("<Font>" & FontName & "</Font><FonSize>16</FonSize><ChorReq>1</ChorReq><SubChorReq>0</SubChorReq><Verse>3</Verse>", saved)
                For Each part As String In {"<Tit>My Title</Tit>", "<Chor>My chorus</Chor>", "<Ver1>Verse number 1</Ver1>", "<Ver2>Verse number 2</Ver2>", "<Ver3>Verse number 3</Ver3>"}
                    Assert.Contains(part, saved)
                Next
                ' A second sheet in the same run starts the progress bar from 0 again.
                sheet.Close()
                ' Closing disposed the form, so Forms.NewSongSheet returns a fresh one, and the
                ' menu click sets the bar back to 0 first.
                main.NewSongSheetToolStripMenuItem.PerformClick()
                Forms.NewSongSheet.TextBox3.Text = "2"
                Forms.NewSongSheet.Button1.PerformClick()
                Assert.Equal(100, main.ToolStripProgressBar1.Value)
                Assert.NotNull(Forms.NewSongSheet.Panel2.Controls("VersesRTB2"))
            End Sub)
    End Sub

    <Fact>
    Sub VerseCountMustBeANumberFrom1To50()
        Run(Sub(main)
                Dim dialogs As New Dialogs
                main.NewSongSheetToolStripMenuItem.PerformClick()
                Dim sheet As NewSongSheet = Forms.NewSongSheet
                sheet.TextBox3.Text = "5"
                Assert.True(sheet.Button1.Enabled)
                ' A non-numeric entry raises the message once and disables Button1.
                sheet.TextBox3.Text = "5x"
                Pump()
                Assert.Equal({"Enter only numerical value between 1 and 50"}, dialogs.Said)
                Assert.False(sheet.Button1.Enabled)
                ' 50 is the highest count accepted and 51 is refused.
                sheet.TextBox3.Text = "50"
                Assert.True(sheet.Button1.Enabled)
                sheet.TextBox3.Text = "51"
                Assert.False(sheet.Button1.Enabled)
            End Sub)
    End Sub
End Class
