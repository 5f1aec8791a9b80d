''' <summary>
''' Presents the song selected on the main window's open song sheet for display, with the title on
''' top and the chorus, sub-chorus or a numbered verse in a large text box below. On load it sizes
''' the panels to the primary screen's working area and copies the sheet's song list. Choosing a
''' song here sets the same selection on the sheet, resets the verse counter and reads the song's
''' text boxes from the sheet's Panel1 by name. A side list slides in and out as two timers step the
''' shared offset x, while ListOut records which end it reached. Verse stepping compares TextBox1
''' (the current verse) with TextBox2 (the verse count), and Timer3 keeps the step buttons in line
''' with them.
''' </summary>
Public Class ViewScreen
    ''' <summary>
    ''' The working area excludes the taskbar, so every height and width below fits the visible
    ''' desktop.
    ''' </summary>
    Dim maxheight As Integer = Screen.PrimaryScreen.WorkingArea.Size.Height
    Dim maxwidth As Integer = Screen.PrimaryScreen.WorkingArea.Size.Width
    ''' <summary>
    ''' Horizontal position of the sliding list: -120 is tucked off the left edge and 0 is fully
    ''' shown.
    ''' </summary>
    Dim x As Integer = -120
    Dim ListOut As Boolean
    ''' <summary>
    ''' Set on each song selection to twice the sheet's FSize and used for every chorus and verse
    ''' font.
    ''' </summary>
    Dim FontSizes As Integer

    Private Sub ViewScreen_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub ViewScreen_Load(sender As Object, e As EventArgs) Handles Me.Load
        ListBox1.Location = New Point(x, 40)
        ' Kept 119 pixels right of the list so both move together; at x = -120 this panel's left
        ' edge sits at -1.
        TableLayoutPanel1.Location = New Point(x + 119, 40)
        TableLayoutPanel2.Location = New Point(140, 10)
        TableLayoutPanel3.Location = New Point(140, 100)
        TableLayoutPanel4.Location = New Point(maxwidth - TableLayoutPanel4.Width, 40)
        ListBox1.Height = maxheight - 60
        TableLayoutPanel1.Height = maxheight - 60
        TableLayoutPanel2.Width = maxwidth - 280
        TableLayoutPanel3.Height = maxheight - 100
        TableLayoutPanel3.Width = maxwidth - 280
        TableLayoutPanel4.Height = maxheight - 40
        For Each songName As String In My.Forms.MainWindow._OpenSongSheet.ListBox1.Items
            ListBox1.Items.Add(songName)
        Next
        ' Setting the selection after the copy raises SelectedIndexChanged, which loads the song
        ' into the display.
        ListBox1.SelectedItem = My.Forms.MainWindow._OpenSongSheet.ListBox1.SelectedItem
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Acts as a toggle: it slides the list back if it is out, otherwise it slides it in.
        If ListOut = True Then
            Timer2.Enabled = True
        Else
            Timer1.Enabled = True
        End If

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The list reaches exactly 0 from -120 after twelve 10-pixel ticks, so this equality test
        ' depends on both values staying multiples of 10.
        If x = 0 Then
            Timer1.Enabled = False
            ListOut = True
        Else
            x += 10
            ListBox1.Location = New Point(x, 40)
            TableLayoutPanel1.Location = New Point(x + 119, 40)
        End If
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' Mirrors Timer1 and stops exactly on -120 for the same reason.
        If x = -120 Then
            Timer2.Enabled = False
            ListOut = False
        Else
            x -= 10
            ListBox1.Location = New Point(x, 40)
            TableLayoutPanel1.Location = New Point(x + 119, 40)
        End If
    End Sub

    Private Sub ListBox1_MouseEnter(sender As Object, e As EventArgs) Handles ListBox1.MouseEnter
        ' Hovering only slides the list in and never hides it.
        If ListOut = True Then
        Else
            Timer1.Enabled = True
        End If
    End Sub

    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        Try
            ' The text comparisons rely on implicit numeric conversion. Non-numeric text throws,
            ' the exception is swallowed, and the buttons keep their state. With a count of 5,
            ' verse 4 satisfies 4 <= 4 and keeps IncVer enabled, while verse 5 disables it.
            If TextBox1.Text < 2 Then
                DecVer.Enabled = False
            Else
                DecVer.Enabled = True
            End If
            If TextBox1.Text <= TextBox2.Text - 1 Then
                IncVer.Enabled = True
            Else
                IncVer.Enabled = False
            End If
        Catch ex As Exception
        End Try
    End Sub


    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        ' Verse navigation stays disabled until Button3 shows a verse.
        TableLayoutPanel5.Enabled = False
        My.Forms.MainWindow._OpenSongSheet.ListBox1.SelectedItem = ListBox1.SelectedItem
        FontSizes = My.Forms.MainWindow._OpenSongSheet.FSize * 2
        TextBox1.Text = 1
        TextBox2.Text = My.Forms.MainWindow._OpenSongSheet.VersCount
        RichTextBox2.Clear()
        Dim box As RichTextBox
        ' The title lookup sits outside any Try, so a sheet without TitleRTB makes box Nothing and
        ' the handler fails here.
        box = My.Forms.MainWindow._OpenSongSheet.Panel1.Controls("TitleRTB")
        With RichTextBox1
            .Text = box.Text
            .Font = New Font(My.Forms.MainWindow._OpenSongSheet.FName, 40, FontStyle.Underline)
            .SelectionAlignment = HorizontalAlignment.Center
        End With
        ' If the sheet has no ChorusRTB, the lookup gives Nothing and reading .Text throws, so the
        ' catch disables the chorus button.
        Try
            Dim box1 As RichTextBox
            box1 = My.Forms.MainWindow._OpenSongSheet.Panel1.Controls("ChorusRTB")
            With RichTextBox3
                .Text = box1.Text
            End With
            ChorusBut.Enabled = True
        Catch ex As Exception
            ChorusBut.Enabled = False
        End Try
        Try
            Dim box2 As RichTextBox
            box2 = My.Forms.MainWindow._OpenSongSheet.Panel1.Controls("SubChorusRTB")
            ' This writes to the same RichTextBox3 as the chorus block, so when both exist the
            ' sub-chorus text is what remains.
            With RichTextBox3
                .Text = box2.Text
            End With
            SChorBut.Enabled = True
        Catch ex As Exception
            SChorBut.Enabled = False
        End Try
    End Sub

    Private Sub ChorusBut_Click(sender As Object, e As EventArgs) Handles ChorusBut.Click
        Dim box As RichTextBox
        box = My.Forms.MainWindow._OpenSongSheet.Panel1.Controls("ChorusRTB")
        With RichTextBox2
            .Text = box.Text
            ' The font is rebuilt on each click from the sheet's current font name and FontSizes.
            .Font = New Font(My.Forms.MainWindow._OpenSongSheet.FName, FontSizes)
        End With
    End Sub

    Private Sub SChorBut_Click(sender As Object, e As EventArgs) Handles SChorBut.Click
        Dim box As RichTextBox
        box = My.Forms.MainWindow._OpenSongSheet.Panel1.Controls("SubChorusRTB")
        With RichTextBox2
            .Text = box.Text
            .Font = New Font(My.Forms.MainWindow._OpenSongSheet.FName, FontSizes)
        End With
    End Sub

    Private Sub IncVer_Click(sender As Object, e As EventArgs) Handles IncVer.Click
        DecVer.Enabled = True
        Try
            ' With a count of 5, verse 3 passes 3 <= 3, moves to 4 and leaves IncVer enabled.
            ' Verse 4 fails, takes the Else branch to 5 and disables IncVer, because that is the
            ' last verse.
            If TextBox1.Text <= TextBox2.Text - 2 Then
                TextBox1.Text = CInt(TextBox1.Text) + 1
                Dim box As RichTextBox
                box = My.Forms.MainWindow._OpenSongSheet.Panel1.Controls("VersesRTB" & TextBox1.Text)
                With RichTextBox2
                    .Text = box.Text
                    .Font = New Font(My.Forms.MainWindow._OpenSongSheet.FName, FontSizes)
                End With
                DecVer.Enabled = True
            Else
                TextBox1.Text = CInt(TextBox1.Text) + 1
                Dim box As RichTextBox
                box = My.Forms.MainWindow._OpenSongSheet.Panel1.Controls("VersesRTB" & TextBox1.Text)
                With RichTextBox2
                    .Text = box.Text
                    .Font = New Font(My.Forms.MainWindow._OpenSongSheet.FName, FontSizes)
                End With
                IncVer.Enabled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DecVer_Click(sender As Object, e As EventArgs) Handles DecVer.Click
        Try
            ' At verse 3 the step goes to 2 and IncVer is enabled again. At verse 2 the step goes
            ' to 1 and DecVer is disabled, so verse 1 is the floor.
            If TextBox1.Text > 2 Then
                TextBox1.Text = CInt(TextBox1.Text) - 1
                Dim box As RichTextBox
                box = My.Forms.MainWindow._OpenSongSheet.Panel1.Controls("VersesRTB" & TextBox1.Text)
                With RichTextBox2
                    .Text = box.Text
                    .Font = New Font(My.Forms.MainWindow._OpenSongSheet.FName, FontSizes)
                End With
                IncVer.Enabled = True
            Else
                TextBox1.Text = CInt(TextBox1.Text) - 1
                Dim box As RichTextBox
                box = My.Forms.MainWindow._OpenSongSheet.Panel1.Controls("VersesRTB" & TextBox1.Text)
                With RichTextBox2
                    .Text = box.Text
                    .Font = New Font(My.Forms.MainWindow._OpenSongSheet.FName, FontSizes)
                End With
                DecVer.Enabled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        TableLayoutPanel5.Enabled = True
        ' Timer3 starts only here, so the button checks run only after a verse has been shown.
        Timer3.Enabled = True
        Try
            Dim box As RichTextBox
            box = My.Forms.MainWindow._OpenSongSheet.Panel1.Controls("VersesRTB" & TextBox1.Text)
            With RichTextBox2
                .Text = box.Text
                .Font = New Font(My.Forms.MainWindow._OpenSongSheet.FName, FontSizes)
            End With
        Catch ex As Exception
            ' The lookup fails when TextBox1 names a verse control that the sheet does not have,
            ' which is reported as going past the verse count.
            MsgBox("Cannot Exceed the number of verses entered")
            TextBox1.Clear()
        End Try
    End Sub


    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged

    End Sub
End Class
