''' <summary>
''' The startup form. Its menu opens each job's form; the status strip shows NewSongSheet's
''' progress.
''' </summary>
Public Class MainWindow
    ''' <summary>
    ''' The sheet list last opened. editSongSheet and ViewScreen work on its selected sheet.
    ''' </summary>
    Public _OpenSongSheet As OpenSongSheet
    ''' <summary>
    ''' Progress per verse, set by NewSongSheet before it adds the verse boxes.
    ''' </summary>
    Public PBstep As Double

    ''' <summary>
    ''' Makes the save dialogs' folder before either dialog opens, so that they open in it.
    ''' </summary>
    Private Sub MainWindow_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        IO.Directory.CreateDirectory(NewSongSheet.SaveFileDialog1.InitialDirectory)
    End Sub

    Private Sub NewSongSheetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewSongSheetToolStripMenuItem.Click
        ' NewSongSheet adds its steps to the bar and leaves it at 100, so each sheet starts from 0.
        ToolStripProgressBar1.Value = 0
        NewSongSheet.Show()
    End Sub

    ''' <summary>
    ''' Lists the sheets afresh on each click: ListBox1 gets the names and ListBox2 the paths, at
    ''' the same index.
    ''' </summary>
    Private Sub OpenSongSheetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenSongSheetToolStripMenuItem.Click
        If _OpenSongSheet Is Nothing OrElse _OpenSongSheet.IsDisposed Then _OpenSongSheet = New OpenSongSheet
        _OpenSongSheet.ListBox1.Items.Clear()
        _OpenSongSheet.ListBox2.Items.Clear()
        ' The folder and the file pattern are those of the save dialogs.
        Dim dialog As SaveFileDialog = NewSongSheet.SaveFileDialog1
        For Each sheet As String In IO.Directory.GetFiles(dialog.InitialDirectory, dialog.Filter.Split("|"c)(1))
            _OpenSongSheet.ListBox1.Items.Add(IO.Path.GetFileNameWithoutExtension(sheet))
            _OpenSongSheet.ListBox2.Items.Add(sheet)
        Next
        _OpenSongSheet.Show()
    End Sub

    ''' <summary>
    ''' Also called by OpenSongSheet's Edit Song button.
    ''' </summary>
    Public Sub EditSongSheetToolStripMenuItem_Click() Handles EditSongSheetToolStripMenuItem.Click
        If _OpenSongSheet Is Nothing OrElse _OpenSongSheet.ListBox1.SelectedItem Is Nothing Then
            MsgBox("Select a song sheet")
        Else
            editSongSheet.Show()
        End If
    End Sub

    ''' <summary>
    ''' Also called by a double-click in OpenSongSheet's list.
    ''' </summary>
    Public Sub OpenToolStripMenuItem_Click() Handles OpenToolStripMenuItem.Click, ToolStripButton1.Click
        ViewScreen.Show()
    End Sub

    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click
        HelpFile.Show()
    End Sub
End Class
