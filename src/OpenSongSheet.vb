''' <summary>
''' Loads the selected song-sheet file into RichTextBox1 as rich text, then pulls out each tagged
''' field by cutting the text between its tags onto the system clipboard and reading it back. The
''' font name and size are read first because every editor built afterwards uses them. The title,
''' the optional chorus and sub-chorus, and the numbered verses follow, each as a label and a
''' RichTextBox stacked down Panel1 by the running offset y. AddControls builds one verse and
''' depends on VersCount, y, FName and FSize being set by the selection handler, so it must run
''' after them and in verse order. A timer keeps this form's and MainWindow's edit and slide-show
''' controls enabled only while a sheet is selected.
''' </summary>
Public Class OpenSongSheet
    Dim y As Integer
    Public FName As String
    Public FSize As String
    Public VersCount As Integer = 0
    Dim TotVerse As Integer
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs)
        ViewScreen.Show()
    End Sub
    Private Sub ListBox1_Click(sender As Object, e As EventArgs) Handles ListBox1.Click
    End Sub
    Private Sub ListBox1_DoubleClick(sender As Object, e As EventArgs) Handles ListBox1.DoubleClick
        MainWindow.OpenToolStripMenuItem_Click()
    End Sub
    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        ' ListBox2 holds the file paths in the same order as the names in ListBox1, so copying the
        ' index makes ListBox2.SelectedItem the path of the chosen sheet.
        ListBox2.SelectedIndex = ListBox1.SelectedIndex()
        RichTextBox1.Clear()
        ' Disposing a control also removes it from Panel1.Controls, so index 0 always points to
        ' the next remaining control and the loop stops when the panel is empty.
        Do While Panel1.Controls.Count > 0
            Panel1.Controls(0).Dispose()
        Loop
        ' Resets the layout so the new sheet's controls start at the top of the panel.
        y = 0
        Dim path As String = ListBox2.SelectedItem
        Dim UserClipboard As String = Clipboard.GetText
        Try
            RichTextBox1.LoadFile(path, RichTextBoxStreamType.RichText)
            Dim PosFontstart, PosFontFin, PosFonSizestart, PosFonSizeFin As Integer
            ' InStr is 1-based, while SelectionStart is 0-based. For "<Font>Arial</Font>", InStr
            ' gives 1 and 12, so the start is 1+5=6 and the length is 12-1-6=5, which selects
            ' "Arial". Each tag below uses the same rule: the start offset is the tag length minus
            ' one, and the length subtracts the full tag length.
            PosFontstart = InStr(RichTextBox1.Text, "<Font>")
            PosFontFin = InStr(RichTextBox1.Text, "</Font>")
            RichTextBox1.SelectionStart = PosFontstart + 5
            RichTextBox1.SelectionLength = PosFontFin - PosFontstart - 6
            ' Cut removes only the text between the tags and leaves the empty tags in place. Each
            ' value reaches the form through the system clipboard, so it must be read before the
            ' next Cut. The user's own clipboard text is put back in Finally.
            RichTextBox1.Cut()
            ' FName is read back from the combo's selection rather than taken straight from the
            ' file. The selection is cleared first, so a font that is not installed gives no name
            ' rather than the last sheet's.
            ToolStripComboBox1.SelectedItem = Nothing
            ToolStripComboBox1.SelectedItem = Clipboard.GetText
            FName = ToolStripComboBox1.SelectedItem
            Clipboard.Clear()
            ' Each tag is searched for again in the current text, so earlier cuts that shifted the
            ' positions do not matter.
            PosFonSizestart = InStr(RichTextBox1.Text, "<FonSize>")
            PosFonSizeFin = InStr(RichTextBox1.Text, "</FonSize>")
            RichTextBox1.SelectionStart = PosFonSizestart + 8
            RichTextBox1.SelectionLength = PosFonSizeFin - PosFonSizestart - 9
            RichTextBox1.Cut()
            ' FSize keeps the size as text; New Font(FName, FSize) converts it to a number, and
            ' text that cannot be converted ends in the general file-error handler.
            ToolStripComboBox2.SelectedItem = Clipboard.GetText
            FSize = ToolStripComboBox2.SelectedItem
            Clipboard.Clear()
            ' nxt bloc to add title label
            Dim TitleLabel As Control = New Label
            Dim TitleRTB As Control = New RichTextBox
            With TitleLabel
                .Location = New Point(0, y)
                .Text = "Title :"
                .Font = New Font("Microsoft Sans Serif", 13)
            End With
            y = y + 30
            With TitleRTB
                .Name = "TitleRTB"
                .Location = New Point(60, y)
                .Height = 30
                .Width = 580
            End With
            y = y + 50


            Panel1.Controls.Add(TitleLabel)
            Panel1.Controls.Add(TitleRTB)
            ' eof
            Dim TitFirst, TitSec As Integer
            TitFirst = InStr(RichTextBox1.Text, "<Tit>")
            TitSec = InStr(RichTextBox1.Text, "</Tit>")
            RichTextBox1.SelectionStart = TitFirst + 4
            RichTextBox1.SelectionLength = TitSec - TitFirst - 5
            RichTextBox1.Cut()
            ' The lookup is by the control's Name, which is why TitleRTB was given one before it
            ' was added.
            Dim MyTit As RichTextBox = Panel1.Controls("TitleRTB")
            MyTit.Text = Clipboard.GetText
            MyTit.Font = New System.Drawing.Font(FName, 15)
            Clipboard.Clear()
            Dim ChorBoolStart, ChorBoolEnd As Integer
            ChorBoolStart = InStr(RichTextBox1.Text, "<ChorReq>")
            ChorBoolEnd = InStr(RichTextBox1.Text, "</ChorReq>")
            ' "<ChorReq>" is nine characters, which gives the offsets 8 and 9.
            RichTextBox1.SelectionStart = ChorBoolStart + 8
            RichTextBox1.SelectionLength = ChorBoolEnd - ChorBoolStart - 9
            RichTextBox1.Cut()
            ' The flag text is compared as a number, so "1" builds the chorus section and
            ' non-numeric text falls to the file-error handler.
            If Clipboard.GetText = 1 Then
                ' An empty chorus cuts nothing, so the flag must not be left to be read as its text.
                Clipboard.Clear()
                Dim ChorusLabel As New Label
                Dim ChorusRTB As New RichTextBox
                With ChorusLabel
                    .Location = New Point(0, y)
                    .Text = "Chorus :"
                    .Font = New Font("Microsoft Sans Serif", 13)
                End With
                y = y + 30
                With ChorusRTB
                    .Name = "ChorusRTB"
                    .Location = New Point(60, y)
                    .Height = 100
                    .Width = 580
                    .Font = New Font(FName, FSize)
                End With
                ' A chorus section moves y down 150 in total: 30 for the label and 120 for the
                ' box.
                y = y + 120
                Panel1.Controls.Add(ChorusLabel)
                Panel1.Controls.Add(ChorusRTB)
                Dim ChorstartPos, ChorEndPos As Integer
                ChorstartPos = InStr(RichTextBox1.Text, "<Chor>")
                ChorEndPos = InStr(RichTextBox1.Text, "</Chor>")
                RichTextBox1.SelectionStart = ChorstartPos + 5
                RichTextBox1.SelectionLength = ChorEndPos - ChorstartPos - 6
                RichTextBox1.Cut()
                Dim MyChorus As RichTextBox = Panel1.Controls("ChorusRTB")
                MyChorus.Text = Clipboard.GetText
                MyChorus.Font = New Font(FName, FSize)
                Clipboard.Clear()

            End If


            Dim PosSubChorusstart, PosSubChorusEnd As Integer
            PosSubChorusstart = InStr(RichTextBox1.Text, "<SubChorReq>")
            PosSubChorusEnd = InStr(RichTextBox1.Text, "</SubChorReq>")
            RichTextBox1.SelectionStart = PosSubChorusstart + 11
            RichTextBox1.SelectionLength = PosSubChorusEnd - PosSubChorusstart - 12
            RichTextBox1.Cut()
            ' The sub-chorus is handled like the chorus, with its own flag and tag pair.
            If Clipboard.GetText = 1 Then
                Clipboard.Clear()
                Dim SubChorusLabel As Control = New Label
                Dim SubChorusRTB As Control = New RichTextBox
                With SubChorusLabel
                    .Location = New Point(0, y)
                    .Text = "Sub-Chorus :"
                    .Width = 200
                    .Font = New Font("Microsoft Sans Serif", 13)
                End With
                y = y + 30
                With SubChorusRTB
                    .Name = "SubChorusRTB"
                    .Location = New Point(60, y)
                    .Height = 100
                    .Width = 580
                    .Font = New Font(FName, FSize)
                End With
                y = y + 120
                Panel1.Controls.Add(SubChorusLabel)
                Panel1.Controls.Add(SubChorusRTB)
                Dim PosSubchorstart, PosSubchorEnd As Integer
                PosSubchorstart = InStr(RichTextBox1.Text, "<SubChor>")
                PosSubchorEnd = InStr(RichTextBox1.Text, "</SubChor>")
                RichTextBox1.SelectionStart = PosSubchorstart + 8
                RichTextBox1.SelectionLength = PosSubchorEnd - PosSubchorstart - 9
                RichTextBox1.Cut()
                Dim MySubChorus As RichTextBox = Panel1.Controls("SubChorusRTB")
                MySubChorus.Text = Clipboard.GetText
                MySubChorus.Font = New Font(FName, FSize)
                Clipboard.Clear()
            End If


            Dim PosiFirst, PosiSec As Integer
            PosiFirst = InStr(RichTextBox1.Text, "<Verse>")
            PosiSec = InStr(RichTextBox1.Text, "</Verse>")
            RichTextBox1.SelectionStart = PosiFirst + 6
            RichTextBox1.SelectionLength = PosiSec - PosiFirst - 7
            RichTextBox1.Cut()
            ' The verse count is converted from the clipboard text; an empty or non-numeric value
            ' raises an error and ends in the file-error handler.
            TotVerse = Clipboard.GetText
            Dim VersesLabel As New Label
            With VersesLabel
                .Location = New Point(0, y)
                .Text = "Verses :"
                .Font = New Font("Microsoft Sans Serif", 13)
            End With
            y = y + 30
            Panel1.Controls.Add(VersesLabel)
            ' When the loop ends, VersCount equals TotVerse, or 0 when there are no verses, and the
            ' status text in Timer1_Tick shows that number.
            VersCount = 0
            ' With a count of 0 the loop body never runs, and no verse controls are made.
            For i = 1 To TotVerse
                VersCount = i
                AddControls()
            Next

            Clipboard.Clear()
        Catch ex As Exception When path Is Nothing
        Catch ex As ArgumentNullException
        Catch ex As ArgumentException
            MessageBox.Show("Font type used is not supported", "Font Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ListBox2.Items.Remove(ListBox2.SelectedItem)
            ListBox1.Items.Remove(ListBox1.SelectedItem)
        Catch ex As Exception
            MessageBox.Show("It seems the song file is not related to this software or it is corrupted." & vbCrLf & "Song files created or edited using this software alone can be opened", "File Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ListBox2.Items.Remove(ListBox2.SelectedItem)
            ListBox1.Items.Remove(ListBox1.SelectedItem)
        Finally
            ' When the user had no text on the clipboard, GetText returned an empty string, and
            ' the clipboard stays cleared.
            If UserClipboard <> "" Then Clipboard.SetText(UserClipboard)
        End Try
    End Sub
    ''' <summary>
    ''' Adds one verse as a label and box at the current y and fills the box from the "&lt;VerN&gt;"
    ''' tags, where N is VersCount. RichTextBox1 must still hold the loaded sheet.
    ''' </summary>
    Sub AddControls()
        Dim txt As Control = New RichTextBox
        Dim lbl As Control = New Label
        With lbl
            .Location = New Point(0, y)
            .Text = "Verse " & VersCount & ":"
            .Font = New Font("Microsoft Sans Serif", 7)
        End With

        With txt
            .Name = "VersesRTB" & VersCount
            .Location = New Point(60, y)
            .Height = 100
            .Width = 580
            .Font = New Font(FName, FSize)
        End With
        y = y + 120
        Panel1.Controls.Add(lbl)
        Panel1.Controls.Add(txt)
        ' The label at x=0 can reach under the box at x=60; bringing the box to the front keeps it
        ' on top.
        txt.BringToFront()
        ' "<Ver3>" is six characters and "<Ver10>" is seven, so verse numbers below 10 use offsets
        ' 5 and 6. For "<Ver3>abc</Ver3>", InStr gives 1 and 10, so the start is 6 and the length
        ' is 3.
        If VersCount < 10 Then
            Dim lenVerStart, SubVerStart As Integer
            lenVerStart = InStr(RichTextBox1.Text, "<Ver" & VersCount & ">")
            SubVerStart = InStr(RichTextBox1.Text, "</Ver" & VersCount & ">")
            RichTextBox1.SelectionStart = lenVerStart + 5
            RichTextBox1.SelectionLength = SubVerStart - lenVerStart - 6
            RichTextBox1.Cut()
        Else
            Dim lenVerStart, SubVerStart As Integer
            lenVerStart = InStr(RichTextBox1.Text, "<Ver" & VersCount & ">")
            SubVerStart = InStr(RichTextBox1.Text, "</Ver" & VersCount & ">")
            RichTextBox1.SelectionStart = lenVerStart + 6
            RichTextBox1.SelectionLength = SubVerStart - lenVerStart - 7
            RichTextBox1.Cut()
        End If
        Dim MyVers As RichTextBox = Panel1.Controls("VersesRTB" & VersCount)
        MyVers.Text = Clipboard.GetText
        MyVers.Font = New Font(FName, FSize)
        Clipboard.Clear()
    End Sub
    Private Sub OpenSongSheet_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Turns off the MainWindow controls that Timer1_Tick enables, so they are not left on
        ' after this form closes.
        MainWindow.ToolStripButton1.Enabled = False
        MainWindow.SlideShowToolStripMenuItem.Enabled = False
    End Sub
    Private Sub OpenSongSheet_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim tFonts As New System.Drawing.Text.InstalledFontCollection
        For Each tFont As FontFamily In tFonts.Families
            ToolStripComboBox1.Items.Add(tFont.Name)
        Next
    End Sub
    ''' <summary>
    ''' This handler has no parameters and shares the Click event with the handler further down, so
    ''' both run on each click. An error from MainWindow's edit handler is shown as a prompt to
    ''' select a sheet.
    ''' </summary>
    Private Sub ToolStripButton1_Click() Handles ToolStripButton1.Click
        Try
            MainWindow.EditSongSheetToolStripMenuItem_Click()
        Catch ex As Exception
            MsgBox("Select a song sheet")
        End Try
    End Sub
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Checked on every tick instead of on selection changes, so the buttons follow the
        ' selection state wherever it changes.
        If ListBox1.Items.Count > 0 And ListBox1.SelectedItems.Count > 0 Then
            ToolStripButton1.Enabled = True
            MainWindow.ToolStripButton1.Enabled = True
            MainWindow.SlideShowToolStripMenuItem.Enabled = True
            ' VersCount is the value left by the last sheet that was loaded.
            ToolStripLabel2.Text = "Currently selected song sheet : " & ListBox1.SelectedItem & " contains " & VersCount & " Verses"
        Else
            ToolStripButton1.Enabled = False
            MainWindow.ToolStripButton1.Enabled = False
            MainWindow.SlideShowToolStripMenuItem.Enabled = False
        End If
    End Sub
    Private Sub ToolStripButton1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton1.Click
    End Sub
End Class
