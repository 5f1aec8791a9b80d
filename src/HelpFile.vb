''' <summary>
''' Selecting a tree node loads the RTF file named after that node, from the Help folder relative to
''' the working directory, into HelpDoc.
''' </summary>
Public Class HelpFile

    Private Sub HelpFile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        Try
            HelpDoc.Clear()
            HelpDoc.LoadFile("Help\" & e.Node.Name & ".rtf")
        Catch ex As Exception
            ' Any load failure, such as a missing file, leaves HelpDoc already cleared.
            MsgBox("Help Topic not available")
        End Try

    End Sub
End Class
