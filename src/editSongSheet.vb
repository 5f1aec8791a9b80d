' Opens one song-sheet file chosen in the main window's opening form, splits its tagged text into
' editable boxes inside Panel1, and writes the edited boxes back out in the same tag format. Load
' copies the chosen name and path into the two list boxes and selects them. That selection runs
' the list-box handler, which parses the file and builds a title box, optional chorus and
' sub-chorus boxes and one box per verse. The fields y, VerseCount, FName, FSize, TotVerse and the
' two flags carry state between the parser, the font handlers and the saver. VerseCount must be
' set before each call to AddControls, ModVerseRTBControls or SaveVerse, and boxes are found again
' only through their Name keys in Panel1.Controls.
Imports System.IO
Public Class editSongSheet
    ''' <summary>
    ''' Running top offset in Panel1 for the next label or box; each section adds 30 below its label
    ''' and then 50 or 120 below its box.
    ''' </summary>
    Dim y As Integer
    ''' <summary>
    ''' FName and FSize are the font family and size applied to the chorus, sub-chorus and verse
    ''' boxes; FSize is a String that converts implicitly wherever a Font is built from it.
    ''' </summary>
    Dim FName As String
    Dim FSize As String
    ''' <summary>
    ''' Verse number handed to AddControls, ModVerseRTBControls and SaveVerse through this field
    ''' rather than a parameter; each caller sets it inside its loop.
    ''' </summary>
    Dim VerseCount As Integer = 0
    ''' <summary>
    ''' Chorus and sub-chorus flags read from the file; a value of 1 builds the matching box, and
    ''' both are written back unchanged on save.
    ''' </summary>
    Dim CB1State As Integer
    Dim CB2State As Integer
    ''' <summary>
    ''' Verse count taken from the &lt;Verse&gt; tag; it bounds every verse loop, so 0 means no
    ''' verse boxes are built or saved.
    ''' </summary>
    Dim TotVerse As Integer

    ''' <summary>
    ''' ListBox1 shows the sheet name and ListBox2 holds the file path at the same index, so the two
    ''' are aligned before the path is read.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ListBox2.SelectedIndex = ListBox1.SelectedIndex

        ' Clearing the source box and the panel drops boxes from any earlier sheet, so the name
        ' lookups below can only find boxes built for this file.
        RichTextBox1.Clear()
        Panel1.Controls.Clear()
        y = 0
        Dim path As String = ListBox2.SelectedItem

        Dim PFontBegin As Integer
        Dim PFontEnd As Integer
        Dim PFSBegin As Integer
        Dim PFSEnd As Integer
        Dim PChorBegin As Integer
        Dim PChorEnd As Integer
        Dim PTitleBegin As Integer
        Dim PTitleEnd As Integer
        Dim PSubChorBegin As Integer
        Dim PSubChorEnd As Integer
        Dim PVerseBegin As Integer
        Dim PVerseEnd As Integer
        Dim PSubChorReqBegin As Integer
        Dim PSubChorReqEnd As Integer
        Dim UserClipboard As String = Clipboard.GetText()

        Try
            ' The file's plain text is a run of tag pairs. Each field is read by finding its tags,
            ' cutting the text between them and reading it back from the system clipboard, so
            ' whatever text the user had copied is put back in Finally.
            RichTextBox1.LoadFile(path, RichTextBoxStreamType.RichText)

            ' InStr is 1-based while SelectionStart is 0-based, so the start is begin plus tag
            ' length minus one and the length is end minus begin minus tag length. For
            ' "<Font>Arial</Font>" begin is 1 and end is 12, giving start 6 and length 5, exactly
            ' "Arial". Every other tag uses the same formula with its own length, e.g. +8 and -9
            ' for the nine-character "<FonSize>".
            PFontBegin = InStr(RichTextBox1.Text, "<Font>")
            PFontEnd = InStr(RichTextBox1.Text, "</Font>")
            RichTextBox1.SelectionStart = PFontBegin + 5
            RichTextBox1.SelectionLength = PFontEnd - PFontBegin - 6
            ' Cutting removes the value but leaves the empty tag pair, and each later InStr
            ' searches the remaining text afresh, so later positions stay correct after the text
            ' shrinks.
            RichTextBox1.Cut()
            ' Setting SelectedItem raises the font combo's SelectedIndexChanged handler, which
            ' copies the name into FName and enables Save; FName is then taken back from what the
            ' combo holds.
            ToolStripComboBox1.SelectedItem = Clipboard.GetText()
            FName = ToolStripComboBox1.SelectedItem
            Clipboard.Clear()

            PFSBegin = InStr(RichTextBox1.Text, "<FonSize>")
            PFSEnd = InStr(RichTextBox1.Text, "</FonSize>")
            RichTextBox1.SelectionStart = PFSBegin + 8
            RichTextBox1.SelectionLength = PFSEnd - PFSBegin - 9
            RichTextBox1.Cut()
            ' Setting the size raises the size combo's handler as well, which converts the text
            ' with CInt into FSize.
            ToolStripComboBox2.SelectedItem = Clipboard.GetText()
            FSize = ToolStripComboBox2.SelectedItem
            Clipboard.Clear()

            ' Layout: the title label sits at y 0, the title box at y 30, and the next section
            ' starts at y 80; a chorus then puts its label at 80 and its box at 110, leaving y at
            ' 230.
            Dim TitleLabel As New Label() With _
                    {
                       .Location = New Point(0, y),
                        .Text = "Title :",
                        .Font = New Font("Microsoft Sans Serif", 13)
                    }
            y = y + 30
            Dim titlerichtextbox1 As New RichTextBox() With _
                        {
                         .Name = "TitleRTB",
                         .Location = New Point(60, y),
                         .Height = 30,
                         .Width = 580
                        }
            y = y + 50
            Panel1.Controls.Add(TitleLabel)
            Panel1.Controls.Add(titlerichtextbox1)

            PTitleBegin = InStr(RichTextBox1.Text, "<Tit>")
            PTitleEnd = InStr(RichTextBox1.Text, "</Tit>")
            RichTextBox1.SelectionStart = PTitleBegin + 4
            RichTextBox1.SelectionLength = PTitleEnd - PTitleBegin - 5
            RichTextBox1.Cut()
            ' The box is fetched back by its Name key; the title uses size 15 regardless of FSize.
            Dim titlertb As RichTextBox = CType(Panel1.Controls("TitleRTB"), RichTextBox)
            titlertb.Text = Clipboard.GetText()
            titlertb.Font = New Font(FName, 15)
            Clipboard.Clear()

            Dim PChorusReqBegin As Integer
            Dim PChorusReqEnd As Integer

            PChorusReqBegin = InStr(RichTextBox1.Text, "<ChorReq>")
            PChorusReqEnd = InStr(RichTextBox1.Text, "</ChorReq>")
            RichTextBox1.SelectionStart = PChorusReqBegin + 8
            RichTextBox1.SelectionLength = PChorusReqEnd - PChorusReqBegin - 9
            RichTextBox1.Cut()
            ' Assigning the clipboard text to an Integer and comparing it with 1 both convert the
            ' text to a number, so a non-numeric flag throws and lands in the generic Catch that
            ' rejects the file.
            CB1State = Clipboard.GetText()

            If Clipboard.GetText() = 1 Then
                ' An empty chorus cuts nothing, so the flag must not be left to be read as its text.
                Clipboard.Clear()
                Dim ChorusLabel As New Label() With _
                    {
                        .Location = New Point(0, y),
                        .Text = "Chorus :",
                        .Font = New Font("Microsoft Sans Serif", 13)
                    }
                y = y + 30
                Dim ChorusRTB As New RichTextBox() With _
            {
         .Name = "ChorusRTB",
         .Location = New Point(60, y),
         .Height = 100,
         .Width = 580,
         .Font = New Font(FName, FSize)
        }
                y = y + 120
                Panel1.Controls.Add(ChorusLabel)
                Panel1.Controls.Add(ChorusRTB)

                PChorBegin = InStr(RichTextBox1.Text, "<Chor>")
                PChorEnd = InStr(RichTextBox1.Text, "</Chor>")
                RichTextBox1.SelectionStart = PChorBegin + 5
                RichTextBox1.SelectionLength = PChorEnd - PChorBegin - 6
                RichTextBox1.Cut()
                Dim rtb As RichTextBox = CType(Panel1.Controls("ChorusRTB"), RichTextBox)
                rtb.Text = Clipboard.GetText()
                rtb.Font = New Font(FName, FSize)
                Clipboard.Clear()
            End If

            ' Same steps as the chorus, with the twelve-character "<SubChorReq>" tag, hence +11
            ' and -12.
            PSubChorReqBegin = InStr(RichTextBox1.Text, "<SubChorReq>")
            PSubChorReqEnd = InStr(RichTextBox1.Text, "</SubChorReq>")
            RichTextBox1.SelectionStart = PSubChorReqBegin + 11
            RichTextBox1.SelectionLength = PSubChorReqEnd - PSubChorReqBegin - 12
            RichTextBox1.Cut()
            CB2State = Clipboard.GetText()

            If Clipboard.GetText() = 1 Then
                Clipboard.Clear()

                Dim SubChorusLabel As New Label() With _
                    {
                        .Location = New Point(0, y),
                        .Text = "Sub-Chorus :",
                        .Width = 200,
                        .Font = New Font("Microsoft Sans Serif", 13)
                    }
                y = y + 30
                Dim SubChorusRTB As New RichTextBox() With _
                    {
                     .Name = "SubChorusRTB",
                     .Location = New Point(60, y),
                     .Height = 100,
                     .Width = 580,
                     .Font = New Font(FName, FSize)
                    }
                y = y + 120
                Panel1.Controls.Add(SubChorusLabel)
                Panel1.Controls.Add(SubChorusRTB)

                PSubChorBegin = InStr(RichTextBox1.Text, "<SubChor>")
                PSubChorEnd = InStr(RichTextBox1.Text, "</SubChor>")
                RichTextBox1.SelectionStart = PSubChorBegin + 8
                RichTextBox1.SelectionLength = PSubChorEnd - PSubChorBegin - 9
                RichTextBox1.Cut()
                Dim rtb As RichTextBox = CType(Panel1.Controls("SubChorusRTB"), RichTextBox)
                rtb.Text = Clipboard.GetText()
                rtb.Font = New Font(FName, FSize)
                Clipboard.Clear()
            End If


            PVerseBegin = InStr(RichTextBox1.Text, "<Verse>")
            PVerseEnd = InStr(RichTextBox1.Text, "</Verse>")

            RichTextBox1.SelectionStart = PVerseBegin + 6
            RichTextBox1.SelectionLength = PVerseEnd - PVerseBegin - 7
            RichTextBox1.Cut()

            ' The verse count is converted from the clipboard text in the same way as the flags.
            TotVerse = Clipboard.GetText()

            Dim VersesLabel As New Label() With _
                    {
                        .Location = New Point(0, y),
                        .Text = "Verses :",
                        .Font = New Font("Microsoft Sans Serif", 13)
                    }
            y = y + 30
            Panel1.Controls.Add(VersesLabel)

            ' Each pass sets VerseCount before AddControls, which uses it to name the box
            ' "VersesRTB" & n and to find the "<Ver" & n & ">" tags, so verses are read in order
            ' from 1 to TotVerse.
            For z As Integer = 1 To TotVerse
                VerseCount = z
                AddControls()
            Next

            Clipboard.Clear()
        Catch ex As Exception When path Is Nothing
        Catch ex As Exception
            MessageBox.Show("It seems the song file is not related to this software or it is corrupted." & vbNewLine & "Song files created or edited using this software alone can be opened", "File Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Both lists lose the failing entry, so names and paths stay aligned by index.
            ListBox2.Items.Remove(ListBox2.SelectedItem)
            ListBox1.Items.Remove(ListBox1.SelectedItem)
        Finally
            ' Clipboard.SetText rejects an empty string, so an originally empty clipboard is left
            ' cleared.
            If UserClipboard <> "" Then Clipboard.SetText(UserClipboard)
        End Try


    End Sub


    ''' <summary>
    ''' Builds the label and box for verse number VerseCount at the current y, advances y by 120,
    ''' and fills the box by cutting that verse's tag contents from RichTextBox1. FName, FSize and
    ''' VerseCount must be set by the caller.
    ''' </summary>
    Private Sub AddControls()

        Dim VersesRTB As New RichTextBox()
        Dim VersesLabel As New Label() With _
               {
                   .Location = New Point(0, y),
                   .Text = "Verse " & VerseCount & ":",
                   .Font = New Font("Microsoft Sans Serif", 7)
               }
        With VersesRTB
            .Name = "VersesRTB" & VerseCount
            .Location = New Point(60, y)
            .Height = 100
            .Width = 580
            .Font = New Font(FName, FSize)
        End With
        y = y + 120
        Panel1.Controls.Add(VersesLabel)
        Panel1.Controls.Add(VersesRTB)

        ' The label starts at x 0 and can reach under the box at x 60; bringing the box to the
        ' front keeps it drawn above the label.
        VersesRTB.BringToFront()

        Dim versebegin As Integer = InStr(RichTextBox1.Text, "<Ver" & VerseCount & ">")
        Dim verseend As Integer = InStr(RichTextBox1.Text, "</Ver" & VerseCount & ">")
        ' Tag length grows with the verse number: "<Ver3>" has 6 characters, so the start is begin
        ' plus 5 and the length is end minus begin minus 6, while "<Ver12>" uses 7. The closing
        ' ">" in the search keeps "<Ver1>" from matching inside "<Ver12>".
        Dim tagLength As Integer = Len("<Ver" & VerseCount & ">")

        RichTextBox1.SelectionStart = versebegin + tagLength - 1
        RichTextBox1.SelectionLength = verseend - versebegin - tagLength
        RichTextBox1.Cut()

        Dim rtb As RichTextBox = CType(Panel1.Controls("VersesRTB" & VerseCount), RichTextBox)
        rtb.Text = Clipboard.GetText()
        rtb.Font = New Font(FName, FSize)
        Clipboard.Clear()

    End Sub

    ''' <summary>
    ''' Whichever way this editor closes, the opening form's list is left with nothing selected.
    ''' </summary>
    Private Sub editSongSheet_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        MainWindow._OpenSongSheet.ListBox1.SelectedItem = Nothing
    End Sub

    ''' <summary>
    ''' Installed font family names fill the font combo before any sheet is parsed, so the parser
    ''' can select the file's font by name.
    ''' </summary>
    Private Sub editSongSheet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Edit Song Sheet : Now editing " & MainWindow._OpenSongSheet.ListBox1.SelectedItem & " Song Sheet"
        Dim installedFontCollection As New System.Drawing.Text.InstalledFontCollection
        For Each family As FontFamily In installedFontCollection.Families
            ToolStripComboBox1.Items.Add(family.Name)
        Next

        ListBox1.Items.Add(MainWindow._OpenSongSheet.ListBox1.SelectedItem)
        ListBox2.Items.Add(MainWindow._OpenSongSheet.ListBox2.SelectedItem)

        ' Selecting in ListBox1 raises its SelectedIndexChanged handler, which aligns ListBox2 and
        ' parses the file; each list holds one item here, the name and the path.
        ListBox1.SelectedItem = MainWindow._OpenSongSheet.ListBox1.SelectedItem
        ListBox2.SelectedItem = MainWindow._OpenSongSheet.ListBox2.SelectedItem

    End Sub

    ''' <summary>
    ''' A new font family re-fonts every verse box and then the chorus, sub-chorus and title boxes,
    ''' and enables Save. It also fires while the parser sets the combo, when the boxes may not
    ''' exist yet; the helpers' own Try blocks skip any missing box.
    ''' </summary>
    Private Sub ToolStripComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged
        Try
            SaveToolStripButton.Enabled = True
            FName = ToolStripComboBox1.Text
            For i As Integer = 1 To TotVerse
                VerseCount = i
                ModVerseRTBControls()
            Next
            ModChorusRTBControls()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox2.SelectedIndexChanged
        ' The size passes through CInt, so FSize holds a whole number in string form.
        FSize = CInt(ToolStripComboBox2.Text)
        For i As Integer = 1 To TotVerse
            VerseCount = i
            ModVerseRTBControls()
        Next
        ModChorusRTBControls()

    End Sub

    ''' <summary>
    ''' Re-fonts the box for the current VerseCount; a missing box makes the lookup return Nothing,
    ''' and the resulting exception is swallowed.
    ''' </summary>
    Private Sub ModVerseRTBControls()
        Try
            SaveToolStripButton.Enabled = True
            Dim rtb As RichTextBox = CType(Panel1.Controls("VersesRTB" & VerseCount), RichTextBox)
            rtb.Font = New Font(FName, FSize)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Three separate Try blocks let each box be missing independently, so a sheet without a chorus
    ''' still gets its sub-chorus and title re-fonted. The title follows only the font family and
    ''' keeps size 15.
    ''' </summary>
    Private Sub ModChorusRTBControls()
        Try
            SaveToolStripButton.Enabled = True
            Dim rtb As RichTextBox = CType(Panel1.Controls("ChorusRTB"), RichTextBox)
            rtb.Font = New Font(FName, FSize)

        Catch ex As Exception
        End Try

        Try
            SaveToolStripButton.Enabled = True
            Dim rtb As RichTextBox = CType(Panel1.Controls("SubChorusRTB"), RichTextBox)
            rtb.Font = New Font(FName, FSize)

        Catch ex As Exception
        End Try
        Try
            SaveToolStripButton.Enabled = True
            Dim rtb As RichTextBox = CType(Panel1.Controls("TitleRTB"), RichTextBox)
            rtb.Font = New Font(FName, 15)

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the sheet as plain text in the tag format the parser reads, then stores it as RTF;
    ''' the parser reads the plain Text of the loaded RTF, so the tags survive the round trip. The
    ''' header tags share the first line, and each section then gets its own line.
    ''' </summary>
    Private Sub SaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click
        RTB4Saving.Clear()
        RTB4Saving.Text = "<Font>" & ToolStripComboBox1.SelectedItem & "</Font>"
        RTB4Saving.Text &= "<FonSize>" & ToolStripComboBox2.SelectedItem & "</FonSize>"
        RTB4Saving.Text &= "<ChorReq>" & CB1State & "</ChorReq>"
        RTB4Saving.Text &= "<SubChorReq>" & CB2State & "</SubChorReq>"

        ' The parser locates tags by search, not position, so writing the title after the verse
        ' count still reads back correctly.
        RTB4Saving.Text &= "<Verse>" & TotVerse & "</Verse>" & vbNewLine
        Dim titlertb As RichTextBox = CType(Panel1.Controls("TitleRTB"), RichTextBox)
        RTB4Saving.Text &= "<Tit>" & titlertb.Text & "</Tit>" & vbNewLine
        ' Chorus and sub-chorus sections are written only when their boxes exist; a missing box
        ' makes the lookup return Nothing, and the exception skips that tag pair, while the flags
        ' above are written regardless.
        Try
            Dim chorusrtb As RichTextBox = CType(Panel1.Controls("ChorusRTB"), RichTextBox)
            RTB4Saving.Text &= "<Chor>" & chorusrtb.Text & "</Chor>" & vbNewLine
        Catch ex As Exception

        End Try

        Try
            Dim subchorusrtb As RichTextBox = CType(Panel1.Controls("SubChorusRTB"), RichTextBox)
            RTB4Saving.Text &= "<SubChor>" & subchorusrtb.Text & "</SubChor>" & vbNewLine
        Catch ex As Exception

        End Try


        ' Verses are written as <Ver1> through <VerN> in order, one per line, with VerseCount set
        ' just before each SaveVerse.
        For z As Integer = 1 To TotVerse
            VerseCount = z
            SaveVerse()
        Next
        ' Cancelling the dialog writes nothing; the built text stays in RTB4Saving until the next
        ' Save clears it.
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            RTB4Saving.SaveFile(SaveFileDialog1.FileName, RichTextBoxStreamType.RichText)
            MsgBox("Saved Successfully")
        End If

    End Sub
    ''' <summary>
    ''' Appends one verse's tag pair taken from box "VersesRTB" &amp; VerseCount; the caller must
    ''' set VerseCount first.
    ''' </summary>
    Private Sub SaveVerse()
        Dim versertb As RichTextBox = CType(Panel1.Controls("VersesRTB" & VerseCount), RichTextBox)
        RTB4Saving.Text = RTB4Saving.Text & "<Ver" & VerseCount & ">" & versertb.Text & "</Ver" & VerseCount & ">" & vbNewLine
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' Close raises FormClosing, which clears the same selection; the following line still runs
        ' after Close returns.
        Me.Close()
        MainWindow._OpenSongSheet.ListBox1.SelectedItem = Nothing
    End Sub

    Private Sub PasteToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripButton.Click
        ' Only a focused RichTextBox takes part; with any other active control nothing happens.
        Dim activeRTB As RichTextBox = TryCast(Me.ActiveControl, RichTextBox)
        If activeRTB IsNot Nothing Then activeRTB.Paste()
    End Sub

    Private Sub CopyToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripButton.Click
        ' Copy and Cut act on the focused box's selection and use the same system clipboard that
        ' the parser saves and restores.
        Dim activeRTB As RichTextBox = TryCast(Me.ActiveControl, RichTextBox)
        If activeRTB IsNot Nothing Then activeRTB.Copy()
    End Sub

    Private Sub CutToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripButton.Click
        Dim activeRTB As RichTextBox = TryCast(Me.ActiveControl, RichTextBox)
        If activeRTB IsNot Nothing Then activeRTB.Cut()
    End Sub

    Private Sub ToolStripComboBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox1.Click

    End Sub
End Class
