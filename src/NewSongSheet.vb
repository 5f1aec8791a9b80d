' Builds a song-sheet editor at run time: a start panel asks for a verse count (1 to 50) and
' whether a chorus and sub-chorus are wanted, then Button1_Click lays out labelled rich text boxes
' for title, chorus, sub-chorus and each verse inside Panel2. The boxes are found again only by
' their Name strings ("TitleRTB", "ChorusRTB", "SubChorusRTB", "VersesRTB1" and so on), so the
' font handlers and the save routine depend on those exact names. The fields y, VerseCount and TVC
' are shared across methods: y is the running vertical position, and VerseCount is set by the
' caller's loop before each per-verse helper runs. Saving writes tagged plain text into RTB4Saving
' and stores it as an RTF file.
Imports System.Drawing.Text
Public Class NewSongSheet
    ''' <summary>
    ''' Running vertical offset in pixels, shared by Button1_Click and AddControls; each added row
    ''' moves it down.
    ''' </summary>
    Dim y As Integer = 10
    Dim VerseCount As Integer = 0
    Dim FName As String = "Arial Unicode MS"
    Dim FSize As String = 12
    ''' <summary>
    ''' Number of verses, set from TextBox3 in Button1_Click; until then it is 0, so the verse loops
    ''' in the font handlers do nothing.
    ''' </summary>
    Dim TVC As Integer
