''' <summary>
''' Drives the edit path through MainWindow: a sheet written by WriteSheet is listed, selected,
''' opened in editSongSheet, changed, saved under a new name and closed, while Dialogs records each
''' message box. The second test spoils the file between selection and editing and expects exactly
''' one error and no loaded sheet.
''' </summary>
Public Class EditSongSheetTests
    <Fact>
    Sub EditsTheSelectedSheetAndSavesIt()
        Run(Sub(main)
                WriteSheet("Hymn", "Hymn Title", "Hymn chorus", "Verse one", "Verse two", "Verse three")
                Dim dialogs As New Dialogs
                main.OpenSongSheetToolStripMenuItem.PerformClick()
                main._OpenSongSheet.ListBox1.SelectedItem = "Hymn"
                ' The clipboard is set before the edit window opens and read after it, so a
                ' loading step that replaced what the user had copied would fail the test.
                Clipboard.SetText("Copied elsewhere")
                main.EditSongSheetToolStripMenuItem.PerformClick()
                Dim edit As editSongSheet = Forms.editSongSheet
                Assert.Equal("Copied elsewhere", Clipboard.GetText())
                Dim panel As Control.ControlCollection = edit.Panel1.Controls
                Assert.True(edit.Visible)
                ' Each part lands in the box named for it, with verses numbered from 1 in file
                ' order.
                Assert.Equal({"Hymn Title", "Hymn chorus", "Verse one", "Verse two", "Verse three"}, {"TitleRTB", "ChorusRTB", "VersesRTB1", "VersesRTB2", "VersesRTB3"}.Select(Function(name) panel(name).Text))
                panel("VersesRTB2").Text = "A new second verse"
                ' The size chosen here, 20, is what the saved FonSize header must show.
                edit.ToolStripComboBox2.SelectedItem = "20"
                ' With the size list focused there is no text box to cut from, so Cut does nothing.
                edit.ToolStripComboBox2.Focus()
                edit.CutToolStripButton.PerformClick()
                edit.SaveFileDialog1.FileName = IO.Path.GetFullPath("Song Sheets/Hymn edited" & SheetExtension())
                edit.SaveToolStripButton.PerformClick()
                Dim saved As String = ReadRtf(edit.SaveFileDialog1.FileName)
                ' The header carries the listed font, size 20, ChorReq 1 because WriteSheet was
                ' given a chorus, SubChorReq 0 and the verse count 3.
                Assert.StartsWith("<Font>" & FontName & "</Font><FonSize>20</FonSize><ChorReq>1</ChorReq><SubChorReq>0</SubChorReq><Verse>3</Verse>", saved)
                ' The edited verse is saved whole and the third verse is kept, so the Cut click
                ' removed no text.
                Assert.Contains("<Ver2>A new second verse</Ver2>", saved)
                Assert.Contains("<Ver3>Verse three</Ver3>", saved)
                edit.ToolStripButton1.PerformClick()
                Pump()
                Assert.True(edit.IsDisposed)
                Assert.Equal({"Saved Successfully"}, dialogs.Said)
                ' Closing cleared the selection, so the menu asks for one and opens no edit window.
                main.EditSongSheetToolStripMenuItem.PerformClick()
                Pump()
                Assert.Equal({"Saved Successfully", "Select a song sheet"}, dialogs.Said)
                Assert.Empty(Application.OpenForms.OfType(Of editSongSheet))
            End Sub)
    End Sub

    <Fact>
    Sub SheetSpoiledBeforeEditingGivesOneError()
        Run(Sub(main)
                WriteSheet("Hymn", "Hymn Title", Nothing, "Verse one")
                Dim dialogs As New Dialogs
                main.OpenSongSheetToolStripMenuItem.PerformClick()
                main._OpenSongSheet.ListBox1.SelectedItem = "Hymn"
                ' The listed file is overwritten with text that carries none of the tags, after
                ' selection and before editing.
                WriteRtf("Hymn", "Just some words")
                main.EditSongSheetToolStripMenuItem.PerformClick()
                Pump()
                Assert.StartsWith("It seems the song file is not related", Assert.Single(dialogs.Said))
                Assert.Empty(Forms.editSongSheet.ListBox2.Items)
            End Sub)
    End Sub
End Class