#Region "Designer"
    Private Sub NewSongSheet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim fc As New InstalledFontCollection()
        ' Lists every installed font family so the user can pick the editing font from
        ' ToolStripComboBox1.
        For Each ff As FontFamily In fc.Families
            ToolStripComboBox1.Items.Add(ff.Name)
        Next
        AcceptButton = Button1
    End Sub

    Private Sub ToolStripComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged
        Try
            SaveToolStripButton.Enabled = True
            FName = ToolStripComboBox1.Text
            ' VerseCount is the field, not a local, because ModVerseRTBControls reads it to build
            ' the box name.
            For VerseCount = 1 To TVC
                ModVerseRTBControls()
            Next
            ModChorusRTBControls()
        Catch ex As Exception
            MessageBox.Show("Font type not supported", "Font Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            SaveToolStripButton.Enabled = False
        End Try
    End Sub

    Private Sub ToolStripComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox2.SelectedIndexChanged
        ' FSize is applied to every verse, chorus and sub-chorus box, but the title keeps its
        ' fixed size of 15.
        FSize = CInt(ToolStripComboBox2.Text)
        For VerseCount = 1 To TVC
            ModVerseRTBControls()
        Next
        ModChorusRTBControls()
    End Sub
    Private Sub ModVerseRTBControls()
        Dim Rtb As RichTextBox
        ' With VerseCount = 3 this looks up "VersesRTB3"; there is no Try here, so a missing box
        ' raises to the caller.
        Rtb = CType(Panel2.Controls.Item("VersesRTB" & VerseCount), RichTextBox)
        Rtb.Font = New Font(FName, FSize)
    End Sub
    Private Sub ModChorusRTBControls()
        ' Each box has its own Try so that a chorus or sub-chorus left out by its checkbox, which
        ' gives Nothing from the lookup, skips only that box and not the others.
        Try
            Dim Rtb As RichTextBox
            Rtb = CType(Panel2.Controls.Item("ChorusRTB"), RichTextBox)
            Rtb.Font = New Font(FName, FSize)
        Catch ex As Exception
        End Try
        Try
            Dim Rtb As RichTextBox
            Rtb = CType(Panel2.Controls.Item("SubChorusRTB"), RichTextBox)
            Rtb.Font = New Font(FName, FSize)
        Catch ex As Exception
        End Try
        Try
            Dim Rtb As RichTextBox
            Rtb = CType(Panel2.Controls.Item("TitleRTB"), RichTextBox)
            Rtb.Font = New Font(FName, 15)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ToolStrip1.Visible = True
        Panel1.Hide()
        AcceptButton = Nothing
        ' Progress-bar increment per verse; with 4 verses it is 100 / 4 - 0.5 = 24.5, added once
        ' in each AddControls call, and the bar is set to 100 at the end regardless.
        MainWindow.PBstep = ((100 / CInt(TextBox3.Text)) - 0.5)
        MainWindow.TSSL6.Text = "Generating Chorus'... "
        ' TextBox3 has already been limited to 1–50 by its TextChanged handler, since Button1 is
        ' enabled only then.
        TVC = TextBox3.Text
        Dim TitleLb As New Windows.Forms.Label
        With TitleLb
            .Location = New Point(10, y)
            .Text = "Title :"
            .Font = New Font("Microsoft Sans Serif", 13)


        End With
        ' Layout rule: labels sit at x = 10, boxes at x = 70 on the next row 30 px lower, and y
        ' then advances past the box plus a gap (title 30 high plus 20, chorus 100 high plus 20).
        y = y + 30
        Dim TitleRtb As New RichTextBox
        With TitleRtb
            .Name = "TitleRTB"
            .Location = New Point(70, y)
            .Height = 30
            .Width = 580
            .Font = New Font(FName, 15)


        End With
        y = y + 50
        Panel2.Controls.Add(TitleLb)
        Panel2.Controls.Add(TitleRtb)
        ' Chorus and sub-chorus boxes exist only when their checkboxes are ticked; later lookups
        ' by name must tolerate their absence.
        If CheckBox1.Checked = True Then
            Dim Lb As New Windows.Forms.Label
            With Lb
                .Location = New Point(10, y)
                .Text = "Chorus :"
                .Font = New Font("Microsoft Sans Serif", 13)


            End With
            y = y + 30
            Dim Rtb As New RichTextBox
            With Rtb
                .Name = "ChorusRTB"
                .Location = New Point(70, y)
                .Height = 100
                .Width = 580
                .Font = New Font(FName, FSize)

            End With
            y = y + 120
            Panel2.Controls.Add(Lb)
            Panel2.Controls.Add(Rtb)
        End If
        If CheckBox2.Checked = True Then
            Dim Lb As New Windows.Forms.Label
            With Lb
                .Location = New Point(10, y)
                .Text = "Sub-Chorus :"
                .Width = 200
                .Font = New Font("Microsoft Sans Serif", 13)


            End With
            y = y + 30
            Dim Rtb As New RichTextBox
            With Rtb
                .Name = "SubChorusRTB"
                .Location = New Point(70, y)
                .Height = 100
                .Width = 580
                .Font = New Font(FName, FSize)
            End With
            y = y + 120
            Panel2.Controls.Add(Lb)
            Panel2.Controls.Add(Rtb)
        End If
        Dim VersesLb As New Windows.Forms.Label
        With VersesLb
            .Location = New Point(10, y)
            .Text = "Verses :"
            .Font = New Font("Microsoft Sans Serif", 13)
        End With
        y = y + 30
        Panel2.Controls.Add(VersesLb)
        ' Each pass sets VerseCount before AddControls, which uses it for the label text and the
        ' box name.
        For VerseCount = 1 To TextBox3.Text
            AddControls()
        Next
        ' A disabled, borderless box placed at the y reached after the last verse, so it sits
        ' below all verse boxes.
        Dim Rtb1 As New RichTextBox
        With Rtb1
            .Name = "adjust"
            .Location = New Point(70, y)
            .Height = 25
            .Width = 580
            .Enabled = False
            .BorderStyle = BorderStyle.None
        End With
        Panel2.Controls.Add(Rtb1)
        ' Selecting these items raises the combo boxes' change handlers when the selection
        ' changes, which sets FName, FSize and Save enablement for the boxes just created.
        ToolStripComboBox1.SelectedItem = "Arial Unicode MS"
        ToolStripComboBox2.SelectedItem = "12"
        MainWindow.TSSL6.Text = ""
        MainWindow.ToolStripProgressBar1.Value = 100
    End Sub
    Private Sub AddControls()
        ' Advances the main window's progress bar by the step computed in Button1_Click and shows
        ' its value as a percentage.
        MainWindow.ToolStripProgressBar1.Value = MainWindow.ToolStripProgressBar1.Value + MainWindow.PBstep
        MainWindow.TSSL5.Text = MainWindow.ToolStripProgressBar1.Value & "%"


        Dim Rtb As New RichTextBox
        Dim lb As New Windows.Forms.Label
        With lb
            .Location = New Point(10, y)
            ' For VerseCount = 2 the label reads "Verse 2:" and the box is named "VersesRTB2".
            .Text = "Verse " & VerseCount & ":"
            .Font = New Font("Microsoft Sans Serif", 7)
        End With
        With Rtb
            .Name = "VersesRTB" & VerseCount
            .Location = New Point(70, y)
            .Height = 100
            .Width = 580
            .Font = New Font(FName, FSize)
        End With
        y = y + 120
        Panel2.Controls.Add(lb)
        Panel2.Controls.Add(Rtb)
        Rtb.BringToFront()
    End Sub

    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged
        ' An empty box disables the button without showing the error message.
        If TextBox3.Text = "" Then
            Button1.Enabled = False
        Else
            Try
                ' Accepts 1 to 50. Non-numeric text throws in the conversion, and the catch shows
                ' the message and turns the button off.
                If TextBox3.Text > 0 And CInt(TextBox3.Text) < 51 Then
                    Button1.Enabled = True
                Else
                    Button1.Enabled = False
                End If
            Catch ex As Exception
                MessageBox.Show("Enter only numerical value between 1 and 50", "Chorus Number Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Button1.Enabled = False
            End Try
        End If
    End Sub
#End Region
#Region "Button's"
    Private Sub PasteToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripButton.Click
        ' Acts only when the focused control is a RichTextBox; otherwise the click does nothing.
        Dim Rtb As RichTextBox = TryCast(ActiveControl, RichTextBox)
        If Rtb IsNot Nothing Then Rtb.Paste()
    End Sub
    Private Sub CopyToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripButton.Click
        Dim Rtb As RichTextBox = TryCast(ActiveControl, RichTextBox)
        If Rtb IsNot Nothing Then Rtb.Copy()
    End Sub
    Private Sub CutToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripButton.Click
        Dim Rtb As RichTextBox = TryCast(ActiveControl, RichTextBox)
        If Rtb IsNot Nothing Then Rtb.Cut()
    End Sub
    Private Sub SaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click
        ' Cleared first so text from an earlier save is not appended to again.
        RTB4Saving.Clear()

        ' The first line records font name, size, both checkbox states and the verse count; the
        ' tags are followed directly by the title, chorus, sub-chorus and numbered verse sections,
        ' each on its own line.
        RTB4Saving.Text = "<Font>" & ToolStripComboBox1.SelectedItem & "</Font>"
        RTB4Saving.Text = RTB4Saving.Text & "<FonSize>" & ToolStripComboBox2.SelectedItem & "</FonSize>"
        RTB4Saving.Text = RTB4Saving.Text & "<ChorReq>" & CheckBox1.CheckState & "</ChorReq>"
        RTB4Saving.Text = RTB4Saving.Text & "<SubChorReq>" & CheckBox2.CheckState & "</SubChorReq>"
        RTB4Saving.Text = RTB4Saving.Text & "<Verse>" & TVC & "</Verse>" & vbNewLine
        Dim TRTB As RichTextBox
        TRTB = CType(Panel2.Controls.Item("TitleRTB"), RichTextBox)
        RTB4Saving.Text = RTB4Saving.Text & "<Tit>" & TRTB.Text & "</Tit>" & vbNewLine
        ' The chorus lookup gives Nothing when that box was never created, and the Try then leaves
        ' the section out.
        Try
            Dim CRTB As RichTextBox
            CRTB = CType(Panel2.Controls.Item("ChorusRTB"), RichTextBox)
            RTB4Saving.Text = RTB4Saving.Text & "<Chor>" & CRTB.Text & "</Chor>" & vbNewLine
        Catch ex As Exception
        End Try
        Try
            Dim SubCRTB As RichTextBox
            SubCRTB = CType(Panel2.Controls.Item("SubChorusRTB"), RichTextBox)
            RTB4Saving.Text = RTB4Saving.Text & "<SubChor>" & SubCRTB.Text & "</SubChor>" & vbNewLine
        Catch ex As Exception
        End Try
        ' Uses TVC, the count from setup, to write verses in order as <Ver1>…</Ver1>,
        ' <Ver2>…</Ver2>.
        For VerseCount = 1 To TVC
            SaveVerse()
        Next
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Stores the assembled text as an RTF file; if the dialog is cancelled nothing is
            ' written.
            RTB4Saving.SaveFile(SaveFileDialog1.FileName, RichTextBoxStreamType.RichText)
            MsgBox("Saved Successfully")
        End If
    End Sub
    Private Sub SaveVerse()
        Dim VRTB As RichTextBox
        ' Relies on VerseCount having been set by the loop in SaveToolStripButton_Click before
        ' this call.
        VRTB = CType(Panel2.Controls.Item("VersesRTB" & VerseCount), RichTextBox)
        With RTB4Saving
            .Text = .Text & "<Ver" & VerseCount & ">" & VRTB.Text & "</Ver" & VerseCount & ">" & vbNewLine
        End With
    End Sub
#End Region
End Class
